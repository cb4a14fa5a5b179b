''' <summary>
''' The clients' receipt screen. Only the member its callers use is written: GetCtaCteCliente, which builds a receipt on
''' the client's current account as the screen fills it, for RecepPagoAInversionistas' automatic payments.
''' </summary>
Public Class CtaCteClienteRecibo
    Inherits BaseForm

    ''' <summary>
    ''' The receipt of type idTipoComprobante, letter and point of sale for the client in the user's branch, dated fecha
    ''' (also its due date), with its amounts by kind of value (a bank transfer to the company's account
    ''' idCuentaBancaria) and its total, whose balance is the whole total. The currency, collector and cash box are not
    ''' kept by these programs' current accounts; the cheques, cards, withholdings and applied vouchers of the manual
    ''' receipt are not taken by this form of it.
    ''' </summary>
    Public Function GetCtaCteCliente(ByVal idTipoComprobante As String, ByVal letra As String, ByVal centroEmisor As Short, ByVal fecha As Date,
                                     ByVal idMoneda As Integer, ByVal cliente As Brivitia.CysaBex.Entidades.Cliente, ByVal vendedor As Brivitia.Entidades.Empleado,
                                     ByVal idCobrador As Integer, ByVal observacion As String, ByVal importeTransfBancaria As Decimal, ByVal importeCheques As Decimal,
                                     ByVal importeRetenciones As Decimal, ByVal importeTotal As Decimal, ByVal idCuentaBancaria As Integer, ByVal idCaja As Integer,
                                     ByVal cheques As Object, ByVal tarjetas As Object, ByVal retenciones As Object, ByVal aplicaciones As Object) As Brivitia.Entidades.CuentaCorriente
        Dim cc As New Brivitia.Entidades.CuentaCorriente With {.IdSucursal = Brivitia.Entidades.Usuario.Actual.Sucursal.Id, .Letra = letra,
            .CentroEmisor = centroEmisor, .Fecha = fecha, .FechaVencimiento = fecha, .Observacion = observacion, .ImporteTransfBancaria = importeTransfBancaria,
            .ImporteCheques = importeCheques, .ImporteRetenciones = importeRetenciones, .ImporteTotal = importeTotal, .Saldo = importeTotal,
            .CantidadCuotas = 1}
        cc.TipoComprobante.IdTipoComprobante = idTipoComprobante
        cc.Cliente.IdCliente = cliente.IdCliente
        If vendedor IsNot Nothing Then cc.Vendedor = vendedor
        cc.CuentaBancariaTransfBanc.IdCuentaBancaria = idCuentaBancaria
        Return cc
    End Function

End Class

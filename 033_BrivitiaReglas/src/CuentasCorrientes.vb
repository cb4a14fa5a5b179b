Imports Brivitia.Datos

''' <summary>
''' The clients' current accounts (one row per voucher with its balance in CuentasCorrientes).
''' </summary>
Public Class CuentasCorrientes
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "CuentasCorrientes"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' Records a voucher on the client's current account with its installment, in one transaction (the
    ''' caller's when one is open on da).
    ''' </summary>
    Public Sub GrabaCtaCte(ByVal ctaCte As Entidades.CuentaCorriente, ByVal pago As Entidades.CuentaCorrientePago, ByVal metodo As Entidades.Entidad.MetodoGrabacion,
                           ByVal idFuncion As String)
        EjecutaConTransaccion(Sub()
                                  Dim sql As New SqlServer.CuentasCorrientes(da)
                                  sql.CuentasCorrientes_I(ctaCte)
                                  sql.CuentasCorrientesCuotas_I(pago)
                              End Sub)
    End Sub

    ''' <summary>
    ''' The client's balance: the sum of the balances of its vouchers in the branch (in every branch
    ''' when the accounts are not kept apart), up to fechaHasta when given and, when soloVencido, only
    ''' of the vouchers already due. The other filters of the account screens (grupo, vendor, zone,
    ''' letter, collector) are not kept by these programs' vouchers and are not applied.
    ''' </summary>
    Public Function GetSaldoCliente(ByVal idSucursal As Integer, ByVal idCliente As Long, ByVal fechaHasta As Date?, ByVal soloVencido As Boolean,
                                    ByVal grupo As String, ByVal idVendedor As Integer?, ByVal idZonaGeografica As String, ByVal letra As String,
                                    ByVal idCobrador As Integer, ByVal idCategoria As Integer) As Decimal
        Return EjecutaConConexion(
            Function()
                Dim dt As DataTable = SqlServer.ConsultarConParametros(da,
                    "SELECT SUM(Saldo) FROM CuentasCorrientes WHERE IdCliente = @cliente AND (@todas = 1 OR IdSucursal = @sucursal)" &
                    " AND (@hasta IS NULL OR Fecha <= @hasta) AND (@vencido = 0 OR FechaVencimiento <= @hoy)",
                    "@cliente", idCliente, "@todas", If(Publicos.CtaCte.CtaCteClientesSeparar, 0, 1), "@sucursal", idSucursal,
                    "@hasta", fechaHasta, "@vencido", If(soloVencido, 1, 0), "@hoy", Date.Today)
                Return If(IsDBNull(dt.Rows(0)(0)), 0D, CDec(dt.Rows(0)(0)))
            End Function)
    End Function

End Class

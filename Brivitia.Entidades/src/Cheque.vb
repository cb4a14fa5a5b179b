''' <summary>
''' A cheque (own or third-party) given in a payment.
''' </summary>
<Serializable()>
Public Class Cheque
    Inherits Entidad

    Public Property IdCheque As Long
    Public Property NumeroCheque As Long
    Public Property Importe As Decimal
    ''' <summary>
    ''' Banco and Localidad start as new instances, so they are never Nothing on a fresh cheque;
    ''' Cliente, Proveedor and CuentaBancaria start as Nothing.
    ''' </summary>
    Public Property Banco As New Banco
    Public Property IdBancoSucursal As Integer
    Public Property Localidad As New Localidad
    Public Property FechaEmision As Date
    Public Property FechaCobro As Date
    Public Property Titular As String
    Public Property Cliente As Cliente
    Public Property Proveedor As Proveedor
    Public Property CuentaBancaria As CuentaBancaria
    Public Property EsPropio As Boolean
    ''' <summary>
    ''' This cash box, sheet and movement triple, and the egress triple below, locate the movements
    ''' where the cheque came in and went out.
    ''' </summary>
    Public Property IdCajaIngreso As Integer
    Public Property NroPlanillaIngreso As Integer
    Public Property NroMovimientoIngreso As Integer
    Public Property IdCajaEgreso As Integer
    Public Property NroPlanillaEgreso As Integer
    Public Property NroMovimientoEgreso As Integer
    Public Property IdEstadoCheque As String
    Public Property IdEstadoChequeAnt As String

End Class

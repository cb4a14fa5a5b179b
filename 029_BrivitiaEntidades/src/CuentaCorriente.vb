''' <summary>
''' A sale's entry on the client's current account and its instalments.
''' </summary>
<Serializable()>
Public Class CuentaCorriente
    Inherits Entidad

    Public Property Pagos As New List(Of CuentaCorrientePago)
    Public Property IdSucursal As Integer
    Public Property TipoComprobante As New TipoComprobante
    Public Property Letra As String
    Public Property CentroEmisor As Short
    Public Property NumeroComprobante As Long
    Public Property Fecha As Date
    Public Property FechaVencimiento As Date
    Public Property Cliente As New Cliente
    Public Property Vendedor As Empleado
    Public Property FormaPago As New VentaFormaPago
    Public Property CantidadCuotas As Integer
    Public Property Observacion As String
    Public Property ImporteTotal As Decimal
    Public Property Saldo As Decimal
    Public Property ImportePesos As Decimal
End Class

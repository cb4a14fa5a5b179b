''' <summary>
''' A line of a supplier's voucher (a concept bought) with how much of it was already passed to a
''' settlement (MontoAplicado) and how much is left (MontoSaldo).
''' </summary>
<Serializable()>
Public Class CompraProducto
    Inherits Entidad

    Public Property IdSucursal As Integer
    Public Property IdTipoComprobante As String
    Public Property Letra As String
    Public Property CentroEmisor As Integer
    Public Property NumeroComprobante As Long
    Public Property IdProveedor As Long
    Public Property Orden As Long
    Public Property IdConcepto As Integer
    Public Property Importe As Decimal
    Public Property MontoAplicado As Decimal
    Public Property MontoSaldo As Decimal
    Public Property PasajeMovimientos As Boolean
End Class

''' <summary>
''' A purchase line taken into a settlement period (the amount to settle of one line of a supplier's voucher).
''' </summary>
<Serializable()>
Public Class ComprasLiquidacion
    Inherits Entidad

    Public Property Sucursal As Integer
    Public Property TipoComprobante As Brivitia.Entidades.TipoComprobante
    Public Property Letra As String
    Public Property CentroEmisor As Short
    Public Property NumeroComprobante As Long
    Public Property Proveedor As New Brivitia.Entidades.Proveedor
    Public Property Orden As Long
    Public Property IdConcepto As Integer
    Public Property ImporteALiquidar As Decimal
    Public Property Liquidado As Boolean
    Public Property OrdenLiquidacion As Integer
End Class

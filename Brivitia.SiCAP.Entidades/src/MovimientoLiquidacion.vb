''' <summary>
''' A purchase voucher line to be settled with the expenses of a period.
''' </summary>
<Serializable()>
Public Class MovimientoLiquidacion
    Inherits Entidad

    Public Property Sucursal As Integer
    Public Property TipoComprobante As New Brivitia.Entidades.TipoComprobante
    Public Property Letra As String
    Public Property CentroEmisor As Integer
    Public Property NumeroComprobante As Long
    Public Property Proveedor As New Brivitia.Entidades.Proveedor
    Public Property IdConcepto As Integer
    Public Property Orden As Long
    Public Property OrdenLiquidacion As Integer
    Public Property ImporteALiquidar As Decimal
    Public Property Liquidado As Boolean

End Class

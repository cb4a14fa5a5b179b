''' <summary>
''' A line of a service voucher.
''' </summary>
<Serializable()>
Public Class MovimientoServicioDetalle
    Inherits Entidad

    Public Property ServicioEmbarcacion As New ServicioEmbarcacion
    Public Property Cantidad As Decimal
    Public Property Precio As Decimal
    Public Property ImporteTotal As Decimal
End Class

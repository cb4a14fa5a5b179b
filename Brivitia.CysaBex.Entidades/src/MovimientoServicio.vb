''' <summary>
''' A voucher of services done to a boat.
''' </summary>
<Serializable()>
Public Class MovimientoServicio
    Inherits Entidad

    Public Property IdMovimientoServicio As Integer
    Public Property Fecha As Date
    Public Property Embarcacion As New Embarcacion
    Public Property ImporteTotal As Decimal
    Public Property MovimientosServiciosDetalles As New List(Of MovimientoServicioDetalle)
End Class

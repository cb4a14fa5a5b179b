''' <summary>
''' Infractions charged to an owner, with the vehicle or visitors involved; billed later with the
''' expenses.
''' </summary>
<Serializable()>
Public Class MovimientoInfraccion
    Inherits Entidad

    Public Property IdMovimientoInfraccion As Integer
    Public Property Fecha As Date
    Public Property idCliente As Long
    Public Property ImporteTotal As Decimal
    Public Property TipoDocVisitante As String
    Public Property NroDocVisitante As Integer
    Public Property PatenteVehiculo As String
    Public Property Ubicacion As String
    Public Property Observacion As String
    Public Property MovimientosInfraccionesDetalles As New List(Of MovimientoInfraccionDetalle)
    Public Property MovimientosInfraccionesVisitantes As New List(Of MovimientoInfraccionVisitante)

End Class

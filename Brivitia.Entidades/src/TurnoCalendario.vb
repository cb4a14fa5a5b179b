''' <summary>
''' A turn booked on the calendar (from the mobile app): client, boat, destination and times.
''' </summary>
<Serializable()>
Public Class TurnoCalendario
    Inherits Entidad

    Public Property IdTurnoUnico As String
    Public Property IdCliente As Long
    Public Property NombreCliente As String
    Public Property IdEmbarcacion As Long
    Public Property NombreEmbarcacion As String
    Public Property IdDestino As Integer
    Public Property DestinoLibre As String
    Public Property CantidadPasajeros As Integer
    Public Property FechaDesde As Date
    Public Property FechaHoraLlegada As Date?
End Class

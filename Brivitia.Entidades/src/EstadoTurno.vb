''' <summary>
''' A state of a turn on the calendar; one of them marks the turn as finished.
''' </summary>
<Serializable()>
Public Class EstadoTurno
    Inherits Entidad

    Public Property IdEstadoTurno As Integer
    Public Property NombreEstadoTurno As String
    Public Property Finalizado As Boolean

    Public Enum Columnas
        IdEstadoTurno
        NombreEstadoTurno
        Finalizado
    End Enum
End Class

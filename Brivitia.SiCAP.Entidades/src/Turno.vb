''' <summary>
''' A court booking of the booking screens (a court at a time, for an owner or a visitor).
''' </summary>
<Serializable()>
Public Class Turno
    Inherits Entidad

    Public Property idCancha As Integer

End Class

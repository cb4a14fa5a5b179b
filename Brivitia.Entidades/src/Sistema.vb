''' <summary>
''' The installed system's data: up to when it is valid (FechaVencimiento).
''' </summary>
<Serializable()>
Public Class Sistema
    Inherits Entidad

    Public Property FechaVencimiento As Date
End Class

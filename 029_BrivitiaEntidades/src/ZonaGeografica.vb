<Serializable()>
Public Class ZonaGeografica
    Inherits Entidad

    Public Property IdZonaGeografica As String
End Class

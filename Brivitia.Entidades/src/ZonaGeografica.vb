''' <summary>
''' A serializable entity holding a geographic zone's id and name, both as text.
''' </summary>
<Serializable()>
Public Class ZonaGeografica
    Inherits Entidad

    Public Property IdZonaGeografica As String
    Public Property NombreZonaGeografica As String
End Class

''' <summary>
''' A common area of the site (a gate group, a plant sector) that gatehouses and people belong to.
''' </summary>
<Serializable()>
Public Class AreaComun
    Inherits Entidad

    Public Enum Columnas
        IdAreaComun
        NombreAreaComun
    End Enum

    Public Property IdAreaComun As String
    Public Property NombreAreaComun As String

End Class

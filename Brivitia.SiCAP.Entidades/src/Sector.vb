''' <summary>
''' A sector of the site that lots belong to.
''' </summary>
<Serializable()>
Public Class Sector
    Inherits Entidad

    Public Enum Columnas
        IdSector
        NombreSector
    End Enum

    Public Property IdSector As String
    Public Property NombreSector As String

End Class

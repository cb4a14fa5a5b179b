''' <summary>
''' A sector of the premises.
''' </summary>
<Serializable()>
Public Class Sector
    Inherits Entidad

    Public Property IdSector As String
    Public Property NombreSector As String

    Public Enum Columnas
        IdSector
        NombreSector
    End Enum
End Class

''' <summary>
''' A kind of company.
''' </summary>
<Serializable()>
Public Class TipoSociedad
    Inherits Entidad

    Public Property IdTipoSociedad As Integer
    Public Property NombreTipoSociedad As String

    Public Enum Columnas
        IdTipoSociedad
        NombreTipoSociedad
    End Enum
End Class

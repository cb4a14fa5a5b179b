''' <summary>
''' A kind of boat registration and whether it carries a number.
''' </summary>
<Serializable()>
Public Class TipoMatricula
    Inherits Entidad

    Public Property IdTipoMatricula As Integer
    Public Property NombreTipoMatricula As String
    Public Property TieneNumeros As Boolean

    Public Enum Columnas
        IdTipoMatricula
        NombreTipoMatricula
        TieneNumeros
    End Enum
End Class

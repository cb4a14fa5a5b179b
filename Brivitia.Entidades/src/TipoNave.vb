''' <summary>
''' A kind of shed (nave).
''' </summary>
<Serializable()>
Public Class TipoNave
    Inherits Entidad

    Public Property IdTipoNave As Short
    Public Property NombreTipoNave As String

    Public Enum Columnas
        IdTipoNave
        NombreTipoNave
    End Enum
End Class

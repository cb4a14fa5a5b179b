''' <summary>
''' A shed (nave) that holds racks.
''' </summary>
<Serializable()>
Public Class Nave
    Inherits Entidad

    Public Property IdNave As Short
    Public Property CodigoNave As String
    Public Property NombreNave As String

    Public Enum Columnas
        IdNave
        CodigoNave
        NombreNave
    End Enum
End Class

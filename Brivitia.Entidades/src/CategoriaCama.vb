''' <summary>
''' A rack category with its rent amount and colour.
''' </summary>
<Serializable()>
Public Class CategoriaCama
    Inherits Entidad

    Public Property IdCategoriaCama As Integer
    Public Property NombreCategoriaCama As String
    Public Property ImporteAlquiler As Decimal
    Public Property Color As Integer

    Public Enum Columnas
        IdCategoriaCama
        NombreCategoriaCama
        NombreCategoria
        ImporteAlquiler
        Color
    End Enum
End Class

''' <summary>
''' A customer category.
''' </summary>
<Serializable()>
Public Class Categoria
    Inherits Entidad

    Public Property IdCategoria As Integer
End Class

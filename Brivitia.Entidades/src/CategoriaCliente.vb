''' <summary>
''' Categoría de clientes (tabla Categorias) y el interés por mora que se les aplica.
''' </summary>
<Serializable()>
Public Class CategoriaCliente
    Inherits Entidad

    Public Property IdCategoria As Integer
    Public Property NombreCategoria As String
    Public Property IdInteres As Integer

End Class

''' <summary>
''' A share category.
''' </summary>
<Serializable()>
Public Class CategoriaAccion
    Inherits Entidad

    Public Property IdCategoriaAccion As Integer
    Public Property NombreCategoriaAccion As String

    ''' <summary>
    ''' Shadows Entidad.Columnas, naming only this category's id and name.
    ''' </summary>
    Public Enum Columnas
        IdCategoriaAccion
        NombreCategoriaAccion
    End Enum
End Class

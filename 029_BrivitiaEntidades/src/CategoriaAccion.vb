''' <summary>
''' A share category.
''' </summary>
<Serializable()>
Public Class CategoriaAccion
    Inherits Entidad

    Public Property IdCategoriaAccion As Integer
    Public Property Nombre As String

    Public Enum Columnas
        IdCategoriaAccion
        Nombre
    End Enum
End Class

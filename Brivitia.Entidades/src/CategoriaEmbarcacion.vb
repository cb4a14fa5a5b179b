''' <summary>
''' A boat category and its administrative expense.
''' </summary>
<Serializable()>
Public Class CategoriaEmbarcacion
    Inherits Entidad

    Public Property IdCategoriaEmbarcacion As Integer
    Public Property NombreCategoriaEmbarcacion As String
    ''' <summary>
    ''' Administrative expense amount charged for the category.
    ''' </summary>
    Public Property ImporteGastosAdmin As Decimal
    ''' <summary>
    ''' ImporteAlquiler has no member in Columnas, unlike the other three properties.
    ''' </summary>
    Public Property ImporteAlquiler As Decimal

    Public Enum Columnas
        IdCategoriaEmbarcacion
        NombreCategoriaEmbarcacion
        ImporteGastosAdmin
    End Enum
End Class

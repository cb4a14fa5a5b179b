''' <summary>
''' A tax category (Responsable Inscripto, Consumidor Final...).
''' </summary>
<Serializable()>
Public Class CategoriaFiscal
    Inherits Entidad

    Public Property IdCategoriaFiscal As Integer
    Public Property NombreCategoriaFiscal As String
    Public Property IvaDiscriminado As Boolean

    Public Enum Columnas
        IdCategoriaFiscal
        NombreCategoriaFiscal
    End Enum
End Class

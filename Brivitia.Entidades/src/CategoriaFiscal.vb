''' <summary>
''' A tax category (Responsable Inscripto, Consumidor Final...).
''' </summary>
<Serializable()>
Public Class CategoriaFiscal
    Inherits Entidad

    Public Property IdCategoriaFiscal As Integer
    Public Property NombreCategoriaFiscal As String
    Public Property IvaDiscriminado As Boolean

    ' How sales to the category are invoiced.
    Public Property UtilizaImpuestos As Boolean
    Public Property SolicitaCUIT As Boolean
    Public Property LetraFiscal As String
    Public Property EsPasiblePercIIBB As Boolean

    Public Enum Columnas
        IdCategoriaFiscal
        NombreCategoriaFiscal
    End Enum
End Class

''' <summary>
''' A product or service that can be invoiced, with its VAT rate. An observation product carries a
''' free text line on an invoice.
''' </summary>
<Serializable()>
Public Class Producto
    Inherits Entidad

    Public Property IdProducto As String
    Public Property NombreProducto As String
    Public Property Alicuota As Decimal
    Public Property EsObservacion As Boolean

    ' Weight and currency of the product's price.
    Public Property Kilos As Decimal
    Public Property Moneda As Moneda = New Moneda

    Public Enum Columnas
        IdProducto
        NombreProducto
        Alicuota
        EsObservacion
    End Enum

    ''' <summary>What a product search is for.</summary>
    Public Enum TiposOperaciones
        NORMAL
    End Enum
End Class

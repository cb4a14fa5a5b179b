<Serializable()>
Public Class VentaProducto
    Inherits Entidad

    Public Property Orden As Integer
    Public Property Producto As Producto
    Public Property Cantidad As Decimal
    Public Property PrecioLista As Decimal
    Public Property Precio As Decimal

    ' What a line of a posted sale carries.
    Public Property PrecioNeto As Decimal
    Public Property AlicuotaImpuesto As Decimal
    Public Property ImporteImpuesto As Decimal
    Public Property ImporteTotal As Decimal
    Public Property TipoImpuesto As TipoImpuesto
    Public Property Kilos As Decimal
    Public Property Costo As Decimal
    Public Property ComisionVendedor As Decimal
    Public Property ComisionVendedorPorc As Decimal
    Public Property DescuentoRecargo As Decimal
    Public Property DescuentoRecargoPorc1 As Decimal
    Public Property DescuentoRecargoPorc2 As Decimal
    Public Property Stock As Decimal
    Public Property NombreListaPrecios As String
End Class

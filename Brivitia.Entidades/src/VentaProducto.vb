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
    ' What the printed voucher shows of the line: its point of sale, its discounts (its own and its share of the general one) and its net total.
    Public Property CentroEmisor As Short
    Public Property DescuentoRecargoProducto As Decimal
    Public Property DescRecGeneralProducto As Decimal
    Public Property ImporteTotalNeto As Decimal
End Class

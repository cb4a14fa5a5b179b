<Serializable()>
Public Class VentaProducto
    Inherits Entidad

    Public Property Orden As Integer
    Public Property Producto As Producto
    Public Property Cantidad As Decimal
    Public Property PrecioLista As Decimal
    Public Property Precio As Decimal
End Class

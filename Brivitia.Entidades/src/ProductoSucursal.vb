''' <summary>
''' A product's price in a branch for a price list (tabla ProductosSucursales).
''' </summary>
<Serializable()>
Public Class ProductoSucursal
    Inherits Entidad

    Public Property Producto As Producto = New Producto
    Public Property IdListaPrecios As Integer
    Public Property Precio As Decimal

    Public Enum Columnas
        IdSucursal
        IdProducto
        IdListaPrecios
        Precio
    End Enum
End Class

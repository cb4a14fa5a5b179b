Imports Brivitia.Datos

Public Class ProductosSucursales
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function ProductosSucursales_G1(ByVal idSucursal As Integer, ByVal idProducto As String, ByVal idListaPrecios As Integer) As DataTable
        ' Returns the price of one product at one branch and price list. The INNER JOIN adds the
        ' product's name and Alicuota, so a price whose product has no row in Productos is
        ' dropped. An empty table can therefore mean either no price or no product.
        Return Consultar(_da, "SELECT PS.IdSucursal, PS.IdProducto, P.NombreProducto, P.Alicuota, PS.IdListaPrecios, PS.Precio FROM ProductosSucursales PS" &
                         " INNER JOIN Productos P ON P.IdProducto = PS.IdProducto WHERE PS.IdSucursal = @sucursal AND PS.IdProducto = @producto AND PS.IdListaPrecios = @lista",
                         "@sucursal", idSucursal, "@producto", idProducto, "@lista", idListaPrecios)
    End Function

End Class

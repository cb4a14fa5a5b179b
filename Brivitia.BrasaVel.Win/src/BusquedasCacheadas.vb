' Hides the inherited product-per-branch lookup with one that builds a new BrasaVel rules lookup
' on each call and returns its result.
Imports Brivitia.Win
Imports Brivitia.Reglas

Public Class BusquedasCacheadas
    Inherits Brivitia.Win.BusquedasCacheadas

    Public Overloads Function GetProductosSucursales(ByVal idSucursal As Integer, ByVal idProducto As String, ByVal idListaPrecios As Integer) As Brivitia.Entidades.ProductoSucursal
        Return New Brivitia.BrasaVel.Reglas.BusquedasCacheadas().GetProductosSucursales(idSucursal, idProducto, idListaPrecios)
    End Function

End Class

Imports Brivitia.Datos

''' <summary>
''' A customer's sub-category discounts listed with their brand.
''' </summary>
Public Class ClientesDescuentosMarcas
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function GetClientesDescuentosMarcas(ByVal idCliente As Long) As DataTable
        Return ClientesDescuentosSubRubros.GetDescuentos(_da, "S.IdMarca, M.NombreMarca", "LEFT JOIN Marcas M ON M.IdMarca = S.IdMarca", idCliente)
    End Function

End Class

Imports Brivitia.Datos

''' <summary>
''' A customer's sub-category discounts listed with the number of products each one covers.
''' </summary>
Public Class ClientesDescuentosProductos
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function GetClientesDescuentosProductos(ByVal idCliente As Long) As DataTable
        Return ClientesDescuentosSubRubros.GetDescuentos(_da, "(SELECT COUNT(*) FROM Productos P WHERE P.IdSubRubro = S.IdSubRubro) AS CantidadProductos", "", idCliente)
    End Function

End Class

Imports Brivitia.Datos

''' <summary>
''' A customer's sub-category discounts listed with their category (rubro).
''' </summary>
Public Class ClientesDescuentosRubros
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function GetClientesDescuentosRubros(ByVal idCliente As Long) As DataTable
        Return ClientesDescuentosSubRubros.GetDescuentos(_da, "S.IdRubro, R.NombreRubro", "LEFT JOIN Rubros R ON R.IdRubro = S.IdRubro", idCliente)
    End Function

End Class

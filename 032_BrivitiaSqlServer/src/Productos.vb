Imports Brivitia.Datos

Public Class Productos
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Private Const SelectTexto As String = "SELECT IdProducto, NombreProducto, Alicuota, EsObservacion FROM Productos"

    Public Function Productos_G1(ByVal idProducto As String) As DataTable
        Return Consultar(_da, SelectTexto & " WHERE IdProducto = @id", "@id", idProducto)
    End Function

    Public Function GetTodosObservacion() As DataTable
        Return Consultar(_da, SelectTexto & " WHERE EsObservacion = @si ORDER BY IdProducto", "@si", True)
    End Function

End Class

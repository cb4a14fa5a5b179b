Imports Brivitia.Datos

Public Class Empleados
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Private Const SelectTexto As String = "SELECT E.IdEmpleado, E.NombreEmpleado, E.IdBanco, B.NombreBanco FROM Empleados E LEFT JOIN Bancos B ON B.IdBanco = E.IdBanco"

    Public Function Empleados_G1(ByVal idEmpleado As Integer) As DataTable
        Return Consultar(_da, SelectTexto & " WHERE E.IdEmpleado = @id", "@id", idEmpleado)
    End Function

    Public Function GetPorNombreExacto(ByVal nombre As String) As DataTable
        Return Consultar(_da, SelectTexto & " WHERE E.NombreEmpleado = @nombre", "@nombre", nombre)
    End Function

End Class

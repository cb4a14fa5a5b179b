Imports Brivitia.Datos

Public Class Localidades
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Private Const SelectTexto As String = "SELECT IdLocalidad, NombreLocalidad, IdProvincia FROM Localidades"

    Public Function Localidades_G1(ByVal idLocalidad As Integer) As DataTable
        Return Consultar(_da, SelectTexto & " WHERE IdLocalidad = @id", "@id", idLocalidad)
    End Function

    Public Function GetPorNombre(ByVal nombre As String) As DataTable
        Return Consultar(_da, SelectTexto & " WHERE NombreLocalidad LIKE @nombre ORDER BY NombreLocalidad", "@nombre", "%" & nombre & "%")
    End Function

End Class

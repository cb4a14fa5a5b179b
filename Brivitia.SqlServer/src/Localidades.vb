Imports Brivitia.Datos

Public Class Localidades
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' This column list is shared by Localidades_G1, GetPorNombre and Localidades_GA, so a column
    ''' added here appears in all three.
    ''' </summary>
    Private Const SelectTexto As String = "SELECT IdLocalidad, NombreLocalidad, IdProvincia FROM Localidades"

    Public Function Localidades_G1(ByVal idLocalidad As Integer) As DataTable
        Return Consultar(_da, SelectTexto & " WHERE IdLocalidad = @id", "@id", idLocalidad)
    End Function

    Public Sub Localidades_I(ByVal idLocalidad As Integer, ByVal nombreLocalidad As String, ByVal idProvincia As String)
        Ejecutar(_da, "INSERT INTO Localidades (IdLocalidad, NombreLocalidad, IdProvincia) VALUES (@id, @nombre, @provincia)",
                 "@id", idLocalidad, "@nombre", nombreLocalidad, "@provincia", idProvincia)
    End Sub

    Public Function GetPorNombre(ByVal nombre As String) As DataTable
        ' The name is wrapped in % so any locality containing it matches. An empty or null name
        ' gives "%%" and returns every locality, and a % or _ typed in the name also acts as a
        ' wildcard.
        Return Consultar(_da, SelectTexto & " WHERE NombreLocalidad LIKE @nombre ORDER BY NombreLocalidad", "@nombre", "%" & nombre & "%")
    End Function

End Class

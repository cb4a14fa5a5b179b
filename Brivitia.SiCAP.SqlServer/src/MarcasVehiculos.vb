Imports Brivitia.Datos

''' <summary>
''' SQL of the vehicle makes (table MarcasVehiculos).
''' </summary>
Public Class MarcasVehiculos
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' The shared column list and alias M, which every query below extends with its own WHERE or
    ''' ORDER BY.
    ''' </summary>
    Private Const SelectTexto As String = "SELECT M.IdMarcaVehiculo, M.NombreMarcaVehiculo FROM MarcasVehiculos M"

    Public Function MarcasVehiculos_GA() As DataTable
        Return Consultar(_da, SelectTexto & " ORDER BY M.NombreMarcaVehiculo")
    End Function

    Public Function MarcasVehiculos_G1(ByVal idMarcaVehiculo As Integer) As DataTable
        ' The parameter name and value follow the SQL as a pair, so @id is bound to
        ' idMarcaVehiculo rather than spliced into the text.
        Return Consultar(_da, SelectTexto & " WHERE M.IdMarcaVehiculo = @id", "@id", idMarcaVehiculo)
    End Function

    Public Function GetPorNombre(ByVal nombreMarcaVehiculo As String) As DataTable
        ' The name is wrapped in % so it matches anywhere. An empty name gives %% and returns
        ' every make whose name is not NULL.
        Return Consultar(_da, SelectTexto & " WHERE M.NombreMarcaVehiculo LIKE @nombre ORDER BY M.NombreMarcaVehiculo", "@nombre", "%" & nombreMarcaVehiculo & "%")
    End Function

    ''' <summary>The makes whose column holds the value.</summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        ' The column name goes inside brackets with any ] doubled. The CAST lets numeric columns
        ' be matched as text, so valor "1" against IdMarcaVehiculo matches 1, 10 and 21. Any % and
        ' _ inside valor act as LIKE wildcards.
        Return Consultar(_da, SelectTexto & " WHERE CAST(M.[" & If(columna, "").Replace("]", "]]") & "] AS varchar(200)) LIKE @valor", "@valor", "%" & valor & "%")
    End Function

    ''' <summary>The highest id in the column maximo (NULL when there is none).</summary>
    Public Function MarcasVehiculos_GetIdMaximo() As DataTable
        Return Consultar(_da, "SELECT MAX(IdMarcaVehiculo) AS maximo FROM MarcasVehiculos")
    End Function

    Public Sub MarcasVehiculos_I(ByVal idMarcaVehiculo As Integer, ByVal nombreMarcaVehiculo As String)
        ' The caller supplies the id, because the INSERT lists IdMarcaVehiculo explicitly rather
        ' than leaving it to the database.
        Ejecutar(_da, "INSERT INTO MarcasVehiculos (IdMarcaVehiculo, NombreMarcaVehiculo) VALUES (@id, @nombre)", "@id", idMarcaVehiculo, "@nombre", nombreMarcaVehiculo)
    End Sub

    Public Sub MarcasVehiculos_U(ByVal idMarcaVehiculo As Integer, ByVal nombreMarcaVehiculo As String)
        ' An unknown id updates no rows.
        Ejecutar(_da, "UPDATE MarcasVehiculos SET NombreMarcaVehiculo = @nombre WHERE IdMarcaVehiculo = @id", "@id", idMarcaVehiculo, "@nombre", nombreMarcaVehiculo)
    End Sub

    Public Sub MarcasVehiculos_D(ByVal idMarcaVehiculo As Integer)
        ' An unknown id deletes nothing.
        Ejecutar(_da, "DELETE FROM MarcasVehiculos WHERE IdMarcaVehiculo = @id", "@id", idMarcaVehiculo)
    End Sub

End Class

Imports Brivitia.Datos

''' <summary>
''' SQL of the vehicle models of each make (table ModelosVehiculos).
''' </summary>
Public Class ModelosVehiculos
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' The LEFT JOIN keeps models whose IdMarcaVehiculo matches no make, and their
    ''' NombreMarcaVehiculo comes back NULL.
    ''' </summary>
    Private Const SelectTexto As String = "SELECT MO.IdModeloVehiculo, MO.NombreModeloVehiculo, MO.IdMarcaVehiculo, MA.NombreMarcaVehiculo" &
        " FROM ModelosVehiculos MO LEFT JOIN MarcasVehiculos MA ON MA.IdMarcaVehiculo = MO.IdMarcaVehiculo"

    Public Function ModelosVehiculos_GA() As DataTable
        ' SQL Server sorts NULL first in ascending order, so models without a matching make lead
        ' the list, followed by the rest ordered by make and then model name.
        Return Consultar(_da, SelectTexto & " ORDER BY MA.NombreMarcaVehiculo, MO.NombreModeloVehiculo")
    End Function

    Public Function ModelosVehiculos_GPorMarca(ByVal idMarcaVehiculo As Integer) As DataTable
        Return Consultar(_da, SelectTexto & " WHERE MO.IdMarcaVehiculo = @marca ORDER BY MO.NombreModeloVehiculo", "@marca", idMarcaVehiculo)
    End Function

    Public Function ModelosVehiculos_G1(ByVal idModeloVehiculo As Integer) As DataTable
        Return Consultar(_da, SelectTexto & " WHERE MO.IdModeloVehiculo = @id", "@id", idModeloVehiculo)
    End Function

    ''' <summary>The models whose column holds the value.</summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        ' This is the same search as for the makes: a bracketed column with ] doubled, a text CAST
        ' and a %valor% pattern. The column is resolved against MO, the models table.
        Return Consultar(_da, SelectTexto & " WHERE CAST(MO.[" & If(columna, "").Replace("]", "]]") & "] AS varchar(200)) LIKE @valor", "@valor", "%" & valor & "%")
    End Function

    Public Function ModelosVehiculos_GetIdMaximo() As Integer
        ' MAX always returns one row, even on an empty table, so Rows(0) exists.
        Dim valor As Object = Consultar(_da, "SELECT MAX(IdModeloVehiculo) AS Maximo FROM ModelosVehiculos").Rows(0)("Maximo")
        ' NULL from an empty table becomes 0. With ids 3 and 8 stored, the result is 8.
        Return If(IsDBNull(valor), 0, CInt(valor))
    End Function

    Public Sub ModelosVehiculos_I(ByVal idModeloVehiculo As Integer, ByVal nombreModeloVehiculo As String, ByVal idMarcaVehiculo As Integer)
        Ejecutar(_da, "INSERT INTO ModelosVehiculos (IdModeloVehiculo, NombreModeloVehiculo, IdMarcaVehiculo) VALUES (@id, @nombre, @marca)",
                 "@id", idModeloVehiculo, "@nombre", nombreModeloVehiculo, "@marca", idMarcaVehiculo)
    End Sub

    Public Sub ModelosVehiculos_U(ByVal idModeloVehiculo As Integer, ByVal nombreModeloVehiculo As String, ByVal idMarcaVehiculo As Integer)
        ' Both the name and the make are overwritten, so callers must pass the current make even
        ' when they only rename.
        Ejecutar(_da, "UPDATE ModelosVehiculos SET NombreModeloVehiculo = @nombre, IdMarcaVehiculo = @marca WHERE IdModeloVehiculo = @id",
                 "@id", idModeloVehiculo, "@nombre", nombreModeloVehiculo, "@marca", idMarcaVehiculo)
    End Sub

    Public Sub ModelosVehiculos_D(ByVal idModeloVehiculo As Integer)
        ' An unknown id deletes nothing.
        Ejecutar(_da, "DELETE FROM ModelosVehiculos WHERE IdModeloVehiculo = @id", "@id", idModeloVehiculo)
    End Sub

End Class

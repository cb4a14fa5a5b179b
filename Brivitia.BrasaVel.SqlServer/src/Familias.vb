Imports Brivitia.Datos

''' <summary>
''' SQL of the Familias table (product families).
''' </summary>
Public Class Familias
    Inherits Comunes

    ''' <summary>
    ''' Shared by the list, single-row and search queries so they all return the same two columns.
    ''' Its alias F is the one handed to Buscar.
    ''' </summary>
    Private Const SelectTexto As String = "SELECT F.IdFamilia, F.NombreFamilia FROM Familias F"

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Sub Familias_I(ByVal idFamilia As Integer, ByVal nombreFamilia As String)
        ' The caller supplies IdFamilia, for example from GetProximoId, because this insert does
        ' not generate one.
        EjecutarConParametros(_da, "INSERT INTO Familias (IdFamilia, NombreFamilia) VALUES (@id, @nombre)", "@id", idFamilia, "@nombre", nombreFamilia)
    End Sub

    Public Sub Familias_U(ByVal idFamilia As Integer, ByVal nombreFamilia As String)
        EjecutarConParametros(_da, "UPDATE Familias SET NombreFamilia = @nombre WHERE IdFamilia = @id", "@id", idFamilia, "@nombre", nombreFamilia)
    End Sub

    Public Sub Familias_D(ByVal idFamilia As Integer)
        ' Deletes the single family with that id.
        EjecutarConParametros(_da, "DELETE FROM Familias WHERE IdFamilia = @id", "@id", idFamilia)
    End Sub

    Public Function Familias_GA() As DataTable
        ' The full list, sorted by name.
        Return GetDataTable(SelectTexto & " ORDER BY F.NombreFamilia")
    End Function

    Public Function Familias_G1(ByVal idFamilia As Integer) As DataTable
        Return ConsultarConParametros(_da, SelectTexto & " WHERE F.IdFamilia = @id", "@id", idFamilia)
    End Function

    Public Overloads Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        ' Hands the shared SELECT text and the alias F to the inherited Buscar, which adds the
        ' condition on columna and valor.
        Return Buscar(columna, valor, Sub(stb) stb.Append(SelectTexto), "F")
    End Function

    Public Function GetProximoId() As Integer
        ' The next id is the largest IdFamilia plus one, so a maximum of 12 gives 13.
        Return CInt(GetCodigoMaximo("IdFamilia", "Familias")) + 1
    End Function

End Class

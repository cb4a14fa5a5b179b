Imports Brivitia.Datos
Imports Brivitia.SqlServer.SqlParametrizado

''' <summary>
''' Member categories read under the names IdCategoria and NombreCategoria (table Categorias).
''' </summary>
Public Class Categorias
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Every read in this class starts from this select list, so a column added here appears in
    ''' each result, and callers append only a WHERE or ORDER BY.
    ''' </summary>
    Private Const SelectTexto As String = "SELECT IdCategoria, NombreCategoria, ImporteCuota, DetalleExtra, IdCategoriaMayorEdad, PuedeJugarGolf, EsVitalicio FROM Categorias"

    Public Function Categorias_GA() As DataTable
        Return GetDataTable(SelectTexto & " ORDER BY NombreCategoria")
    End Function

    Public Function Categorias_G1(ByVal idCategoria As Integer) As DataTable
        ' The id goes in as the parameter @id instead of being written into the SQL text.
        Return ConsultarConParametros(_da, SelectTexto & " WHERE IdCategoria = @id", "@id", idCategoria)
    End Function

    Public Function GetPorNombreExacto(ByVal nombre As String) As DataTable
        ' Equality, not LIKE, so only the whole name matches; whether case matters follows the
        ' column's collation.
        Return ConsultarConParametros(_da, SelectTexto & " WHERE NombreCategoria = @nombre", "@nombre", nombre)
    End Function

End Class

Imports System.Data.Common
Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The test database brasavel_reglas, made once from database/Brivitia.sql and database/BrasaVel.sql.
''' </summary>
Public Class BaseBrasaVel
    ''' <summary>
    ''' xUnit builds this fixture once for the "brasavel" collection. The database is therefore
    ''' created before the first test in it and shared by every test class marked with that
    ''' collection.
    ''' </summary>
    Public Sub New()
        ' The SQL scripts are looked up two folders above the folder the test binaries run from.
        Dim carpeta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "database")
        SqlServerStandIn.StandInDatabase.CreateDatabase("brasavel_reglas", Path.Combine(carpeta, "Brivitia.sql"), Path.Combine(carpeta, "BrasaVel.sql"))
        ' The current user is set once here, so every test in the collection runs as admin of
        ' branch 1 and company 1.
        Usuario.Actual = New Usuario With {.Id = "admin", .Nombre = "admin", .Sucursal = New Sucursal With {.Id = 1, .IdEmpresa = 1}}
    End Sub

    Public Shared Sub Ejecutar(ByVal sql As String, ParamArray valores() As Object)
        Dim da As New DataAccess()
        da.Command.CommandText = sql
        For i As Integer = 0 To valores.Length - 1
            Dim p As DbParameter = da.Command.CreateParameter()
            p.ParameterName = "@p" & i
            p.Value = valores(i)
            da.Command.Parameters.Add(p)
        Next
        da.OpenConection()
        Try
            da.ExecuteNonQuery(da.Command)
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Shared Function Consultar(ByVal sql As String) As DataTable
        Dim da As New DataAccess()
        da.OpenConection()
        Try
            Return da.GetDataTable(sql)
        Finally
            da.CloseConection()
        End Try
    End Function
End Class

''' <summary>
''' Classes in the same xUnit collection do not run in parallel, which keeps their writes to the
''' shared database from overlapping.
''' </summary>
<CollectionDefinition("brasavel")>
Public Class ColeccionBrasaVel
    Implements ICollectionFixture(Of BaseBrasaVel)
End Class

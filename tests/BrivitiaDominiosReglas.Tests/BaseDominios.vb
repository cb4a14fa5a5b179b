Imports System.Data.Common
Imports System.IO
Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Creates the dominios_reglas database once (database/Brivitia.sql + Dominios.sql) through the
''' stand-in's command and signs in the shipped user at the first branch, as the login does.
''' </summary>
Public Class BaseDominios
    Public Sub New()
        Dim carpeta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "database")
        SqlServerStandIn.StandInDatabase.CreateDatabase("dominios_reglas", Path.Combine(carpeta, "Brivitia.sql"), Path.Combine(carpeta, "Dominios.sql"))
        Usuario.Actual = New Usuario With {.Id = "admin", .Nombre = "admin", .Sucursal = New Sucursal With {.Id = 1, .IdEmpresa = 1}}
    End Sub

    ''' <summary>Runs fixture SQL for rows that the rules read but no rule of the job writes; values go as @p0, @p1...</summary>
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

<CollectionDefinition("dominios")>
Public Class ColeccionDominios
    Implements ICollectionFixture(Of BaseDominios)
End Class

Imports System.Data.Common
Imports Brivitia.Datos

''' <summary>
''' Consultas y ejecuciones con valores pasados como parámetros (@nombre), sobre la conexión y la
''' transacción del DataAccess. Los pares son nombre, valor, nombre, valor...
''' </summary>
Friend Module ConsultasConParametros

    ''' <summary>
    ''' Fills a new DataTable from the command that Crear builds; the Using blocks dispose the
    ''' command and the adapter, while the filled table goes back to the caller.
    ''' </summary>
    Friend Function Consultar(ByVal da As DataAccess, ByVal sql As String, ByVal ParamArray pares() As Object) As DataTable
        Using cmd As DbCommand = Crear(da, sql, pares)
            ' The adapter comes from the factory of the connection's own provider, so it matches
            ' whatever DbConnection the DataAccess holds.
            Using adaptador As DbDataAdapter = DbProviderFactories.GetFactory(da.Connection).CreateDataAdapter()
                adaptador.SelectCommand = cmd
                Dim dt As New DataTable()
                adaptador.Fill(dt)
                Return dt
            End Using
        End Using
    End Function

    Friend Function Ejecutar(ByVal da As DataAccess, ByVal sql As String, ByVal ParamArray pares() As Object) As Integer
        Return da.ExecuteNonQuery(Crear(da, sql, pares))
    End Function

    Private Function Crear(ByVal da As DataAccess, ByVal sql As String, ByVal pares() As Object) As DbCommand
        Dim cmd As DbCommand = da.Connection.CreateCommand()
        cmd.CommandText = sql
        cmd.CommandType = CommandType.Text
        cmd.Transaction = da.Transaction
        ' Reads pares two at a time, with the name at i and the value at i+1. An empty array runs
        ' no pass, and a trailing name without a value is skipped (length 5 gives i = 0 and 2
        ' only). A Nothing value becomes DBNull.
        For i As Integer = 0 To pares.Length - 2 Step 2
            Dim parametro As DbParameter = cmd.CreateParameter()
            parametro.ParameterName = CStr(pares(i))
            parametro.Value = If(pares(i + 1), DBNull.Value)
            cmd.Parameters.Add(parametro)
        Next
        Return cmd
    End Function

End Module

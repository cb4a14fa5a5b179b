Imports Brivitia.Datos

''' <summary>
''' The SQL builders added to SiCAP send their values as parameters (pairs name, value) through the shared
''' SqlParametrizado; an unset date, number or text of an entity is stored as NULL.
''' </summary>
Friend Module ValoresParametros

    Friend Function Consultar(ByVal da As DataAccess, ByVal sql As String, ByVal ParamArray pares() As Object) As DataTable
        Return Brivitia.SqlServer.SqlParametrizado.ConsultarConParametros(da, sql, pares)
    End Function

    Friend Sub Ejecutar(ByVal da As DataAccess, ByVal sql As String, ByVal ParamArray pares() As Object)
        Brivitia.SqlServer.SqlParametrizado.EjecutarConParametros(da, sql, pares)
    End Sub

    Friend Function FechaONulo(ByVal fecha As Date) As Object
        Return If(fecha = Date.MinValue, Nothing, CType(fecha, Object))
    End Function

    Friend Function NumeroONulo(ByVal numero As Long) As Object
        Return If(numero = 0, Nothing, CType(numero, Object))
    End Function

    Friend Function TextoONulo(ByVal texto As String) As Object
        Return If(String.IsNullOrEmpty(texto), Nothing, texto)
    End Function

End Module

Imports Brivitia.Datos

''' <summary>
''' Statements whose values go as parameters (@nombre), for the SQL builders of the other parts:
''' the pairs are name, value, name, value...
''' </summary>
Public Module SqlParametrizado

    Public Function ConsultarConParametros(ByVal da As DataAccess, ByVal sql As String, ByVal ParamArray pares() As Object) As DataTable
        Return ConsultasConParametros.Consultar(da, sql, pares)
    End Function

    Public Function EjecutarConParametros(ByVal da As DataAccess, ByVal sql As String, ByVal ParamArray pares() As Object) As Integer
        Return ConsultasConParametros.Ejecutar(da, sql, pares)
    End Function

End Module

''' <summary>
''' The models of one brand.
''' </summary>
Partial Public Class ModelosEmbarcaciones

    ''' <summary>
    ''' Lists one brand's models, sorted by model name; a brand id with no models gives an empty
    ''' table.
    ''' </summary>
    Public Function GetAllPorMarca(ByVal idMarcaEmbarcacion As Integer) As DataTable
        Return EjecutaConConexion(Function() SqlServer.ConsultarConParametros(da, "SELECT * FROM ModelosEmbarcaciones WHERE IdMarcaEmbarcacion = @marca ORDER BY NombreModeloEmbarcacion", "@marca", idMarcaEmbarcacion))
    End Function

End Class

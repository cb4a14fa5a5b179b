Imports Brivitia.Datos

''' <summary>
''' SQL de los tipos de comprobante por letra (tabla TiposComprobantesLetras).
''' </summary>
Public Class TiposComprobantesLetras
    Inherits Comunes

    ''' <summary>
    ''' Hands the data access object to Comunes, where the query below reads it as _da.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function TiposComprobantesLetras_G1(ByVal idTipoComprobante As String, ByVal letra As String) As DataTable
        ' The arguments after the SQL alternate parameter name and value, so both key parts are
        ' bound as parameters and never concatenated into the text.
        Return Consultar(_da, "SELECT IdTipoComprobante, Letra, ArchivoAImprimir, ArchivoAImprimirEmbebido FROM TiposComprobantesLetras" &
                         " WHERE IdTipoComprobante = @tipo AND Letra = @letra", "@tipo", idTipoComprobante, "@letra", letra)
    End Function

End Class

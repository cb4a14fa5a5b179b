Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Tipos de comprobante por letra (tabla TiposComprobantesLetras): el informe con que se imprime cada uno.
''' </summary>
Public Class TiposComprobantesLetras
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "TiposComprobantesLetras"
        da = accesoDatos
    End Sub

    ''' <summary>El tipo en esa letra; si no existe, uno sin informe propio.</summary>
    Public Function GetUno(ByVal idTipoComprobante As String, ByVal letra As String) As TipoComprobanteLetra
        ' With Vacio, a missing row yields the factory's entity, which already carries the
        ' requested id and letter. Its ArchivoAImprimir stays at its default.
        Return EjecutaConConexion(Function() CargaEntidad(Of TipoComprobanteLetra)(New SqlServer.TiposComprobantesLetras(da).TiposComprobantesLetras_G1(idTipoComprobante, letra),
                                                    Sub(t, dr)
                                                        t.IdTipoComprobante = dr("IdTipoComprobante").ToString()
                                                        t.Letra = dr("Letra").ToString()
                                                        ' A DBNull ArchivoAImprimir becomes an empty string,
                                                        ' since DBNull.ToString returns one.
                                                        t.ArchivoAImprimir = dr("ArchivoAImprimir").ToString()
                                                        ' A null ArchivoAImprimirEmbebido reads as False;
                                                        ' AndAlso skips CBool in that case.
                                                        t.ArchivoAImprimirEmbebido = Not IsDBNull(dr("ArchivoAImprimirEmbebido")) AndAlso CBool(dr("ArchivoAImprimirEmbebido"))
                                                    End Sub, Function() New TipoComprobanteLetra With {.IdTipoComprobante = idTipoComprobante, .Letra = letra},
                                                    AccionesSiNoExisteRegistro.Vacio, Nothing))
    End Function

End Class

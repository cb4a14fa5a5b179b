''' <summary>
''' Un tipo de comprobante en una letra: el informe con que se imprime (un nombre de recurso embebido o un
''' archivo de la carpeta Reportes; vacío usa el del sistema).
''' </summary>
<Serializable()>
Public Class TipoComprobanteLetra
    Inherits Entidad

    Public Property IdTipoComprobante As String
    Public Property Letra As String
    Public Property ArchivoAImprimir As String = String.Empty
    Public Property ArchivoAImprimirEmbebido As Boolean

End Class

''' <summary>
''' The last number used for a branch, document type, letter and point of sale.
''' </summary>
<Serializable()>
Public Class VentaNumero
    Inherits Entidad

    Public Property IdTipoComprobante As String
    Public Property LetraFiscal As String
    Public Property CentroEmisor As Short
    Public Property Numero As Long
    Public Property Fecha As Date
End Class

''' <summary>
''' A kind of document (invoice, receipt, fee...), keyed by its short name, and whether its lines
''' carry taxes.
''' </summary>
<Serializable()>
Public Class TipoComprobante
    Inherits Entidad

    Public Property IdTipoComprobante As String
    Public Property DescripcionAbrev As String
    Public Property UtilizaImpuestos As Boolean

    Public Enum Columnas
        IdTipoComprobante
        DescripcionAbrev
        UtilizaImpuestos
    End Enum
End Class

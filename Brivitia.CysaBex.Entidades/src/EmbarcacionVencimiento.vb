''' <summary>
''' A boat's expiry of one type (insurance, registration...) and whether it was paid.
''' </summary>
<Serializable()>
Public Class EmbarcacionVencimiento
    Inherits Entidad

    Public Property IdEmbarcacion As Long
    Public Property IdTipoVencimientoEmbarcacion As Integer
    Public Property NombreTipoVencimientoEmbarcacion As String
    Public Property FechaVencimiento As Date?
    Public Property Pagado As Boolean
    Public Property FechaPagado As Date?
    Public Property IdUsuarioPagado As String
    Public Property TipoVencimiento As TipoVencimientoEmbarcacion

    Public Enum Columnas
        IdEmbarcacion
        IdTipoVencimientoEmbarcacion
        FechaVencimiento
        Pagado
        FechaPagado
        IdUsuarioPagado
    End Enum
End Class

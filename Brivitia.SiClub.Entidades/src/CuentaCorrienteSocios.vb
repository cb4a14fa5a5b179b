Imports Brivitia.Entidades
''' <summary>
''' One entry of a member's current account (table CtasCtesSocios): a fee (CUOTA) or a receipt
''' (RECIBO), with the document it was applied to in the second document fields.
''' </summary>
<Serializable()>
Public Class CuentaCorrienteSocios
    Inherits Entidad

    Public Property Socio As Socio
    Public Property TipoComprobante As TipoComprobante
    Public Property NumeroComprobante As Long
    Public Property Periodo As Integer
    Public Property Fecha As Date
    Public Property FechaVencimiento As Date
    Public Property idCategoria As Integer
    Public Property ImporteTotal As Decimal
    Public Property Saldo As Decimal
    Public Property Observacion As String = ""
    Public Property TipoComprobante2 As String = ""
    Public Property NumeroComprobante2 As Long
    Public Property Periodo2 As Integer
End Class

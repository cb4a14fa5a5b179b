''' <summary>
''' Cuota de un comprobante de cuenta corriente (tabla CuentasCorrientesPagos): su vencimiento, importe y
''' saldo, y hasta cuatro vencimientos más con su importe recargado.
''' </summary>
<Serializable()>
Public Class CuentaCorrientePago
    Inherits Entidad

    Public Property TipoComprobante As New TipoComprobante
    Public Property Letra As String
    Public Property CentroEmisor As Integer
    Public Property NumeroComprobante As Long
    Public Property Cuota As Integer
    Public Property FechaEmision As Date
    Public Property FechaVencimiento As Date
    Public Property ImporteCuota As Decimal
    Public Property SaldoCuota As Decimal
    Public Property DescuentoRecargoPorc As Decimal
    Public Property DescuentoRecargo As Decimal
    Public Property FechaVencimiento2 As Date?
    Public Property ImporteCuota2 As Decimal?
    Public Property FechaVencimiento3 As Date?
    Public Property ImporteCuota3 As Decimal?
    Public Property FechaVencimiento4 As Date?
    Public Property ImporteCuota4 As Decimal?
    Public Property FechaVencimiento5 As Date?
    Public Property ImporteCuota5 As Decimal?
    Public Property CuentaCorriente As New CuentaCorriente

End Class

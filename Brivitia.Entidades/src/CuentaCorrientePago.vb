''' <summary>
''' An instalment of a sale on the current account.
''' </summary>
<Serializable()>
Public Class CuentaCorrientePago
    Inherits Entidad

    ''' <summary>
    ''' Cuota numbers the instalment; ImporteCuota is its amount and SaldoCuota its balance.
    ''' </summary>
    Public Property Cuota As Integer
    Public Property ImporteCuota As Decimal
    Public Property SaldoCuota As Decimal
    Public Property FechaVencimiento As Date
    Public Property IdSucursal As Integer
    Public Property TipoComprobante As New TipoComprobante
    Public Property Letra As String
    Public Property CentroEmisor As Short
    Public Property NumeroComprobante As Long
    ''' <summary>
    ''' Starts as a new CuentaCorriente, whose own Pagos list starts empty, so the two never build
    ''' each other endlessly.
    ''' </summary>
    Public Property CuentaCorriente As New CuentaCorriente
    Public Property FechaEmision As Date
    Public Property DescuentoRecargoPorc As Decimal
    Public Property DescuentoRecargo As Decimal
    ''' <summary>
    ''' The second to fifth due dates and amounts are nullable, so an instalment may carry fewer of
    ''' them.
    ''' </summary>
    Public Property FechaVencimiento2 As Date?
    Public Property ImporteCuota2 As Decimal?
    Public Property FechaVencimiento3 As Date?
    Public Property ImporteCuota3 As Decimal?
    Public Property FechaVencimiento4 As Date?
    Public Property ImporteCuota4 As Decimal?
    Public Property FechaVencimiento5 As Date?
    Public Property ImporteCuota5 As Decimal?

End Class

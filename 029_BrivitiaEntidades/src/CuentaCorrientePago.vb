''' <summary>
''' An instalment of a sale on the current account.
''' </summary>
<Serializable()>
Public Class CuentaCorrientePago
    Inherits Entidad

    Public Property Cuota As Integer
    Public Property ImporteCuota As Decimal
    Public Property SaldoCuota As Decimal
    Public Property FechaVencimiento As Date
    Public Property IdSucursal As Integer
    Public Property TipoComprobante As New TipoComprobante
    Public Property Letra As String
    Public Property CentroEmisor As Short
    Public Property NumeroComprobante As Long
    Public Property CuentaCorriente As CuentaCorriente
End Class

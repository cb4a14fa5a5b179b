''' <summary>
''' A sale's entry on the client's current account and its instalments.
''' </summary>
<Serializable()>
Public Class CuentaCorriente
    Inherits Entidad

    ''' <summary>
    ''' Starts as an empty list, so a new entry never has Nothing for its instalments.
    ''' </summary>
    Public Property Pagos As New List(Of CuentaCorrientePago)
    Public Property IdSucursal As Integer
    ''' <summary>
    ''' TipoComprobante, Cliente, Vendedor, FormaPago and CuentaBancariaTransfBanc also start as new
    ''' instances rather than Nothing.
    ''' </summary>
    Public Property TipoComprobante As New TipoComprobante
    Public Property Letra As String
    ''' <summary>
    ''' CentroEmisor is Short here, while CentroEmisorVinculado is Integer.
    ''' </summary>
    Public Property CentroEmisor As Short
    Public Property NumeroComprobante As Long
    Public Property Fecha As Date
    Public Property FechaVencimiento As Date
    Public Property Cliente As New Cliente
    Public Property Vendedor As New Empleado
    Public Property FormaPago As New VentaFormaPago
    Public Property CantidadCuotas As Integer
    Public Property Observacion As String
    Public Property ImporteTotal As Decimal
    Public Property Saldo As Decimal
    ''' <summary>
    ''' The amounts by means of payment: pesos, dollars, tickets, cards, cheques, transfer and
    ''' withholdings.
    ''' </summary>
    Public Property ImportePesos As Decimal
    Public Property ImporteDolares As Decimal
    Public Property ImporteTickets As Decimal
    Public Property ImporteTarjetas As Decimal
    Public Property ImporteCheques As Decimal
    Public Property ImporteTransfBancaria As Decimal
    Public Property CuentaBancariaTransfBanc As New CuentaBancaria
    Public Property ImporteRetenciones As Decimal
    Public Property IdEstado As String
    Public Property FechaActualizacion As Date
    Public Property IdClienteCtaCte As Long
    Public Property IdCategoria As Integer
    Public Property SaldoCtaCte As Decimal
    Public Property Referencia As String
    ''' <summary>
    ''' The Vinculado fields name a linked voucher by the same key parts: branch, type, letter,
    ''' issue point and number.
    ''' </summary>
    Public Property IdSucursalVinculado As Integer
    Public Property IdTipoComprobanteVinculado As String
    Public Property LetraVinculado As String
    Public Property CentroEmisorVinculado As Integer
    Public Property NumeroComprobanteVinculado As Long
    Public Property CotizacionDolar As Decimal
    ''' <summary>
    ''' Nullable, so an entry can hold no transfer or export date.
    ''' </summary>
    Public Property FechaTransferencia As Date?
    Public Property FechaExportacion As Date?
    Public Property Direccion As String
    Public Property IdLocalidad As Integer

End Class

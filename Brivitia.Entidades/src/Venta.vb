''' <summary>
''' A sales document (invoice) identified by branch, type, letter, point of sale and number.
''' </summary>
<Serializable()>
Public Class Venta
    Inherits Entidad

    Public Property TipoComprobante As TipoComprobante = New TipoComprobante
    Public Property LetraComprobante As String = ""
    Public Property CentroEmisor As Short
    Public Property NumeroComprobante As Long
    Public Property Fecha As Date
    Public Property Cliente As Cliente = New Cliente
    Public Property ImporteTotal As Decimal
    Public Property Anulado As Boolean
    Public Property CAE As String
    Public Property CAEVencimiento As Date?
    ' What the printed voucher shows: the tax authority's code of its type, the client's town and the balance kept with it.
    Public Property AFIPIdTipoComprobante As Integer
    Public Property Localidad As Localidad = New Localidad
    Public Property SaldoActualCtaCte As Decimal?

    ' The data that a sale posted by a process carries (client, taxes, lines, payment, and the boat and rack it is for).
    Public Property CategoriaFiscal As CategoriaFiscal
    Public Property IdCategoria As Integer
    Public Property Cuit As String
    Public Property Direccion As String
    Public Property IdLocalidad As Integer
    Public Property TipoDocCliente As String
    Public Property NroDocCliente As Long
    Public Property Impresora As Impresora
    Public Property Vendedor As Empleado
    Public Property Cobrador As Empleado
    Public Property FormaPago As VentaFormaPago
    Public Property Observacion As String
    Public Property VentasImpuestos As List(Of VentaImpuesto)
    Public Property ImpuestosVarios As DataTable
    Public Property ImporteBruto As Decimal
    Public Property DescuentoRecargo As Decimal
    Public Property DescuentoRecargoPorc As Decimal
    Public Property Subtotal As Decimal
    Public Property TotalImpuestos As Decimal
    Public Property Kilos As Decimal
    Public Property VentasProductos As List(Of VentaProducto)
    Public Property Bultos As Integer
    Public Property ValorDeclarado As Decimal
    Public Property Transportista As Object
    Public Property NumeroLote As Long
    Public Property VentasObservaciones As List(Of VentaObservacion)
    Public Property Cheques As List(Of Cheque)
    Public Property Tarjetas As Object
    Public Property ImportePesos As Decimal
    Public Property ImporteTickets As Decimal
    Public Property ChequesRechazados As List(Of Cheque)
    Public Property CantidadLotes As Integer
    Public Property VentasProductosLotes As Object
    Public Property Utilidad As Decimal
    Public Property CotizacionDolar As Decimal
    Public Property ComisionVendedor As Decimal
    Public Property MercDespachada As Boolean
    Public Property IdCaja As Integer
    Public Property ReemplazaComprobante As Boolean
    Public Property Palets As Integer
    Public Property CuentaCorriente As CuentaCorriente = New CuentaCorriente
    Public Property IdEmbarcacion As Long
    Public Property CodigoEmbarcacion As Long
    Public Property NombreEmbarcacion As String
    Public Property IdCategoriaEmbarcacion As Integer
    Public Property NombreCategoriaEmbarcacion As String
    Public Property IdCama As Integer
    Public Property CodigoCama As String
    Public Property IdNave As Short
    Public Property NombreNave As String
    Public Property IdCategoriaCama As Integer
    Public Property NombreCategoriaCama As String

    Public ReadOnly Property IdTipoComprobante As String
        Get
            Return TipoComprobante.IdTipoComprobante
        End Get
    End Property

    ''' <summary>The VAT of the voucher at the rate given (the sum of its tax rows at that rate).</summary>
    Public Function TotalIVA(ByVal alicuota As Decimal) As Decimal
        If VentasImpuestos Is Nothing Then Return 0
        Return VentasImpuestos.Where(Function(i) i.Alicuota = alicuota).Sum(Function(i) i.Importe)
    End Function

    Public Enum Columnas
        IdSucursal
        IdTipoComprobante
        LetraComprobante
        CentroEmisor
        NumeroComprobante
        Fecha
        IdCliente
        ImporteTotal
        Anulado
    End Enum
End Class

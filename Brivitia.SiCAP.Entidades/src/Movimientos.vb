' Defines two serializable data holders for voucher records. Movimiento carries the header:
' branch, movement and voucher type, letter, issuing point, number, date, supplier, discount,
' totals split into net, tax and gross buckets, perceptions, balance and cash id, plus a list of
' MovimientoConcepto lines. Each line repeats the voucher identification fields and can point back
' to a Movimiento. No property computes anything, so every amount is stored exactly as assigned,
' and whoever fills an instance must keep header totals and line amounts consistent. Most
' reference-type properties create an empty object on first read, so they never return Nothing.
Imports Brivitia.Entidades

''' <summary>
''' Serializable so instances can go through .NET serialization; every object reachable from the
''' fields, including related entities and the line list, must be serializable too or serialization
''' fails at run time.
''' </summary>
<Serializable()> _
Public Class Movimiento
    Inherits Entidad
    ''' <summary>
    ''' Backing fields start as Nothing, zero or False; the entity references below are filled
    ''' lazily by their getters, not here.
    ''' </summary>
    Private _sucursal As Sucursal
    Private _tipoMovimiento As TipoMovimiento
    Private _tipoComprobante As TipoComprobante
    Private _letra As String
    Private _centroEmisor As Short
    Private _numero As Long
    Private _fecha As Date
    Private _descuentoRecargo As Decimal
    Private _descuentoRecargoPorc As Decimal
    Private _importeTotal As Decimal
    Private _proveedor As Proveedor
    ''' <summary>
    ''' The setter stores the caller's list by reference, so later changes made through either
    ''' reference are seen by both.
    ''' </summary>
    Private _movimientosConceptos As List(Of MovimientoConcepto)
    Private _rubro As RubroCompra
    ''' <summary>
    ''' Unlike the other entity references, this one has no lazy creation, so FormaPago can return
    ''' Nothing.
    ''' </summary>
    Private _formaPago As VentaFormaPago
    Private _observacion As String
    Private _porcentajeIVA As Decimal
    Private _neto210 As Decimal
    Private _neto105 As Decimal
    Private _neto270 As Decimal
    Private _netoNoGravado As Decimal
    Private _iva210 As Decimal
    Private _iva105 As Decimal
    Private _iva270 As Decimal
    Private _bruto210 As Decimal
    Private _bruto105 As Decimal
    Private _bruto270 As Decimal
    Private _brutoNoGravado As Decimal
    Private _percepcionIVA As Decimal
    Private _percepcionIB As Decimal
    Private _percepcionGanancias As Decimal
    Private _percepcionVarias As Decimal
    Private _pasadoamovliq As Boolean
    Private _saldoMovimiento As Decimal
    Private _cuentaCorrienteProv As CuentaCorrienteProv
    Private _idCaja As Integer

    ''' <summary>
    ''' Creates an empty Sucursal on first read when none was set, so callers can use members of the
    ''' result without a null check. As a consequence a read on a fresh instance plants a default
    ''' object, and the property can't tell "not set" from "set". Assigning Nothing only clears it
    ''' until the next read.
    ''' </summary>
    Public Property Sucursal() As Sucursal
        Get
            If _sucursal Is Nothing Then
                _sucursal = New Sucursal
            End If
            Return _sucursal
        End Get
        Set(ByVal value As Sucursal)
            _sucursal = value
        End Set
    End Property

    ''' <summary>
    ''' Same lazy pattern as Sucursal: reading never returns Nothing.
    ''' </summary>
    Public Property TipoMovimiento() As TipoMovimiento
        Get
            If _tipoMovimiento Is Nothing Then
                _tipoMovimiento = New TipoMovimiento
            End If
            Return _tipoMovimiento
        End Get
        Set(ByVal value As TipoMovimiento)
            _tipoMovimiento = value
        End Set
    End Property

    ''' <summary>
    ''' Typed Short, so a wider value above 32767 raises an overflow error when converted on
    ''' assignment.
    ''' </summary>
    Public Property CentroEmisor() As Short
        Get
            Return _centroEmisor
        End Get
        Set(ByVal value As Short)
            _centroEmisor = value
        End Set
    End Property

    ''' <summary>
    ''' No length or content check; stays Nothing until assigned, unlike the lazily created
    ''' references.
    ''' </summary>
    Public Property Letra() As String
        Get
            Return _letra
        End Get
        Set(ByVal value As String)
            _letra = value
        End Set
    End Property
    ''' <summary>
    ''' Stored as given; nothing in this class applies it to the net or tax amounts.
    ''' </summary>
    Public Property PorcentajeIVA() As Decimal
        Get
            Return _porcentajeIVA
        End Get
        Set(ByVal value As Decimal)
            _porcentajeIVA = value
        End Set
    End Property
    Public Property Observacion() As String
        Get
            Return _observacion
        End Get
        Set(ByVal value As String)
            _observacion = value
        End Set
    End Property

    ''' <summary>
    ''' Lazily creates an empty RubroCompra on first read, as with Sucursal.
    ''' </summary>
    Public Property Rubro() As RubroCompra
        Get
            If _rubro Is Nothing Then
                _rubro = New RubroCompra
            End If
            Return _rubro
        End Get
        Set(ByVal value As RubroCompra)
            _rubro = value
        End Set
    End Property
    ''' <summary>
    ''' Plain property: returns Nothing until a value is assigned.
    ''' </summary>
    Public Property FormaPago() As VentaFormaPago
        Get
            Return _formaPago
        End Get
        Set(ByVal value As VentaFormaPago)
            _formaPago = value
        End Set
    End Property
    ''' <summary>
    ''' Lazily creates an empty Proveedor, so an unset supplier reads as a default object rather
    ''' than Nothing.
    ''' </summary>
    Public Property Proveedor() As Proveedor
        Get
            If _proveedor Is Nothing Then
                _proveedor = New Proveedor
            End If
            Return _proveedor
        End Get
        Set(ByVal value As Proveedor)
            _proveedor = value
        End Set
    End Property

    ''' <summary>
    ''' Lazily creates an empty TipoComprobante on first read.
    ''' </summary>
    Public Property TipoComprobante() As TipoComprobante
        Get
            If _tipoComprobante Is Nothing Then
                _tipoComprobante = New TipoComprobante
            End If
            Return _tipoComprobante
        End Get
        Set(ByVal value As TipoComprobante)
            _tipoComprobante = value
        End Set
    End Property

    ''' <summary>
    ''' The property name differs from its backing field _numero; both refer to the same value.
    ''' </summary>
    Public Property NumeroComprobante() As Long
        Get
            Return _numero
        End Get
        Set(ByVal value As Long)
            _numero = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to Date.MinValue until set, so an unset date is a valid Date, not Nothing.
    ''' </summary>
    Public Property Fecha() As Date
        Get
            Return _fecha
        End Get
        Set(ByVal value As Date)
            _fecha = value
        End Set
    End Property
    ''' <summary>
    ''' The amount and the percentage below are independent fields; setting one does not recalculate
    ''' the other.
    ''' </summary>
    Public Property DescuentoRecargo() As Decimal
        Get
            Return _descuentoRecargo
        End Get
        Set(ByVal value As Decimal)
            _descuentoRecargo = value
        End Set
    End Property
    Public Property DescuentoRecargoPorc() As Decimal
        Get
            Return _descuentoRecargoPorc
        End Get
        Set(ByVal value As Decimal)
            _descuentoRecargoPorc = value
        End Set
    End Property
    ''' <summary>
    ''' Not derived from MovimientosConceptos or the bucket amounts; it holds whatever value was
    ''' assigned.
    ''' </summary>
    Public Property ImporteTotal() As Decimal
        Get
            Return _importeTotal
        End Get
        Set(ByVal value As Decimal)
            _importeTotal = value
        End Set
    End Property
    ''' <summary>
    ''' Lazily creates an empty list, so callers can Add without a null check. Adding a line does
    ''' not set that line's Movimiento back to this instance; callers must do that if they need the
    ''' back link.
    ''' </summary>
    Public Property MovimientosConceptos() As List(Of MovimientoConcepto)
        Get
            If _movimientosConceptos Is Nothing Then
                _movimientosConceptos = New List(Of MovimientoConcepto)
            End If
            Return _movimientosConceptos
        End Get
        Set(ByVal value As List(Of MovimientoConcepto))
            _movimientosConceptos = value
        End Set
    End Property

    ''' <summary>
    ''' The Neto, IVA and Bruto families are plain stored amounts. No code here checks that a Bruto
    ''' value equals its Neto plus IVA, so the code that loads or computes them must keep them in
    ''' agreement.
    ''' </summary>
    Public Property Neto210() As Decimal
        Get
            Return _neto210
        End Get
        Set(ByVal value As Decimal)
            _neto210 = value
        End Set
    End Property

    Public Property Neto105() As Decimal
        Get
            Return _neto105
        End Get
        Set(ByVal value As Decimal)
            _neto105 = value
        End Set
    End Property

    Public Property Neto270() As Decimal
        Get
            Return _neto270
        End Get
        Set(ByVal value As Decimal)
            _neto270 = value
        End Set
    End Property

    Public Property NetoNoGravado() As Decimal
        Get
            Return _netoNoGravado
        End Get
        Set(ByVal value As Decimal)
            _netoNoGravado = value
        End Set
    End Property

    ''' <summary>
    ''' Tax amount for the same bucket as Neto210; not computed from it or from PorcentajeIVA.
    ''' </summary>
    Public Property IVA210() As Decimal
        Get
            Return _iva210
        End Get
        Set(ByVal value As Decimal)
            _iva210 = value
        End Set
    End Property

    Public Property IVA105() As Decimal
        Get
            Return _iva105
        End Get
        Set(ByVal value As Decimal)
            _iva105 = value
        End Set
    End Property

    Public Property IVA270() As Decimal
        Get
            Return _iva270
        End Get
        Set(ByVal value As Decimal)
            _iva270 = value
        End Set
    End Property

    ''' <summary>
    ''' Gross amount for the bucket; stored independently of Neto210 and IVA210.
    ''' </summary>
    Public Property Bruto210() As Decimal
        Get
            Return _bruto210
        End Get
        Set(ByVal value As Decimal)
            _bruto210 = value
        End Set
    End Property

    Public Property Bruto105() As Decimal
        Get
            Return _bruto105
        End Get
        Set(ByVal value As Decimal)
            _bruto105 = value
        End Set
    End Property

    Public Property Bruto270() As Decimal
        Get
            Return _bruto270
        End Get
        Set(ByVal value As Decimal)
            _bruto270 = value
        End Set
    End Property

    ''' <summary>
    ''' The non-taxed bucket has net and gross values but no tax field.
    ''' </summary>
    Public Property BrutoNoGravado() As Decimal
        Get
            Return _brutoNoGravado
        End Get
        Set(ByVal value As Decimal)
            _brutoNoGravado = value
        End Set
    End Property

    ''' <summary>
    ''' The four perception amounts are separate stored values and are not added into ImporteTotal
    ''' here.
    ''' </summary>
    Public Property PercepcionIVA() As Decimal
        Get
            Return _percepcionIVA
        End Get
        Set(ByVal value As Decimal)
            _percepcionIVA = value
        End Set
    End Property

    Public Property PercepcionIB() As Decimal
        Get
            Return _percepcionIB
        End Get
        Set(ByVal value As Decimal)
            _percepcionIB = value
        End Set
    End Property

    Public Property PercepcionGanancias() As Decimal
        Get
            Return _percepcionGanancias
        End Get
        Set(ByVal value As Decimal)
            _percepcionGanancias = value
        End Set
    End Property

    Public Property PercepcionVarias() As Decimal
        Get
            Return _percepcionVarias
        End Get
        Set(ByVal value As Decimal)
            _percepcionVarias = value
        End Set
    End Property


    ''' <summary>
    ''' Flag that defaults to False; nothing in this class changes it.
    ''' </summary>
    Public Property PasadoAMovLiq() As Boolean
        Get
            Return _pasadoamovliq
        End Get
        Set(ByVal value As Boolean)
            _pasadoamovliq = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of ImporteTotal; no logic here reduces it when lines apply amounts.
    ''' </summary>
    Public Property SaldoMovimiento() As Decimal
        Get
            Return _saldoMovimiento
        End Get
        Set(ByVal value As Decimal)
            _saldoMovimiento = value
        End Set
    End Property

    ''' <summary>
    ''' Lazily creates an empty CuentaCorrienteProv on first read.
    ''' </summary>
    Public Property CuentaCorrienteProv() As CuentaCorrienteProv
        Get
            If _cuentaCorrienteProv Is Nothing Then
                _cuentaCorrienteProv = New CuentaCorrienteProv
            End If
            Return _cuentaCorrienteProv
        End Get
        Set(ByVal value As CuentaCorrienteProv)
            _cuentaCorrienteProv = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as a plain integer id rather than an object reference, so it defaults to 0 and has no
    ''' lazy creation.
    ''' </summary>
    Public Property IdCaja() As Integer
        Get
            Return _idCaja
        End Get
        Set(ByVal value As Integer)
            _idCaja = value
        End Set
    End Property

End Class

''' <summary>
''' Serializable line item of a Movimiento, holding quantity, prices, discounts, tax and applied and
''' remaining amounts.
''' </summary>
<Serializable()> _
Public Class MovimientoConcepto
    Inherits Entidad
    Private _idConcepto As Integer
    Private _nombreConcepto As String
    ''' <summary>
    ''' These voucher identification fields duplicate the header's; nothing copies them from
    ''' Movimiento, so they must be set separately on each line.
    ''' </summary>
    Private _centroEmisor As Short
    Private _tipoComprobante As TipoComprobante
    Private _letra As String
    Private _numeroComprobante As Long
    Private _proveedor As Proveedor
    Private _orden As Long
    Private _cantidad As Decimal
    Private _precio As Decimal
    Private _descRecGeneral As Decimal
    Private _descRecGeneralProducto As Decimal
    Private _descuentoRecargo As Decimal
    Private _descuentoRecargoProducto As Decimal
    Private _descuentoRecargoPorc As Decimal
    Private _iva As Decimal
    Private _importeTotal As Decimal
    ''' <summary>
    ''' When this is set to the Movimiento whose list holds this line, the object graph contains a
    ''' cycle.
    ''' </summary>
    Private _movimiento As Movimiento
    Private _precioNeto As Decimal
    Private _importeTotalNeto As Decimal
    Private _porcentajeIVA As Decimal
    Private _pasajeMovimiento As Boolean
    Private _montoAplicado As Decimal
    Private _montoSaldo As Decimal
    Private _proporcionalImp As Decimal

    ''' <summary>
    ''' Creates a fresh, empty Movimiento when none was set, not the one whose list contains this
    ''' line. Reading it on an unlinked line therefore returns an unrelated object, and assigning a
    ''' value later replaces that object.
    ''' </summary>
    Public Property Movimiento() As Movimiento
        Get
            If _movimiento Is Nothing Then
                _movimiento = New Movimiento
            End If
            Return _movimiento
        End Get
        Set(ByVal value As Movimiento)
            _movimiento = value
        End Set
    End Property

    Public Property IdConcepto() As Integer
        Get
            Return _idConcepto
        End Get
        Set(ByVal value As Integer)
            _idConcepto = value
        End Set
    End Property
    Public Property NombreConcepto() As String
        Get
            Return _nombreConcepto
        End Get
        Set(ByVal value As String)
            _nombreConcepto = value
        End Set
    End Property
    Public Property CentroEmisor() As Short
        Get
            Return _centroEmisor
        End Get
        Set(ByVal value As Short)
            _centroEmisor = value
        End Set
    End Property
    ''' <summary>
    ''' Lazily creates an empty Proveedor, independent of the header's supplier.
    ''' </summary>
    Public Property Proveedor() As Proveedor
        Get
            If _proveedor Is Nothing Then
                _proveedor = New Proveedor
            End If
            Return _proveedor
        End Get
        Set(ByVal value As Proveedor)
            _proveedor = value
        End Set
    End Property
    ''' <summary>
    ''' Lazily creates an empty TipoComprobante, independent of the header's.
    ''' </summary>
    Public Property TipoComprobante() As TipoComprobante
        Get
            If _tipoComprobante Is Nothing Then
                _tipoComprobante = New TipoComprobante
            End If
            Return _tipoComprobante
        End Get
        Set(ByVal value As TipoComprobante)
            _tipoComprobante = value
        End Set
    End Property


    Public Property Letra() As String
        Get
            Return _letra
        End Get
        Set(ByVal value As String)
            _letra = value
        End Set
    End Property
    Public Property NumeroComprobante() As Long
        Get
            Return _numeroComprobante
        End Get
        Set(ByVal value As Long)
            _numeroComprobante = value
        End Set
    End Property
    ''' <summary>
    ''' Stored as given; nothing here checks that values are unique or consecutive within a
    ''' Movimiento.
    ''' </summary>
    Public Property Orden() As Long
        Get
            Return _orden
        End Get
        Set(ByVal value As Long)
            _orden = value
        End Set
    End Property

    ''' <summary>
    ''' Cantidad and Precio are not multiplied here; ImporteTotal is stored separately.
    ''' </summary>
    Public Property Cantidad() As Decimal
        Get
            Return _cantidad
        End Get
        Set(ByVal value As Decimal)
            _cantidad = value
        End Set
    End Property
    Public Property Precio() As Decimal
        Get
            Return _precio
        End Get
        Set(ByVal value As Decimal)
            _precio = value
        End Set
    End Property
    ''' <summary>
    ''' The four discount and surcharge amounts and the percentage are all independent stored values
    ''' with no formula linking them.
    ''' </summary>
    Public Property DescRecGeneral() As Decimal
        Get
            Return _descRecGeneral
        End Get
        Set(ByVal value As Decimal)
            _descRecGeneral = value
        End Set
    End Property
    Public Property DescRecGeneralProducto() As Decimal
        Get
            Return _descRecGeneralProducto
        End Get
        Set(ByVal value As Decimal)
            _descRecGeneralProducto = value
        End Set
    End Property
    Public Property DescuentoRecargo() As Decimal
        Get
            Return _descuentoRecargo
        End Get
        Set(ByVal value As Decimal)
            _descuentoRecargo = value
        End Set
    End Property
    Public Property DescuentoRecargoProducto() As Decimal
        Get
            Return _descuentoRecargoProducto
        End Get
        Set(ByVal value As Decimal)
            _descuentoRecargoProducto = value
        End Set
    End Property
    Public Property DescuentoRecargoPorc() As Decimal
        Get
            Return _descuentoRecargoPorc
        End Get
        Set(ByVal value As Decimal)
            _descuentoRecargoPorc = value
        End Set
    End Property
    Public Property ImporteTotal() As Decimal
        Get
            Return _importeTotal
        End Get
        Set(ByVal value As Decimal)
            _importeTotal = value
        End Set
    End Property
    ''' <summary>
    ''' The tax amount is stored on its own and is not derived from PorcentajeIVA.
    ''' </summary>
    Public Property Iva() As Decimal
        Get
            Return _iva
        End Get
        Set(ByVal value As Decimal)
            _iva = value
        End Set
    End Property
    Public Property PorcentajeIVA() As Decimal
        Get
            Return _porcentajeIVA
        End Get
        Set(ByVal value As Decimal)
            _porcentajeIVA = value
        End Set
    End Property
    ''' <summary>
    ''' Net price and net total are stored separately from Precio and ImporteTotal; nothing
    ''' recalculates them.
    ''' </summary>
    Public Property PrecioNeto() As Decimal
        Get
            Return _precioNeto
        End Get
        Set(ByVal value As Decimal)
            _precioNeto = value
        End Set
    End Property

    Public Property ImporteTotalNeto() As Decimal
        Get
            Return _importeTotalNeto
        End Get
        Set(ByVal value As Decimal)
            _importeTotalNeto = value
        End Set
    End Property

    ''' <summary>
    ''' The property name is plural while the backing field is singular; both refer to the same
    ''' flag.
    ''' </summary>
    Public Property PasajeMovimientos() As Boolean
        Get
            Return _pasajeMovimiento
        End Get
        Set(ByVal value As Boolean)
            _pasajeMovimiento = value
        End Set
    End Property

    ''' <summary>
    ''' MontoAplicado and MontoSaldo are independent; no code here keeps their sum equal to
    ''' ImporteTotal.
    ''' </summary>
    Public Property MontoAplicado() As Decimal
        Get
            Return _montoAplicado
        End Get
        Set(ByVal value As Decimal)
            _montoAplicado = value
        End Set
    End Property

    Public Property MontoSaldo() As Decimal
        Get
            Return _montoSaldo
        End Get
        Set(ByVal value As Decimal)
            _montoSaldo = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given; nothing in this class computes it.
    ''' </summary>
    Public Property ProporcionalImp() As Decimal
        Get
            Return _proporcionalImp
        End Get
        Set(ByVal value As Decimal)
            _proporcionalImp = value
        End Set
    End Property

End Class

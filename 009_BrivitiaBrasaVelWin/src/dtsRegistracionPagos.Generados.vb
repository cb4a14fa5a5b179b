''' <summary>
''' Generated pieces of dtsRegistracionPagos that its files lack (tables' columns, constructors and events, row
''' classes, row event delegates and argument classes), in the shape of the pieces that are there.
''' </summary>
Partial Public Class dtsRegistracionPagos

    Partial Public Class ChequesRow
        Inherits Global.System.Data.DataRow

        Private tableCheques As ChequesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCheques = CType(Me.Table, ChequesDataTable)
        End Sub

        Public Property IdSucursal() As Integer
            Get
                Return CType(Me(Me.tableCheques.IdSucursalColumn), Integer)
            End Get
            Set
                Me(Me.tableCheques.IdSucursalColumn) = value
            End Set
        End Property

        Public Property IdTipoComprobante() As String
            Get
                Return CType(Me(Me.tableCheques.IdTipoComprobanteColumn), String)
            End Get
            Set
                Me(Me.tableCheques.IdTipoComprobanteColumn) = value
            End Set
        End Property

        Public Property Letra() As String
            Get
                Return CType(Me(Me.tableCheques.LetraColumn), String)
            End Get
            Set
                Me(Me.tableCheques.LetraColumn) = value
            End Set
        End Property

        Public Property CentroEmisor() As Integer
            Get
                Return CType(Me(Me.tableCheques.CentroEmisorColumn), Integer)
            End Get
            Set
                Me(Me.tableCheques.CentroEmisorColumn) = value
            End Set
        End Property

        Public Property NumeroComprobante() As Long
            Get
                Return CType(Me(Me.tableCheques.NumeroComprobanteColumn), Long)
            End Get
            Set
                Me(Me.tableCheques.NumeroComprobanteColumn) = value
            End Set
        End Property

        Public Property NumeroCheque() As Integer
            Get
                Return CType(Me(Me.tableCheques.NumeroChequeColumn), Integer)
            End Get
            Set
                Me(Me.tableCheques.NumeroChequeColumn) = value
            End Set
        End Property

        Public Property IdBanco() As Integer
            Get
                Return CType(Me(Me.tableCheques.IdBancoColumn), Integer)
            End Get
            Set
                Me(Me.tableCheques.IdBancoColumn) = value
            End Set
        End Property

        Public Property IdBancoSucursal() As Integer
            Get
                Return CType(Me(Me.tableCheques.IdBancoSucursalColumn), Integer)
            End Get
            Set
                Me(Me.tableCheques.IdBancoSucursalColumn) = value
            End Set
        End Property

        Public Property IdLocalidad() As Integer
            Get
                Return CType(Me(Me.tableCheques.IdLocalidadColumn), Integer)
            End Get
            Set
                Me(Me.tableCheques.IdLocalidadColumn) = value
            End Set
        End Property

        Public Property FechaEmision() As Date
            Get
                Return CType(Me(Me.tableCheques.FechaEmisionColumn), Date)
            End Get
            Set
                Me(Me.tableCheques.FechaEmisionColumn) = value
            End Set
        End Property

        Public Property FechaCobro() As Date
            Get
                Return CType(Me(Me.tableCheques.FechaCobroColumn), Date)
            End Get
            Set
                Me(Me.tableCheques.FechaCobroColumn) = value
            End Set
        End Property

        Public Property Titular() As String
            Get
                Return CType(Me(Me.tableCheques.TitularColumn), String)
            End Get
            Set
                Me(Me.tableCheques.TitularColumn) = value
            End Set
        End Property

        Public Property Importe() As Decimal
            Get
                Return CType(Me(Me.tableCheques.ImporteColumn), Decimal)
            End Get
            Set
                Me(Me.tableCheques.ImporteColumn) = value
            End Set
        End Property

        Public Property CodigoCliente() As Long
            Get
                Return CType(Me(Me.tableCheques.CodigoClienteColumn), Long)
            End Get
            Set
                Me(Me.tableCheques.CodigoClienteColumn) = value
            End Set
        End Property

        Public Property Usuario() As String
            Get
                Return CType(Me(Me.tableCheques.UsuarioColumn), String)
            End Get
            Set
                Me(Me.tableCheques.UsuarioColumn) = value
            End Set
        End Property

        Public Property IdEstadoCheque() As String
            Get
                Return CType(Me(Me.tableCheques.IdEstadoChequeColumn), String)
            End Get
            Set
                Me(Me.tableCheques.IdEstadoChequeColumn) = value
            End Set
        End Property

        Public Property NombreBanco() As String
            Get
                Return CType(Me(Me.tableCheques.NombreBancoColumn), String)
            End Get
            Set
                Me(Me.tableCheques.NombreBancoColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class PedidosDataTable
        Private columnIdSucursal As Global.System.Data.DataColumn
        Private columnIdTipoComprobante As Global.System.Data.DataColumn
        Private columnLetra As Global.System.Data.DataColumn
        Private columnCentroEmisor As Global.System.Data.DataColumn
        Private columnNumeroComprobante As Global.System.Data.DataColumn
        Private columnIdCliente As Global.System.Data.DataColumn
        Private columnCodigoCliente As Global.System.Data.DataColumn
        Private columnTipoDocCliente As Global.System.Data.DataColumn
        Private columnNroDocCliente As Global.System.Data.DataColumn
        Private columnNombreCliente As Global.System.Data.DataColumn
        Private columnDireccion As Global.System.Data.DataColumn
        Private columnNombreTransportista As Global.System.Data.DataColumn
        Private columnIdTransportista As Global.System.Data.DataColumn
        Private columnNombreEmpleado As Global.System.Data.DataColumn
        Private columnTipoDocVendedor As Global.System.Data.DataColumn
        Private columnNroDocVendedor As Global.System.Data.DataColumn
        Private columnFecha As Global.System.Data.DataColumn
        Private columnFechaEnvio As Global.System.Data.DataColumn
        Private columnImporteTotal As Global.System.Data.DataColumn
        Private columnIdCategoriaFiscal As Global.System.Data.DataColumn
        Private columnNumeroReparto As Global.System.Data.DataColumn
        Private columnFechaAlta As Global.System.Data.DataColumn
        Private columnFormaDePago As Global.System.Data.DataColumn
        Private columnIdFormasPago As Global.System.Data.DataColumn
        Private columnGrabaLibro As Global.System.Data.DataColumn
        Private columnFormaPago As Global.System.Data.DataColumn
        Private columnEfectivo As Global.System.Data.DataColumn
        Private columnCuentaCorriente As Global.System.Data.DataColumn
        Private columnTotalCheques As Global.System.Data.DataColumn
        Private columnTotalNC As Global.System.Data.DataColumn
        Private columnTotalReenvio As Global.System.Data.DataColumn
        Private columnFechaEnvioNueva As Global.System.Data.DataColumn
        Private columnIdTransportistaNuevo As Global.System.Data.DataColumn
        Private columnNombreTransportistaNuevo As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Pedidos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            Me.CaseSensitive = table.CaseSensitive
            Me.Locale = table.Locale
            Me.Namespace = table.Namespace
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property IdSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdSucursal
            End Get
        End Property

        Public ReadOnly Property IdTipoComprobanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdTipoComprobante
            End Get
        End Property

        Public ReadOnly Property LetraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLetra
            End Get
        End Property

        Public ReadOnly Property CentroEmisorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCentroEmisor
            End Get
        End Property

        Public ReadOnly Property NumeroComprobanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroComprobante
            End Get
        End Property

        Public ReadOnly Property IdClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdCliente
            End Get
        End Property

        Public ReadOnly Property CodigoClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodigoCliente
            End Get
        End Property

        Public ReadOnly Property TipoDocClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDocCliente
            End Get
        End Property

        Public ReadOnly Property NroDocClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNroDocCliente
            End Get
        End Property

        Public ReadOnly Property NombreClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreCliente
            End Get
        End Property

        Public ReadOnly Property DireccionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDireccion
            End Get
        End Property

        Public ReadOnly Property NombreTransportistaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreTransportista
            End Get
        End Property

        Public ReadOnly Property IdTransportistaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdTransportista
            End Get
        End Property

        Public ReadOnly Property NombreEmpleadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreEmpleado
            End Get
        End Property

        Public ReadOnly Property TipoDocVendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDocVendedor
            End Get
        End Property

        Public ReadOnly Property NroDocVendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNroDocVendedor
            End Get
        End Property

        Public ReadOnly Property FechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFecha
            End Get
        End Property

        Public ReadOnly Property FechaEnvioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaEnvio
            End Get
        End Property

        Public ReadOnly Property ImporteTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporteTotal
            End Get
        End Property

        Public ReadOnly Property IdCategoriaFiscalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdCategoriaFiscal
            End Get
        End Property

        Public ReadOnly Property NumeroRepartoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroReparto
            End Get
        End Property

        Public ReadOnly Property FechaAltaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaAlta
            End Get
        End Property

        Public ReadOnly Property FormaDePagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormaDePago
            End Get
        End Property

        Public ReadOnly Property IdFormasPagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdFormasPago
            End Get
        End Property

        Public ReadOnly Property GrabaLibroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrabaLibro
            End Get
        End Property

        Public ReadOnly Property FormaPagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormaPago
            End Get
        End Property

        Public ReadOnly Property EfectivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEfectivo
            End Get
        End Property

        Public ReadOnly Property CuentaCorrienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCuentaCorriente
            End Get
        End Property

        Public ReadOnly Property TotalChequesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalCheques
            End Get
        End Property

        Public ReadOnly Property TotalNCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalNC
            End Get
        End Property

        Public ReadOnly Property TotalReenvioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalReenvio
            End Get
        End Property

        Public ReadOnly Property FechaEnvioNuevaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaEnvioNueva
            End Get
        End Property

        Public ReadOnly Property IdTransportistaNuevoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdTransportistaNuevo
            End Get
        End Property
    End Class

    Partial Public Class PedidosRow

        Public Function IsFormaPagoNull() As Boolean
            Return Me.IsNull(Me.tablePedidos.FormaPagoColumn)
        End Function

        Public Function IsNombreTransportistaNuevoNull() As Boolean
            Return Me.IsNull(Me.tablePedidos.NombreTransportistaNuevoColumn)
        End Function
    End Class

    Partial Public Class ProductosRow
        Inherits Global.System.Data.DataRow

        Private tableProductos As ProductosDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProductos = CType(Me.Table, ProductosDataTable)
        End Sub

        Public Property IdSucursal() As Integer
            Get
                Return CType(Me(Me.tableProductos.IdSucursalColumn), Integer)
            End Get
            Set
                Me(Me.tableProductos.IdSucursalColumn) = value
            End Set
        End Property

        Public Property IdTipoComprobante() As String
            Get
                Return CType(Me(Me.tableProductos.IdTipoComprobanteColumn), String)
            End Get
            Set
                Me(Me.tableProductos.IdTipoComprobanteColumn) = value
            End Set
        End Property

        Public Property Letra() As String
            Get
                Return CType(Me(Me.tableProductos.LetraColumn), String)
            End Get
            Set
                Me(Me.tableProductos.LetraColumn) = value
            End Set
        End Property

        Public Property CentroEmisor() As Integer
            Get
                Return CType(Me(Me.tableProductos.CentroEmisorColumn), Integer)
            End Get
            Set
                Me(Me.tableProductos.CentroEmisorColumn) = value
            End Set
        End Property

        Public Property NumeroComprobante() As Long
            Get
                Return CType(Me(Me.tableProductos.NumeroComprobanteColumn), Long)
            End Get
            Set
                Me(Me.tableProductos.NumeroComprobanteColumn) = value
            End Set
        End Property

        Public Property IdProducto() As String
            Get
                Return CType(Me(Me.tableProductos.IdProductoColumn), String)
            End Get
            Set
                Me(Me.tableProductos.IdProductoColumn) = value
            End Set
        End Property

        Public Property Orden() As Integer
            Get
                Return CType(Me(Me.tableProductos.OrdenColumn), Integer)
            End Get
            Set
                Me(Me.tableProductos.OrdenColumn) = value
            End Set
        End Property

        Public Property NombreProducto() As String
            Get
                Return CType(Me(Me.tableProductos.NombreProductoColumn), String)
            End Get
            Set
                Me(Me.tableProductos.NombreProductoColumn) = value
            End Set
        End Property

        Public Property Cantidad() As Decimal
            Get
                Return CType(Me(Me.tableProductos.CantidadColumn), Decimal)
            End Get
            Set
                Me(Me.tableProductos.CantidadColumn) = value
            End Set
        End Property

        Public Property Precio() As Decimal
            Get
                Return CType(Me(Me.tableProductos.PrecioColumn), Decimal)
            End Get
            Set
                Me(Me.tableProductos.PrecioColumn) = value
            End Set
        End Property

        Public Property ImporteTotal() As Decimal
            Get
                Return CType(Me(Me.tableProductos.ImporteTotalColumn), Decimal)
            End Get
            Set
                Me(Me.tableProductos.ImporteTotalColumn) = value
            End Set
        End Property

        Public Property Devuelve() As Decimal
            Get
                Return CType(Me(Me.tableProductos.DevuelveColumn), Decimal)
            End Get
            Set
                Me(Me.tableProductos.DevuelveColumn) = value
            End Set
        End Property

        Public Property IdMotivo() As Integer
            Get
                Return CType(Me(Me.tableProductos.IdMotivoColumn), Integer)
            End Get
            Set
                Me(Me.tableProductos.IdMotivoColumn) = value
            End Set
        End Property

        Public Property Motivo() As String
            Get
                Return CType(Me(Me.tableProductos.MotivoColumn), String)
            End Get
            Set
                Me(Me.tableProductos.MotivoColumn) = value
            End Set
        End Property

        Public Property ImporteDevuelve() As Decimal
            Get
                Return CType(Me(Me.tableProductos.ImporteDevuelveColumn), Decimal)
            End Get
            Set
                Me(Me.tableProductos.ImporteDevuelveColumn) = value
            End Set
        End Property

        Public Property AlicuotaIVA() As Decimal
            Get
                Return CType(Me(Me.tableProductos.AlicuotaIVAColumn), Decimal)
            End Get
            Set
                Me(Me.tableProductos.AlicuotaIVAColumn) = value
            End Set
        End Property

        Public Property IdListaPrecios() As Integer
            Get
                Return CType(Me(Me.tableProductos.IdListaPreciosColumn), Integer)
            End Get
            Set
                Me(Me.tableProductos.IdListaPreciosColumn) = value
            End Set
        End Property

        Public Property PorcImpuestoInterno() As Decimal
            Get
                Return CType(Me(Me.tableProductos.PorcImpuestoInternoColumn), Decimal)
            End Get
            Set
                Me(Me.tableProductos.PorcImpuestoInternoColumn) = value
            End Set
        End Property

        Public Property OrigenPorcImpInt() As String
            Get
                Return CType(Me(Me.tableProductos.OrigenPorcImpIntColumn), String)
            End Get
            Set
                Me(Me.tableProductos.OrigenPorcImpIntColumn) = value
            End Set
        End Property

        Public Property TipoOperacion() As String
            Get
                Return CType(Me(Me.tableProductos.TipoOperacionColumn), String)
            End Get
            Set
                Me(Me.tableProductos.TipoOperacionColumn) = value
            End Set
        End Property

        Public Property Nota() As String
            Get
                Return CType(Me(Me.tableProductos.NotaColumn), String)
            End Get
            Set
                Me(Me.tableProductos.NotaColumn) = value
            End Set
        End Property
    End Class

    Public Delegate Sub ChequesRowChangeEventHandler(ByVal sender As Object, ByVal e As ChequesRowChangeEvent)

    Public Delegate Sub PedidosRowChangeEventHandler(ByVal sender As Object, ByVal e As PedidosRowChangeEvent)

    Public Delegate Sub ProductosRowChangeEventHandler(ByVal sender As Object, ByVal e As ProductosRowChangeEvent)

    Public Class ChequesRowChangeEvent
        Inherits TypedRowChangeEvent(Of ChequesRow)
        Public Sub New(ByVal row As ChequesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class PedidosRowChangeEvent
        Inherits TypedRowChangeEvent(Of PedidosRow)
        Public Sub New(ByVal row As PedidosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class ProductosRowChangeEvent
        Inherits TypedRowChangeEvent(Of ProductosRow)
        Public Sub New(ByVal row As ProductosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Private tableCheques As ChequesDataTable

    Private tablePedidos As PedidosDataTable

    Private tableProductos As ProductosDataTable

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "dtsRegistracionPagos"
        Me.EnforceConstraints = True
        Me.tableCheques = New ChequesDataTable()
        MyBase.Tables.Add(Me.tableCheques)
        Me.tablePedidos = New PedidosDataTable()
        MyBase.Tables.Add(Me.tablePedidos)
        Me.tableProductos = New ProductosDataTable()
        MyBase.Tables.Add(Me.tableProductos)
    End Sub

    Friend Overloads Sub InitVars()
        Me.tableCheques = CType(MyBase.Tables("Cheques"), ChequesDataTable)
        If (Not (Me.tableCheques) Is Nothing) Then Me.tableCheques.InitVars()
        Me.tablePedidos = CType(MyBase.Tables("Pedidos"), PedidosDataTable)
        If (Not (Me.tablePedidos) Is Nothing) Then Me.tablePedidos.InitVars()
        Me.tableProductos = CType(MyBase.Tables("Productos"), ProductosDataTable)
        If (Not (Me.tableProductos) Is Nothing) Then Me.tableProductos.InitVars()
    End Sub

    Public ReadOnly Property Cheques() As ChequesDataTable
        Get
            Return Me.tableCheques
        End Get
    End Property

    Public ReadOnly Property Pedidos() As PedidosDataTable
        Get
            Return Me.tablePedidos
        End Get
    End Property

    Public ReadOnly Property Productos() As ProductosDataTable
        Get
            Return Me.tableProductos
        End Get
    End Property

End Class

''' <summary>
''' Generated pieces of dtsRegistracionPagos that its files lack (tables' columns, constructors and events, row
''' classes, row event delegates and argument classes), in the shape of the pieces that are there.
''' </summary>
Partial Public Class dtsRegistracionPagos

    Partial Public Class ChequesRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Rows are not built by callers: the owning DataTable supplies the DataRowBuilder when it
        ''' makes a row, which is why this constructor is Friend and only hands the builder on to
        ''' DataRow.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class PedidosDataTable
        ''' <summary>
        ''' Each column field stays Nothing until something assigns it. The matching ...Column
        ''' property below returns the field unchanged, so reading a property before that gives
        ''' Nothing, not an error.
        ''' </summary>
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

        ''' <summary>
        ''' BeginInit and EndInit wrap InitClass so the DataTable defers its initialization work
        ''' until every column is in place. TableName is set first because the dataset's InitVars
        ''' finds this table by the name "Pedidos".
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "Pedidos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Copies only table-level settings (name, case rule, locale, namespace, prefix, capacity)
        ''' from the given table. It does not call InitClass, and it copies no columns or rows, so
        ''' the column fields keep whatever they already hold.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            Me.CaseSensitive = table.CaseSensitive
            Me.Locale = table.Locale
            Me.Namespace = table.Namespace
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Like every ...Column property of this table, this returns the stored field directly,
        ''' with no lookup by name. Callers get the DataColumn object itself to pass to row indexers
        ''' or to IsNull.
        ''' </summary>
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

        ''' <summary>
        ''' IsNull is true when the cell holds DBNull. For example, a row loaded with no FormaPago
        ''' value returns True here, so callers can test this before reading the value.
        ''' </summary>
        Public Function IsFormaPagoNull() As Boolean
            Return Me.IsNull(Me.tablePedidos.FormaPagoColumn)
        End Function

        ''' <summary>
        ''' Same test as IsFormaPagoNull, against the new-transport-name column.
        ''' </summary>
        Public Function IsNombreTransportistaNuevoNull() As Boolean
            Return Me.IsNull(Me.tablePedidos.NombreTransportistaNuevoColumn)
        End Function
    End Class

    Partial Public Class ProductosRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' As with ChequesRow, only the table's row-building path calls this, passing its builder
        ''' through to DataRow.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    ''' <summary>
    ''' Handlers get the sender and a ChequesRowChangeEvent, so they read the row already typed as
    ''' ChequesRow.
    ''' </summary>
    Public Delegate Sub ChequesRowChangeEventHandler(ByVal sender As Object, ByVal e As ChequesRowChangeEvent)

    ''' <summary>
    ''' Same shape as the Cheques delegate, carrying a PedidosRowChangeEvent.
    ''' </summary>
    Public Delegate Sub PedidosRowChangeEventHandler(ByVal sender As Object, ByVal e As PedidosRowChangeEvent)

    ''' <summary>
    ''' Same shape as the Cheques delegate, carrying a ProductosRowChangeEvent.
    ''' </summary>
    Public Delegate Sub ProductosRowChangeEventHandler(ByVal sender As Object, ByVal e As ProductosRowChangeEvent)

    ''' <summary>
    ''' Adds nothing to TypedRowChangeEvent but the fixed row type. The base stores the row and
    ''' action, and its Row property returns ChequesRow with no cast.
    ''' </summary>
    Public Class ChequesRowChangeEvent
        Inherits TypedRowChangeEvent(Of ChequesRow)
        Public Sub New(ByVal row As ChequesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' Pedidos counterpart of ChequesRowChangeEvent. Row comes back as PedidosRow.
    ''' </summary>
    Public Class PedidosRowChangeEvent
        Inherits TypedRowChangeEvent(Of PedidosRow)
        Public Sub New(ByVal row As PedidosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' Productos counterpart of ChequesRowChangeEvent. Row comes back as ProductosRow.
    ''' </summary>
    Public Class ProductosRowChangeEvent
        Inherits TypedRowChangeEvent(Of ProductosRow)
        Public Sub New(ByVal row As ProductosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' Set in two places: InitClass creates a new table, and InitVars re-reads it from Tables by
    ''' name. If no table has that name, InitVars leaves this field Nothing.
    ''' </summary>
    Private tableCheques As ChequesDataTable

    Private tablePedidos As PedidosDataTable

    Private tableProductos As ProductosDataTable

    ''' <summary>
    ''' BeginInit and EndInit bracket InitClass so the DataSet defers its initialization work until
    ''' all three tables are added.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    ''' <summary>
    ''' EnforceConstraints is on from the start, so constraint checks apply as soon as rows are
    ''' added. The add order fixes the Tables index: Cheques is 0, Pedidos is 1 and Productos is 2.
    ''' </summary>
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

    ''' <summary>
    ''' Rebinds the three fields to whatever tables the collection now holds, looked up by name. A
    ''' missing name gives Nothing from the indexer, and that table's InitVars is skipped. A table
    ''' with the right name but a plain DataTable type throws InvalidCastException at the CType.
    ''' </summary>
    Friend Overloads Sub InitVars()
        Me.tableCheques = CType(MyBase.Tables("Cheques"), ChequesDataTable)
        ' Is binds tighter than Not, so this reads "if the field is not Nothing". Each table's own
        ' InitVars runs only when that table was found.
        If (Not (Me.tableCheques) Is Nothing) Then Me.tableCheques.InitVars()
        Me.tablePedidos = CType(MyBase.Tables("Pedidos"), PedidosDataTable)
        If (Not (Me.tablePedidos) Is Nothing) Then Me.tablePedidos.InitVars()
        Me.tableProductos = CType(MyBase.Tables("Productos"), ProductosDataTable)
        If (Not (Me.tableProductos) Is Nothing) Then Me.tableProductos.InitVars()
    End Sub

    ''' <summary>
    ''' Returns the field as InitClass or the last InitVars left it. It can be Nothing after
    ''' InitVars if no table is named Cheques.
    ''' </summary>
    Public ReadOnly Property Cheques() As ChequesDataTable
        Get
            Return Me.tableCheques
        End Get
    End Property

    ''' <summary>
    ''' Returns the field as InitClass or the last InitVars left it. It can be Nothing after
    ''' InitVars if no table is named Pedidos.
    ''' </summary>
    Public ReadOnly Property Pedidos() As PedidosDataTable
        Get
            Return Me.tablePedidos
        End Get
    End Property

    ''' <summary>
    ''' Returns the field as InitClass or the last InitVars left it. It can be Nothing after
    ''' InitVars if no table is named Productos.
    ''' </summary>
    Public ReadOnly Property Productos() As ProductosDataTable
        Get
            Return Me.tableProductos
        End Get
    End Property

End Class

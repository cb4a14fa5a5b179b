''' <summary>
''' Generated pieces of SistemaDataSet that its files lack (tables' columns, constructors and events, row
''' classes, row event delegates and argument classes), in the shape of the pieces that are there.
''' </summary>
Partial Public Class SistemaDataSet

    Partial Public Class BancosDataTable
        Inherits Global.System.Data.TypedTableBase(Of BancosRow)

        ''' <summary>
        ''' Builds an empty Bancos table. The name is set first. InitClass then runs between
        ''' BeginInit and EndInit, so the table handles everything InitClass adds as one
        ''' initialization and completes it at EndInit. If InitClass throws, EndInit is never
        ''' reached and the exception leaves New.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "Bancos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Copies only table-level settings from an existing DataTable: the name, the case rule,
        ''' the culture, the XML namespace and prefix, and the capacity hint. Columns, rows and
        ''' constraints are not copied, so the new table starts with an empty Columns collection and
        ''' no rows.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            Me.CaseSensitive = table.CaseSensitive
            Me.Locale = table.Locale
            Me.Namespace = table.Namespace
            Me.Prefix = table.Prefix
            ' MinimumCapacity only sizes the initial row storage. A table copied from one with a
            ' value of 50 still grows past 50 rows as usual, so the value is a hint and never a
            ' limit.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        ''' <summary>
        ''' NewRow builds a detached row that has this table's schema. It joins the table only when
        ''' it is passed to Rows.Add. The CType works because NewRowFromBuilder below makes every
        ''' row of this table a BancosRow.
        ''' </summary>
        Public Function NewBancosRow() As BancosRow
            Return CType(Me.NewRow, BancosRow)
        End Function

        ''' <summary>
        ''' DataTable.NewRow goes through this override, and so do the paths that fill the table.
        ''' Every row the table holds is therefore a BancosRow rather than a plain DataRow. Without
        ''' this override, the CType in NewBancosRow would fail.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BancosRow(builder)
        End Function

        ''' <summary>
        ''' The base table asks for this type when it creates row arrays, for example the array
        ''' Select returns, so those arrays can be cast to BancosRow arrays.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BancosRow)
        End Function

        ''' <summary>
        ''' Clone and Copy on the base DataTable get their new table from this method. A cloned
        ''' Bancos table is therefore again a BancosDataTable, built through the parameterless
        ''' constructor, and can be cast back to this class.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BancosDataTable()
        End Function
    End Class

    Partial Public Class BancosRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The builder comes from the table's NewRowFromBuilder and carries the owning table and
        ''' the record. Friend scope keeps code outside the assembly from making a row that is not
        ''' tied to a table through a builder.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class ChequesRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Only the base DataRow constructor runs, so ChequesRow caches nothing of its own here. It
        ''' reaches its table through the inherited Table property.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class ClientesDataTable
        ''' <summary>
        ''' Each column field is filled by whatever creates or binds the table's columns. Until then
        ''' it is Nothing, and the matching ...Column property below returns that Nothing unchanged.
        ''' </summary>
        Private columnTipoDocCliente As Global.System.Data.DataColumn
        Private columnNroDocCliente As Global.System.Data.DataColumn
        Private columnNombreCliente As Global.System.Data.DataColumn
        Private columnDireccion As Global.System.Data.DataColumn
        Private columnIdLocalidad As Global.System.Data.DataColumn
        Private columnNombreLocalidad As Global.System.Data.DataColumn
        Private columnTelefono As Global.System.Data.DataColumn
        Private columnFechaNacimiento As Global.System.Data.DataColumn
        Private columnNroOperacion As Global.System.Data.DataColumn
        Private columnCorreoElectronico As Global.System.Data.DataColumn
        Private columnCelular As Global.System.Data.DataColumn
        Private columnNombreTrabajo As Global.System.Data.DataColumn
        Private columnDireccionTrabajo As Global.System.Data.DataColumn
        Private columnTelefonoTrabajo As Global.System.Data.DataColumn
        Private columnCorreoTrabajo As Global.System.Data.DataColumn
        Private columnFechaIngresoTrabajo As Global.System.Data.DataColumn
        Private columnFechaAlta As Global.System.Data.DataColumn
        Private columnSaldoPendiente As Global.System.Data.DataColumn
        Private columnTipoDocClienteGarante As Global.System.Data.DataColumn
        Private columnNroDocClienteGarante As Global.System.Data.DataColumn
        Private columnIdCategoria As Global.System.Data.DataColumn
        Private columnNombreCategoria As Global.System.Data.DataColumn
        Private columnIdCategoriaFiscal As Global.System.Data.DataColumn
        Private columnNombreCategoriaFiscal As Global.System.Data.DataColumn
        Private columnCuit As Global.System.Data.DataColumn
        Private columnTipoDocVendedor As Global.System.Data.DataColumn
        Private columnNroDocVendedor As Global.System.Data.DataColumn
        Private columnNombreVendedor As Global.System.Data.DataColumn
        Private columnObservacion As Global.System.Data.DataColumn
        Private columnIdListaPrecios As Global.System.Data.DataColumn
        Private columnNombreZonaGeografica As Global.System.Data.DataColumn

        ''' <summary>
        ''' "Clientes" is the key under which the owning DataSet's Tables collection finds this
        ''' table. WriteXml also uses it as the element name of each row, so renaming it changes
        ''' both lookups and the XML.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "Clientes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Locale and CaseSensitive are copied together because the table compares strings in
        ''' Select, sorting and RowFilter with that culture and case rule. With CaseSensitive False,
        ''' a filter NombreLocalidad = 'norte' also matches a row holding 'NORTE'. With True, it
        ''' does not.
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
        ''' Each ...Column property hands out the DataColumn object itself. Callers can index a row
        ''' with it, as row(column), and avoid a lookup by the column's name string on every read.
        ''' </summary>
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

        Public ReadOnly Property IdLocalidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdLocalidad
            End Get
        End Property

        Public ReadOnly Property NombreLocalidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreLocalidad
            End Get
        End Property

        Public ReadOnly Property TelefonoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTelefono
            End Get
        End Property

        Public ReadOnly Property FechaNacimientoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaNacimiento
            End Get
        End Property

        Public ReadOnly Property NroOperacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNroOperacion
            End Get
        End Property

        ''' <summary>
        ''' The property returns the live column object. Changing its settings, such as AllowDBNull
        ''' or MaxLength, changes this table's schema for every row, not only for the caller.
        ''' </summary>
        Public ReadOnly Property CorreoElectronicoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCorreoElectronico
            End Get
        End Property

        Public ReadOnly Property CelularColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCelular
            End Get
        End Property

        Public ReadOnly Property NombreTrabajoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreTrabajo
            End Get
        End Property

        Public ReadOnly Property DireccionTrabajoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDireccionTrabajo
            End Get
        End Property

        Public ReadOnly Property TelefonoTrabajoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTelefonoTrabajo
            End Get
        End Property

        Public ReadOnly Property CorreoTrabajoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCorreoTrabajo
            End Get
        End Property

        Public ReadOnly Property FechaIngresoTrabajoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaIngresoTrabajo
            End Get
        End Property

        Public ReadOnly Property FechaAltaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaAlta
            End Get
        End Property

        ''' <summary>
        ''' Read a row's value as row(SaldoPendienteColumn). The column's DataType decides how the
        ''' value is stored, converted on assignment and compared in sorts and filters.
        ''' </summary>
        Public ReadOnly Property SaldoPendienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaldoPendiente
            End Get
        End Property

        Public ReadOnly Property TipoDocClienteGaranteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDocClienteGarante
            End Get
        End Property

        Public ReadOnly Property NroDocClienteGaranteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNroDocClienteGarante
            End Get
        End Property

        Public ReadOnly Property IdCategoriaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdCategoria
            End Get
        End Property

        Public ReadOnly Property NombreCategoriaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreCategoria
            End Get
        End Property

        Public ReadOnly Property IdCategoriaFiscalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdCategoriaFiscal
            End Get
        End Property

        Public ReadOnly Property NombreCategoriaFiscalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreCategoriaFiscal
            End Get
        End Property

        Public ReadOnly Property CuitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCuit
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

        Public ReadOnly Property NombreVendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreVendedor
            End Get
        End Property

        Public ReadOnly Property ObservacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnObservacion
            End Get
        End Property

        Public ReadOnly Property IdListaPreciosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdListaPrecios
            End Get
        End Property

        Public ReadOnly Property NombreZonaGeograficaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreZonaGeografica
            End Get
        End Property

        ''' <summary>
        ''' Typed versions of the base row-change events. Each handler receives the table as sender
        ''' and a ClientesRowChangeEvent holding the typed row and the DataRowAction of the change.
        ''' </summary>
        Public Event ClientesRowChanging As ClientesRowChangeEventHandler

        Public Event ClientesRowChanged As ClientesRowChangeEventHandler

        Public Event ClientesRowDeleting As ClientesRowChangeEventHandler

        ''' <summary>
        ''' RowDeleted comes after the row is marked Deleted. At that point an existing row's values
        ''' can be read only through DataRowVersion.Original, and a plain read throws
        ''' DeletedRowInaccessibleException.
        ''' </summary>
        Public Event ClientesRowDeleted As ClientesRowChangeEventHandler

        ''' <summary>
        ''' For Each over the table walks Rows in collection order, not in any DataView sort. Rows
        ''' deleted but not yet accepted are still in Rows, and reading their current values throws,
        ''' so loops should check RowState first.
        ''' </summary>
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Used by the base Clone and Copy. Returning a ClientesDataTable rather than a plain
        ''' DataTable keeps the copy castable to this class.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ClientesDataTable()
        End Function
    End Class

    Partial Public Class CobranzasaRealizarRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The constructor only forwards the builder. Cells are read through the inherited DataRow
        ''' indexer, by column name, by ordinal or by DataColumn.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class ComprasDataTable
        ''' <summary>
        ''' Column fields for Compras. InitVars below fills each one by name from the table's
        ''' Columns collection, and each accessor property returns its field as it stands.
        ''' </summary>
        Private columnIdSucursal As Global.System.Data.DataColumn
        Private columnIdTipoComprobante As Global.System.Data.DataColumn
        Private columnLetra As Global.System.Data.DataColumn
        Private columnCentroEmisor As Global.System.Data.DataColumn
        Private columnNumeroComprobante As Global.System.Data.DataColumn
        Private columnFecha As Global.System.Data.DataColumn
        Private columnTipoDocComprador As Global.System.Data.DataColumn
        Private columnNroDocComprador As Global.System.Data.DataColumn
        Private columnTipoDocProveedor As Global.System.Data.DataColumn
        Private columnNroDocProveedor As Global.System.Data.DataColumn
        Private columnNombreProveedor As Global.System.Data.DataColumn
        Private columnIdCategoriaFiscal As Global.System.Data.DataColumn
        Private columnNombreCategoriaFiscal As Global.System.Data.DataColumn
        Private columnIdFormasPago As Global.System.Data.DataColumn
        Private columnFormaDePago As Global.System.Data.DataColumn
        Private columnNeto As Global.System.Data.DataColumn
        Private columnNetoNoGravado As Global.System.Data.DataColumn
        Private columnDescuentoRecargo As Global.System.Data.DataColumn
        Private columnIva210 As Global.System.Data.DataColumn
        Private columnIva105 As Global.System.Data.DataColumn
        Private columnIva270 As Global.System.Data.DataColumn
        Private columnImporteTotal As Global.System.Data.DataColumn
        Private columnObservacion As Global.System.Data.DataColumn
        Private columnPercepcionIVA As Global.System.Data.DataColumn
        Private columnPorcentajeIVA As Global.System.Data.DataColumn
        Private columnPercepcionGanacias As Global.System.Data.DataColumn
        Private columnPercepcionVarias As Global.System.Data.DataColumn
        Private columnPercepcionIB As Global.System.Data.DataColumn
        Private columnNombreTipoComprobante As Global.System.Data.DataColumn
        Private columnCuit As Global.System.Data.DataColumn
        Private columnNombreProvincia As Global.System.Data.DataColumn

        ''' <summary>
        ''' Names the table "Compras". DataSet.Merge and ReadXml match incoming rows to a table by
        ''' this name, so incoming data must use the same name to land here.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "Compras"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Namespace and Prefix decide the XML namespace and prefix the table's elements are
        ''' written with. Copying them keeps the WriteXml output of this table in the same namespace
        ''' as the source table.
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
        ''' Each accessor is a plain field read, so it is cheap to call inside loops over many rows.
        ''' The value only changes when InitVars rebinds the field.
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

        Public ReadOnly Property FechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFecha
            End Get
        End Property

        Public ReadOnly Property TipoDocCompradorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDocComprador
            End Get
        End Property

        Public ReadOnly Property NroDocCompradorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNroDocComprador
            End Get
        End Property

        Public ReadOnly Property TipoDocProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDocProveedor
            End Get
        End Property

        Public ReadOnly Property NroDocProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNroDocProveedor
            End Get
        End Property

        Public ReadOnly Property NombreProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreProveedor
            End Get
        End Property

        Public ReadOnly Property IdCategoriaFiscalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdCategoriaFiscal
            End Get
        End Property

        Public ReadOnly Property NombreCategoriaFiscalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreCategoriaFiscal
            End Get
        End Property

        Public ReadOnly Property IdFormasPagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdFormasPago
            End Get
        End Property

        Public ReadOnly Property FormaDePagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormaDePago
            End Get
        End Property

        Public ReadOnly Property NetoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNeto
            End Get
        End Property

        Public ReadOnly Property NetoNoGravadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetoNoGravado
            End Get
        End Property

        Public ReadOnly Property DescuentoRecargoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescuentoRecargo
            End Get
        End Property

        Public ReadOnly Property ImporteTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporteTotal
            End Get
        End Property

        Public ReadOnly Property ObservacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnObservacion
            End Get
        End Property

        Public ReadOnly Property PorcentajeIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPorcentajeIVA
            End Get
        End Property

        Public ReadOnly Property CuitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCuit
            End Get
        End Property

        Public ReadOnly Property NombreProvinciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreProvincia
            End Get
        End Property

        ''' <summary>
        ''' Subscribers to these events receive the Compras row already typed as ComprasRow in
        ''' e.Row. The sender is the table that raised the event.
        ''' </summary>
        Public Event ComprasRowChanging As ComprasRowChangeEventHandler

        Public Event ComprasRowChanged As ComprasRowChangeEventHandler

        Public Event ComprasRowDeleting As ComprasRowChangeEventHandler

        Public Event ComprasRowDeleted As ComprasRowChangeEventHandler

        ''' <summary>
        ''' Rebinds every column field by name from the existing Columns collection. A name that is
        ''' not in the collection leaves its field Nothing, and the matching property then returns
        ''' Nothing. The names must keep the spelling used when the columns were created, for
        ''' example "PercepcionGanacias".
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIdSucursal = MyBase.Columns("IdSucursal")
            Me.columnIdTipoComprobante = MyBase.Columns("IdTipoComprobante")
            Me.columnLetra = MyBase.Columns("Letra")
            Me.columnCentroEmisor = MyBase.Columns("CentroEmisor")
            Me.columnNumeroComprobante = MyBase.Columns("NumeroComprobante")
            Me.columnFecha = MyBase.Columns("Fecha")
            Me.columnTipoDocComprador = MyBase.Columns("TipoDocComprador")
            Me.columnNroDocComprador = MyBase.Columns("NroDocComprador")
            Me.columnTipoDocProveedor = MyBase.Columns("TipoDocProveedor")
            Me.columnNroDocProveedor = MyBase.Columns("NroDocProveedor")
            Me.columnNombreProveedor = MyBase.Columns("NombreProveedor")
            Me.columnIdCategoriaFiscal = MyBase.Columns("IdCategoriaFiscal")
            Me.columnNombreCategoriaFiscal = MyBase.Columns("NombreCategoriaFiscal")
            Me.columnIdFormasPago = MyBase.Columns("IdFormasPago")
            Me.columnFormaDePago = MyBase.Columns("FormaDePago")
            Me.columnNeto = MyBase.Columns("Neto")
            Me.columnNetoNoGravado = MyBase.Columns("NetoNoGravado")
            Me.columnDescuentoRecargo = MyBase.Columns("DescuentoRecargo")
            Me.columnIva210 = MyBase.Columns("Iva210")
            Me.columnIva105 = MyBase.Columns("Iva105")
            Me.columnIva270 = MyBase.Columns("Iva270")
            Me.columnImporteTotal = MyBase.Columns("ImporteTotal")
            Me.columnObservacion = MyBase.Columns("Observacion")
            Me.columnPercepcionIVA = MyBase.Columns("PercepcionIVA")
            Me.columnPorcentajeIVA = MyBase.Columns("PorcentajeIVA")
            Me.columnPercepcionGanacias = MyBase.Columns("PercepcionGanacias")
            Me.columnPercepcionVarias = MyBase.Columns("PercepcionVarias")
            Me.columnPercepcionIB = MyBase.Columns("PercepcionIB")
            Me.columnNombreTipoComprobante = MyBase.Columns("NombreTipoComprobante")
            Me.columnCuit = MyBase.Columns("Cuit")
            Me.columnNombreProvincia = MyBase.Columns("NombreProvincia")
        End Sub

        ''' <summary>
        ''' Rows are enumerated in their position order, and rows in the Deleted state are included
        ''' until AcceptChanges. Loops that read current values should skip rows whose RowState is
        ''' Deleted, or the read throws.
        ''' </summary>
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Returning a new ComprasDataTable keeps the results of Clone and Copy castable to this
        ''' class. A plain DataTable would lose the typed accessors.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ComprasDataTable()
        End Function
    End Class

    Partial Public Class ComprasProductosRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' There is one row object per record. The builder ties the row to the ComprasProductos
        ''' table that created it for the row's whole life.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class CuentasCorrientesDHDataTable
        Inherits Global.System.Data.TypedTableBase(Of CuentasCorrientesDHRow)
        ''' <summary>
        ''' Sixteen column fields, declared in the same order InitClass adds the columns.
        ''' </summary>
        Private columnIdSucursal As Global.System.Data.DataColumn
        Private columnTipoDocVendedor As Global.System.Data.DataColumn
        Private columnNroDocVendedor As Global.System.Data.DataColumn
        Private columnNombreVendedor As Global.System.Data.DataColumn
        Private columnNroDocCliente As Global.System.Data.DataColumn
        Private columnTipoDocCliente As Global.System.Data.DataColumn
        Private columnNombreCliente As Global.System.Data.DataColumn
        Private columnIdTipoComprobante As Global.System.Data.DataColumn
        Private columnLetra As Global.System.Data.DataColumn
        Private columnCentroEmisor As Global.System.Data.DataColumn
        Private columnNumeroComprobante As Global.System.Data.DataColumn
        Private columnFecha As Global.System.Data.DataColumn
        Private columnFechaVencimiento As Global.System.Data.DataColumn
        Private columnDebe As Global.System.Data.DataColumn
        Private columnHaber As Global.System.Data.DataColumn
        Private columnSaldo As Global.System.Data.DataColumn

        ''' <summary>
        ''' The name "CuentasCorrientesDH" is set before InitClass, so the columns are added to a
        ''' table that already carries its final name.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "CuentasCorrientesDH"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Columns are not copied, so this table starts with no columns. Its column fields stay
        ''' Nothing until InitVars runs against a Columns collection that actually holds
        ''' "IdSucursal", "Debe" and the rest.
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
        ''' Returns the same DataColumn on every call, so it can be compared by reference with the
        ''' column obtained from Columns("IdSucursal").
        ''' </summary>
        Public ReadOnly Property IdSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdSucursal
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

        Public ReadOnly Property NombreVendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreVendedor
            End Get
        End Property

        Public ReadOnly Property NroDocClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNroDocCliente
            End Get
        End Property

        Public ReadOnly Property TipoDocClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDocCliente
            End Get
        End Property

        Public ReadOnly Property NombreClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreCliente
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

        Public ReadOnly Property FechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFecha
            End Get
        End Property

        Public ReadOnly Property FechaVencimientoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaVencimiento
            End Get
        End Property

        ''' <summary>
        ''' Debe, Haber and Saldo are Decimal columns, as created in InitClass. A value read through
        ''' these columns needs a CType to Decimal, and DBNull must be checked first because a cell
        ''' may be empty.
        ''' </summary>
        Public ReadOnly Property DebeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebe
            End Get
        End Property

        Public ReadOnly Property HaberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaber
            End Get
        End Property

        Public ReadOnly Property SaldoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaldo
            End Get
        End Property

        ''' <summary>
        ''' Each field is looked up by column name, with no check of the column's DataType. The
        ''' types are those of the existing columns, which need not match what InitClass would
        ''' create.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIdSucursal = MyBase.Columns("IdSucursal")
            Me.columnTipoDocVendedor = MyBase.Columns("TipoDocVendedor")
            Me.columnNroDocVendedor = MyBase.Columns("NroDocVendedor")
            Me.columnNombreVendedor = MyBase.Columns("NombreVendedor")
            Me.columnNroDocCliente = MyBase.Columns("NroDocCliente")
            Me.columnTipoDocCliente = MyBase.Columns("TipoDocCliente")
            Me.columnNombreCliente = MyBase.Columns("NombreCliente")
            Me.columnIdTipoComprobante = MyBase.Columns("IdTipoComprobante")
            Me.columnLetra = MyBase.Columns("Letra")
            Me.columnCentroEmisor = MyBase.Columns("CentroEmisor")
            Me.columnNumeroComprobante = MyBase.Columns("NumeroComprobante")
            Me.columnFecha = MyBase.Columns("Fecha")
            Me.columnFechaVencimiento = MyBase.Columns("FechaVencimiento")
            Me.columnDebe = MyBase.Columns("Debe")
            Me.columnHaber = MyBase.Columns("Haber")
            Me.columnSaldo = MyBase.Columns("Saldo")
        End Sub

        ''' <summary>
        ''' Creates the sixteen columns in this order, which fixes their ordinals: IdSucursal is 0
        ''' and Saldo is 15. Each is a plain stored column, with Nothing as expression, written as
        ''' an XML element. AllowDBNull keeps its default of True, so any cell may be empty.
        ''' </summary>
        Private Sub InitClass()
            ' IdSucursal and CentroEmisor are Integer, while NumeroComprobante is Long. A number
            ' such as 3000000000 fits in NumeroComprobante but would overflow an Integer column.
            Me.columnIdSucursal = New Global.System.Data.DataColumn("IdSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            ' Columns.Add gives this column ordinal 0. Each later Add takes the next free ordinal,
            ' so reading row(14) returns Haber.
            MyBase.Columns.Add(Me.columnIdSucursal)
            Me.columnTipoDocVendedor = New Global.System.Data.DataColumn("TipoDocVendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDocVendedor)
            Me.columnNroDocVendedor = New Global.System.Data.DataColumn("NroDocVendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNroDocVendedor)
            Me.columnNombreVendedor = New Global.System.Data.DataColumn("NombreVendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreVendedor)
            Me.columnNroDocCliente = New Global.System.Data.DataColumn("NroDocCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNroDocCliente)
            Me.columnTipoDocCliente = New Global.System.Data.DataColumn("TipoDocCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDocCliente)
            Me.columnNombreCliente = New Global.System.Data.DataColumn("NombreCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreCliente)
            ' IdTipoComprobante is created as String, so comparisons on it are string comparisons
            ' that follow the table's Locale and CaseSensitive settings.
            Me.columnIdTipoComprobante = New Global.System.Data.DataColumn("IdTipoComprobante", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdTipoComprobante)
            Me.columnLetra = New Global.System.Data.DataColumn("Letra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLetra)
            Me.columnCentroEmisor = New Global.System.Data.DataColumn("CentroEmisor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentroEmisor)
            Me.columnNumeroComprobante = New Global.System.Data.DataColumn("NumeroComprobante", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroComprobante)
            ' Fecha and FechaVencimiento are Date columns. A DataView filter compares them as
            ' dates, not as text, and the filter has to write date values with the #...# literal
            ' syntax.
            Me.columnFecha = New Global.System.Data.DataColumn("Fecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFecha)
            Me.columnFechaVencimiento = New Global.System.Data.DataColumn("FechaVencimiento", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaVencimiento)
            ' Decimal keeps amounts exact in base ten. Adding 0.10 and 0.20 gives exactly 0.30,
            ' without the binary rounding a Double column would introduce.
            Me.columnDebe = New Global.System.Data.DataColumn("Debe", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebe)
            Me.columnHaber = New Global.System.Data.DataColumn("Haber", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaber)
            ' Saldo has no expression, unlike a computed column. It holds whatever value the code
            ' filling the table puts in, and it is not recalculated from Debe and Haber.
            Me.columnSaldo = New Global.System.Data.DataColumn("Saldo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaldo)
        End Sub

        ''' <summary>
        ''' Returns a detached row with all sixteen cells DBNull, because InitClass sets no
        ''' DefaultValue. The row is not part of the table until it is passed to Rows.Add.
        ''' </summary>
        Public Function NewCuentasCorrientesDHRow() As CuentasCorrientesDHRow
            Return CType(Me.NewRow, CuentasCorrientesDHRow)
        End Function

        ''' <summary>
        ''' Every row the table creates is made here as a CuentasCorrientesDHRow, including rows
        ''' created while the table is being filled, so typed casts on any of its rows succeed.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CuentasCorrientesDHRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CuentasCorrientesDHRow)
        End Function

        ''' <summary>
        ''' The base Clone builds its empty copy through this method. The parameterless constructor
        ''' runs InitClass, so the new instance is a CuentasCorrientesDHDataTable with the same
        ''' column layout code behind it.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CuentasCorrientesDHDataTable()
        End Function
    End Class

    Partial Public Class CuentasCorrientesPagosDHDataTable

        ''' <summary>
        ''' Same construction path as the other tables: the name first, then InitClass inside
        ''' BeginInit and EndInit, here for "CuentasCorrientesPagosDH".
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "CuentasCorrientesPagosDH"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' The copied CaseSensitive decides whether 'ABC' and 'abc' are equal in this table's
        ''' Select, Find and sort operations. The copied Locale decides which culture that
        ''' comparison follows.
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
        ''' These four accessors read fields that are filled elsewhere in the class. Each returns
        ''' Nothing while its field is still unbound.
        ''' </summary>
        Public ReadOnly Property IdSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdSucursal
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

        Public ReadOnly Property NombreVendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreVendedor
            End Get
        End Property
    End Class

    Partial Public Class CuentasCorrientesPagosDHRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Passing the builder to DataRow fixes the row's table for its whole life. Adding this row
        ''' object to a different table throws, so data moves between tables through ImportRow or
        ''' new rows.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class CuentasCorrientesProvRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' ImportRow into another table copies this row's values into a new row of that table. This
        ''' object itself stays with the CuentasCorrientesProv table that created it.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class CuentasDeCajasDataTable

        ''' <summary>
        ''' EndInit is reached only if InitClass finishes. If InitClass fails, the exception leaves
        ''' New and no usable "CuentasDeCajas" table is returned.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "CuentasDeCajas"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Prefix is the XML prefix used with the table's namespace when it is written out. Copying
        ''' it together with Namespace keeps the qualified element names the same as the source
        ''' table's.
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
        ''' Filled by InitVars from Columns("IdCuentaCaja"). Before that call, the property returns
        ''' Nothing.
        ''' </summary>
        Public ReadOnly Property IdCuentaCajaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdCuentaCaja
            End Get
        End Property

        Public ReadOnly Property NombreCuentaCajaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreCuentaCaja
            End Get
        End Property

        ''' <summary>
        ''' Handlers of the typed events receive CuentasDeCajasRow objects. An exception thrown by a
        ''' Changing handler propagates out of the edit, and the change is not applied.
        ''' </summary>
        Public Event CuentasDeCajasRowChanging As CuentasDeCajasRowChangeEventHandler

        Public Event CuentasDeCajasRowChanged As CuentasDeCajasRowChangeEventHandler

        Public Event CuentasDeCajasRowDeleting As CuentasDeCajasRowChangeEventHandler

        Public Event CuentasDeCajasRowDeleted As CuentasDeCajasRowChangeEventHandler

        ''' <summary>
        ''' Binds five column fields by name. Columns("EsPosdatado") returns Nothing when the table
        ''' has no column of that name, so a field can still be Nothing after this call.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIdCuentaCaja = MyBase.Columns("IdCuentaCaja")
            Me.columnNombreCuentaCaja = MyBase.Columns("NombreCuentaCaja")
            Me.columnIdTipoCuenta = MyBase.Columns("IdTipoCuenta")
            Me.columnEsPosdatado = MyBase.Columns("EsPosdatado")
            Me.columnPideCheque = MyBase.Columns("PideCheque")
        End Sub

        ''' <summary>
        ''' Clone on a CuentasDeCajas table therefore yields a CuentasDeCajasDataTable, which
        ''' callers can cast back to this class.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CuentasDeCajasDataTable()
        End Function
    End Class

    Partial Public Class CuentasDeCajasRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Rows of this class are created by their table through a builder, never with New from
        ''' outside the assembly.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class DetallePagosAProveedoresRow

        ''' <summary>
        ''' Caches the owning table, already cast to DetallePagosAProveedoresDataTable, so typed
        ''' members reach its column objects without a cast on every access. The CType throws
        ''' InvalidCastException if the builder's table belongs to another class.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDetallePagosAProveedores = CType(Me.Table, DetallePagosAProveedoresDataTable)
        End Sub
    End Class

    Partial Public Class EVentasClientesDataTable

        ''' <summary>
        ''' "EVentasClientes" is fixed here. Changing TableName later also changes the table's key
        ''' in the owning DataSet's Tables collection.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "EVentasClientes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Namespace, Prefix, Locale and CaseSensitive are read from the source table at this
        ''' moment only. Later changes to the source's properties do not reach this table.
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
        ''' Property reads never search the Columns collection. They only return the cached field,
        ''' which InitVars or InitClass set.
        ''' </summary>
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

        Public ReadOnly Property ImporteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporte
            End Get
        End Property

        ''' <summary>
        ''' Makes the table usable directly in For Each. Each item comes back as Object through the
        ''' non-generic enumerator and must be cast to EVentasClientesRow before typed members are
        ''' used.
        ''' </summary>
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class EVentasClientesRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The new row's RowState is Detached until the table's Rows.Add places it.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class EVentasProductosDataTable
        Inherits Global.System.Data.TypedTableBase(Of EVentasProductosRow)

        ''' <summary>
        ''' TableName is set inside New, before any DataSet owns the table, so no name clash is
        ''' possible yet. A duplicate name is checked only when the table is added to a DataSet's
        ''' Tables and then throws DuplicateNameException.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "EVentasProductos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' The source's MinimumCapacity only sizes this table's starting storage. It does not cap
        ''' the number of rows.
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

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        ''' <summary>
        ''' Creates an unattached EVentasProductosRow. Adding the same row twice throws, and adding
        ''' it to another table throws as well, because a row belongs to exactly one table.
        ''' </summary>
        Public Function NewEVentasProductosRow() As EVentasProductosRow
            Return CType(Me.NewRow, EVentasProductosRow)
        End Function

        ''' <summary>
        ''' Ties NewRow to EVentasProductosRow. Without this override, NewRow would return plain
        ''' DataRow objects, and the CType in NewEVentasProductosRow would throw
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EVentasProductosRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EVentasProductosRow)
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EVentasProductosDataTable()
        End Function
    End Class

    Partial Public Class EVentasProductosRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class EmpleadosDataTable

        ''' <summary>
        ''' InitClass runs only in this constructor and not in the Friend one below, so only New()
        ''' gives an Empleados table its columns by itself.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "Empleados"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Leaves Columns empty. The columns therefore have to come from another source, such as
        ''' ReadXmlSchema or Merge, before the accessors below return anything other than Nothing.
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
        ''' Seven accessors for the Empleados columns. Each returns its field as it stands, and the
        ''' field is Nothing until bound.
        ''' </summary>
        Public ReadOnly Property TipoDocEmpleadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDocEmpleado
            End Get
        End Property

        Public ReadOnly Property NroDocEmpleadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNroDocEmpleado
            End Get
        End Property

        Public ReadOnly Property NombreEmpleadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreEmpleado
            End Get
        End Property

        Public ReadOnly Property TelefonoEmpleadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTelefonoEmpleado
            End Get
        End Property

        Public ReadOnly Property CelularEmpleadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCelularEmpleado
            End Get
        End Property

        Public ReadOnly Property EsVendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEsVendedor
            End Get
        End Property

        Public ReadOnly Property EsCompradorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEsComprador
            End Get
        End Property
    End Class

    Partial Public Class InfKilosDetallePorProductosDataTable

        ''' <summary>
        ''' Built like the other tables: the name "InfKilosDetallePorProductos" first, then
        ''' InitClass between BeginInit and EndInit.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "InfKilosDetallePorProductos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' The copy takes the source's settings but none of its rows, so it starts empty whatever
        ''' the source held.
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
        ''' Twenty-two column accessors follow, one per field. Each is a plain read of a cached
        ''' DataColumn.
        ''' </summary>
        Public ReadOnly Property IdSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdSucursal
            End Get
        End Property

        Public ReadOnly Property FechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFecha
            End Get
        End Property

        Public ReadOnly Property IdTipoComprobanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdTipoComprobante
            End Get
        End Property

        Public ReadOnly Property DescripcionAbrevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescripcionAbrev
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

        Public ReadOnly Property NombreVendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreVendedor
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

        Public ReadOnly Property IdZonaGeograficaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdZonaGeografica
            End Get
        End Property

        Public ReadOnly Property NombreZonaGeograficaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreZonaGeografica
            End Get
        End Property

        Public ReadOnly Property IdProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdProducto
            End Get
        End Property

        Public ReadOnly Property NombreProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreProducto
            End Get
        End Property

        Public ReadOnly Property CantidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantidad
            End Get
        End Property

        Public ReadOnly Property ImporteTotalNetoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporteTotalNeto
            End Get
        End Property

        Public ReadOnly Property NombreMarcaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreMarca
            End Get
        End Property

        Public ReadOnly Property NombreRubroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreRubro
            End Get
        End Property

        ''' <summary>
        ''' Kilos is read through this column like any other. Any relation between it and Cantidad
        ''' comes from the code that fills the rows, not from this table.
        ''' </summary>
        Public ReadOnly Property KilosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKilos
            End Get
        End Property

        ''' <summary>
        ''' Changing events are raised before the change is committed to the row and can cancel it
        ''' by throwing. Changed events are raised afterwards and can no longer stop it.
        ''' </summary>
        Public Event InfKilosDetallePorProductosRowChanging As InfKilosDetallePorProductosRowChangeEventHandler

        Public Event InfKilosDetallePorProductosRowChanged As InfKilosDetallePorProductosRowChangeEventHandler

        Public Event InfKilosDetallePorProductosRowDeleting As InfKilosDetallePorProductosRowChangeEventHandler

        Public Event InfKilosDetallePorProductosRowDeleted As InfKilosDetallePorProductosRowChangeEventHandler
    End Class

    Partial Public Class InfKilosDetallePorProductosRow

        ''' <summary>
        ''' Stores the owning table as InfKilosDetallePorProductosDataTable once, at construction. A
        ''' row never changes tables, so the cached reference stays valid for as long as the row
        ''' exists.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInfKilosDetallePorProductos = CType(Me.Table, InfKilosDetallePorProductosDataTable)
        End Sub
    End Class

    Partial Public Class InfKilosTotalesPorClientesDataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "InfKilosTotalesPorClientes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' A table made this way takes on the source's case rule. With CaseSensitive True, a Select
        ''' on NombreZonaGeografica = 'norte' skips rows that hold 'NORTE'.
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

        Public ReadOnly Property IdSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdSucursal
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

        Public ReadOnly Property TipoDocClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDocCliente
            End Get
        End Property

        Public ReadOnly Property IdZonaGeograficaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdZonaGeografica
            End Get
        End Property

        Public ReadOnly Property NombreZonaGeograficaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreZonaGeografica
            End Get
        End Property

        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property

        Public ReadOnly Property KilosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKilos
            End Get
        End Property

        ''' <summary>
        ''' Handlers get the InfKilosTotalesPorClientes row typed. The DataRowAction tells Add from
        ''' Change, Delete, Commit or Rollback.
        ''' </summary>
        Public Event InfKilosTotalesPorClientesRowChanging As InfKilosTotalesPorClientesRowChangeEventHandler

        Public Event InfKilosTotalesPorClientesRowChanged As InfKilosTotalesPorClientesRowChangeEventHandler

        Public Event InfKilosTotalesPorClientesRowDeleting As InfKilosTotalesPorClientesRowChangeEventHandler

        Public Event InfKilosTotalesPorClientesRowDeleted As InfKilosTotalesPorClientesRowChangeEventHandler

        ''' <summary>
        ''' Enumerates the Rows collection. The IEnumerable implementation lets callers loop over
        ''' the table directly instead of over table.Rows.
        ''' </summary>
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New InfKilosTotalesPorClientesDataTable()
        End Function
    End Class

    Partial Public Class InfKilosTotalesPorClientesRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The row class only forwards its builder. Cell access uses the inherited DataRow members
        ''' by name, ordinal or column.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class InfKilosTotalesPorMarcasRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The table creates this row through NewRow. The Friend constructor keeps code outside the
        ''' assembly from building one directly.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class InfKilosTotalesPorVendedorRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' After Rows.Remove, a row becomes Detached and can be added back to the same table. It
        ''' can never be added to a different one.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class InfTotalMarcasVentasPorVendedorRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Friend scope and the DataRowBuilder parameter together mean that only this assembly can
        ''' construct the row, and only with a builder supplied by a table.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class InfTotalVentasPorVendedorRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class InfVentasDetallePorProductosRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class ListaDePreciosCostoDataTable
        ''' <summary>
        ''' Column fields for ListaDePreciosCosto. Their lower-case names mirror the column names
        ''' InitVars looks up, such as "preciocosto".
        ''' </summary>
        Private columnidproducto As Global.System.Data.DataColumn
        Private columnnombreproducto As Global.System.Data.DataColumn
        Private columntamano As Global.System.Data.DataColumn
        Private columnidunidaddemedida As Global.System.Data.DataColumn
        Private columnidmarca As Global.System.Data.DataColumn
        Private columnidrubro As Global.System.Data.DataColumn
        Private columnIdTipoImpuesto As Global.System.Data.DataColumn
        Private columnAlicuota As Global.System.Data.DataColumn
        Private columnpreciofabrica As Global.System.Data.DataColumn
        Private columnpreciocosto As Global.System.Data.DataColumn
        Private columnprecioventa As Global.System.Data.DataColumn
        Private columnfechaactualizacion As Global.System.Data.DataColumn
        Private columnnombrerubro As Global.System.Data.DataColumn
        Private columnnombremarca As Global.System.Data.DataColumn

        ''' <summary>
        ''' Sets the name "ListaDePreciosCosto". The DataSet's Tables collection uses it as the key,
        ''' and XML reads and writes use it as the row element name.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "ListaDePreciosCosto"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' After this constructor the price columns are not present. The accessors return Nothing
        ''' until InitVars runs against a table that has them.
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
        ''' Accessor names keep the lower-case spelling of the column: the property is
        ''' idproductoColumn, not IdProductoColumn.
        ''' </summary>
        Public ReadOnly Property idproductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidproducto
            End Get
        End Property

        Public ReadOnly Property nombreproductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreproducto
            End Get
        End Property

        Public ReadOnly Property tamanoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntamano
            End Get
        End Property

        Public ReadOnly Property idunidaddemedidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidunidaddemedida
            End Get
        End Property

        Public ReadOnly Property idmarcaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidmarca
            End Get
        End Property

        Public ReadOnly Property idrubroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidrubro
            End Get
        End Property

        Public ReadOnly Property IdTipoImpuestoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdTipoImpuesto
            End Get
        End Property

        ''' <summary>
        ''' IdTipoImpuesto and Alicuota keep upper-case initials, unlike the other columns of this
        ''' table. Code that looks them up by name must use that spelling.
        ''' </summary>
        Public ReadOnly Property AlicuotaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlicuota
            End Get
        End Property

        ''' <summary>
        ''' preciofabrica, preciocosto and precioventa are three separate stored columns. This class
        ''' does not compute any one of them from the others.
        ''' </summary>
        Public ReadOnly Property preciofabricaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpreciofabrica
            End Get
        End Property

        Public ReadOnly Property preciocostoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpreciocosto
            End Get
        End Property

        Public ReadOnly Property precioventaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioventa
            End Get
        End Property

        Public ReadOnly Property fechaactualizacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaactualizacion
            End Get
        End Property

        Public ReadOnly Property nombrerubroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombrerubro
            End Get
        End Property

        Public ReadOnly Property nombremarcaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombremarca
            End Get
        End Property

        ''' <summary>
        ''' Typed events for ListaDePreciosCosto rows. The sender is the table, and e.Row is already
        ''' cast.
        ''' </summary>
        Public Event ListaDePreciosCostoRowChanging As ListaDePreciosCostoRowChangeEventHandler

        Public Event ListaDePreciosCostoRowChanged As ListaDePreciosCostoRowChangeEventHandler

        Public Event ListaDePreciosCostoRowDeleting As ListaDePreciosCostoRowChangeEventHandler

        Public Event ListaDePreciosCostoRowDeleted As ListaDePreciosCostoRowChangeEventHandler

        ''' <summary>
        ''' Binds all fourteen fields by name. A column missing from Columns leaves its field
        ''' Nothing, and the matching accessor then returns Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnidproducto = MyBase.Columns("idproducto")
            Me.columnnombreproducto = MyBase.Columns("nombreproducto")
            Me.columntamano = MyBase.Columns("tamano")
            Me.columnidunidaddemedida = MyBase.Columns("idunidaddemedida")
            Me.columnidmarca = MyBase.Columns("idmarca")
            Me.columnidrubro = MyBase.Columns("idrubro")
            Me.columnIdTipoImpuesto = MyBase.Columns("IdTipoImpuesto")
            Me.columnAlicuota = MyBase.Columns("Alicuota")
            Me.columnpreciofabrica = MyBase.Columns("preciofabrica")
            Me.columnpreciocosto = MyBase.Columns("preciocosto")
            Me.columnprecioventa = MyBase.Columns("precioventa")
            Me.columnfechaactualizacion = MyBase.Columns("fechaactualizacion")
            Me.columnnombrerubro = MyBase.Columns("nombrerubro")
            Me.columnnombremarca = MyBase.Columns("nombremarca")
        End Sub

        ''' <summary>
        ''' For Each yields each ListaDePreciosCosto row as Object, so it must be cast before its
        ''' typed members are read.
        ''' </summary>
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ListaDePreciosCostoDataTable()
        End Function
    End Class

    Partial Public Class ListadoDeStockDataTable

        ''' <summary>
        ''' The base call comes first, so plain RowChanging subscribers see the pending change
        ''' before the typed ListadoDeStockRowChanging subscribers do. If a plain handler throws,
        ''' the typed event is never raised and the change is cancelled.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' CType throws InvalidCastException for any row that is not a ListadoDeStockRow.
            RaiseEvent ListadoDeStockRowChanging(Me, New ListadoDeStockRowChangeEvent(CType(e.Row, ListadoDeStockRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised by Delete before the row is marked Deleted. A handler that throws stops the
        ''' delete, and the row keeps its previous state.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ListadoDeStockRowDeleting(Me, New ListadoDeStockRowChangeEvent(CType(e.Row, ListadoDeStockRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after the delete. For a row that was Unchanged or Modified, its values can then
        ''' be read only through DataRowVersion.Original.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ListadoDeStockRowDeleted(Me, New ListadoDeStockRowChangeEvent(CType(e.Row, ListadoDeStockRow), e.Action))
        End Sub
    End Class

    Partial Public Class ListasDePreciosRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class LocalidadesDataTable

        ''' <summary>
        ''' Deleting a Localidades row raises the plain RowDeleting handlers first, then
        ''' LocalidadesRowDeleting with the typed row and DataRowAction.Delete as the action.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LocalidadesRowDeleting(Me, New LocalidadesRowChangeEvent(CType(e.Row, LocalidadesRow), e.Action))
        End Sub
    End Class

    Partial Public Class LocalidadesRow

        ''' <summary>
        ''' The cast runs once per row object. If the builder's table is of another class,
        ''' InvalidCastException is raised here and the row is never created.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLocalidades = CType(Me.Table, LocalidadesDataTable)
        End Sub
    End Class

    Partial Public Class MarcasDataTable
        Inherits Global.System.Data.TypedTableBase(Of MarcasRow)
        ''' <summary>
        ''' Three column fields: IdMarca, NombreMarca and ComisionPorVenta. InitClass gives them the
        ''' types Integer, String and Decimal.
        ''' </summary>
        Private columnIdMarca As Global.System.Data.DataColumn
        Private columnNombreMarca As Global.System.Data.DataColumn
        Private columnComisionPorVenta As Global.System.Data.DataColumn

        ''' <summary>
        ''' Builds "Marcas" with its three columns already added, so a MarcasDataTable can take rows
        ''' as soon as New returns.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "Marcas"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Unlike New(), this constructor does not call InitClass, so the three column fields stay
        ''' Nothing.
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
        ''' IdMarcaColumn is the Integer column created in InitClass. Using it for row(column) reads
        ''' avoids passing the name string each time.
        ''' </summary>
        Public ReadOnly Property IdMarcaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdMarca
            End Get
        End Property

        Public ReadOnly Property NombreMarcaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreMarca
            End Get
        End Property

        ''' <summary>
        ''' ComisionPorVenta is Decimal. A value of 2.5 is stored as exactly 2.5, with no
        ''' floating-point drift.
        ''' </summary>
        Public ReadOnly Property ComisionPorVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComisionPorVenta
            End Get
        End Property

        ''' <summary>
        ''' Rebinds IdMarca, NombreMarca and ComisionPorVenta by name from Columns. Afterwards the
        ''' accessors return the columns that already exist, not the ones InitClass would make.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIdMarca = MyBase.Columns("IdMarca")
            Me.columnNombreMarca = MyBase.Columns("NombreMarca")
            Me.columnComisionPorVenta = MyBase.Columns("ComisionPorVenta")
        End Sub

        ''' <summary>
        ''' Adds the columns in ordinal order: 0 IdMarca (Integer), 1 NombreMarca (String), 2
        ''' ComisionPorVenta (Decimal). None has an expression, so all three hold stored values.
        ''' </summary>
        Private Sub InitClass()
            Me.columnIdMarca = New Global.System.Data.DataColumn("IdMarca", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            ' Columns.Add throws DuplicateNameException if a column named IdMarca already exists.
            ' InitClass can therefore only run on a table that does not yet have these columns.
            MyBase.Columns.Add(Me.columnIdMarca)
            Me.columnNombreMarca = New Global.System.Data.DataColumn("NombreMarca", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreMarca)
            Me.columnComisionPorVenta = New Global.System.Data.DataColumn("ComisionPorVenta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComisionPorVenta)
        End Sub

        ''' <summary>
        ''' Returns a detached MarcasRow with every cell DBNull, because InitClass sets no default
        ''' values.
        ''' </summary>
        Public Function NewMarcasRow() As MarcasRow
            Return CType(Me.NewRow, MarcasRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MarcasRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MarcasRow)
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MarcasDataTable()
        End Function
    End Class

    Partial Public Class MovimientosComprasProductosRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Movement rows only wrap the builder. No typed table field is cached here.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class MovimientosDeCajaRow

        ''' <summary>
        ''' Caches the owning MovimientosDeCajaDataTable for the row's typed members. The cast
        ''' happens before any of those members can be read.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMovimientosDeCaja = CType(Me.Table, MovimientosDeCajaDataTable)
        End Sub
    End Class

    Partial Public Class ParametrosDataTable

        ''' <summary>
        ''' ValorParametro holds each parameter's value. InitClass below creates it as a String
        ''' column, so every value is text.
        ''' </summary>
        Public ReadOnly Property ValorParametroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValorParametro
            End Get
        End Property

        ''' <summary>
        ''' Categoria is also a String column. The property returns the bound column object.
        ''' </summary>
        Public ReadOnly Property CategoriaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategoria
            End Get
        End Property

        ''' <summary>
        ''' Plain RowChanging subscribers run before the typed ParametrosRowChanging subscribers
        ''' because the base call comes first. An exception from either one cancels the change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ParametrosRowChanging(Me, New ParametrosRowChangeEvent(CType(e.Row, ParametrosRow), e.Action))
        End Sub

        ''' <summary>
        ''' RowChanged is raised once the change is applied. Its action tells Add from Change, and
        ''' it is Commit after AcceptChanges.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ParametrosRowChanged(Me, New ParametrosRowChangeEvent(CType(e.Row, ParametrosRow), e.Action))
        End Sub

        ''' <summary>
        ''' Delete on a Parametros row raises the base event and then the typed Deleting event, both
        ''' with action Delete, before the row's state changes.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ParametrosRowDeleting(Me, New ParametrosRowChangeEvent(CType(e.Row, ParametrosRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after the delete. An Added row is gone entirely, while an Unchanged or Modified
        ''' row stays in Rows as Deleted until AcceptChanges.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ParametrosRowDeleted(Me, New ParametrosRowChangeEvent(CType(e.Row, ParametrosRow), e.Action))
        End Sub

        ''' <summary>
        ''' Binds the five Parametros fields by name. "idParametro" keeps its lower-case initial,
        ''' unlike the other four names.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnidParametro = MyBase.Columns("idParametro")
            Me.columnNombreParametro = MyBase.Columns("NombreParametro")
            Me.columnTipoParametro = MyBase.Columns("TipoParametro")
            Me.columnValorParametro = MyBase.Columns("ValorParametro")
            Me.columnCategoria = MyBase.Columns("Categoria")
        End Sub

        ''' <summary>
        ''' All five columns are String, so every setting, numeric or not, is stored as text and
        ''' each reader parses it. The order puts idParametro at ordinal 0 and Categoria at ordinal
        ''' 4.
        ''' </summary>
        Private Sub InitClass()
            Me.columnidParametro = New Global.System.Data.DataColumn("idParametro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidParametro)
            Me.columnNombreParametro = New Global.System.Data.DataColumn("NombreParametro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreParametro)
            Me.columnTipoParametro = New Global.System.Data.DataColumn("TipoParametro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoParametro)
            Me.columnValorParametro = New Global.System.Data.DataColumn("ValorParametro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValorParametro)
            Me.columnCategoria = New Global.System.Data.DataColumn("Categoria", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategoria)
        End Sub

        ''' <summary>
        ''' Each Parametros row comes back as Object and must be cast to ParametrosRow before typed
        ''' members are used.
        ''' </summary>
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' A new ParametrosRow is detached, with all five cells DBNull until values are set and it
        ''' is passed to Rows.Add.
        ''' </summary>
        Public Function NewParametrosRow() As ParametrosRow
            Return CType(Me.NewRow, ParametrosRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ParametrosRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ParametrosRow)
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ParametrosDataTable()
        End Function
    End Class

    Partial Public Class ProductosRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' ProductosRow passes its builder straight to DataRow. The row reads its values from the
        ''' record the builder names.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class ResumenAnualDeCajaDataTable

        ''' <summary>
        ''' Builds "ResumenAnualDeCaja". Its column accessors cover IdCuentaCaja and
        ''' NombreCuentaCaja, the twelve months Enero to Diciembre, and Total.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "ResumenAnualDeCaja"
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

        Public ReadOnly Property IdCuentaCajaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdCuentaCaja
            End Get
        End Property

        Public ReadOnly Property NombreCuentaCajaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreCuentaCaja
            End Get
        End Property

        ''' <summary>
        ''' One accessor per month, Enero through Diciembre, twelve in all. Each returns the column
        ''' object for that month.
        ''' </summary>
        Public ReadOnly Property EneroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnero
            End Get
        End Property

        Public ReadOnly Property FebreroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFebrero
            End Get
        End Property

        Public ReadOnly Property MarzoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarzo
            End Get
        End Property

        Public ReadOnly Property AbrilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbril
            End Get
        End Property

        Public ReadOnly Property MayoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMayo
            End Get
        End Property

        Public ReadOnly Property JunioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJunio
            End Get
        End Property

        Public ReadOnly Property JulioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJulio
            End Get
        End Property

        Public ReadOnly Property AgostoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgosto
            End Get
        End Property

        Public ReadOnly Property SeptiembreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeptiembre
            End Get
        End Property

        Public ReadOnly Property OctubreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOctubre
            End Get
        End Property

        Public ReadOnly Property NoviembreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoviembre
            End Get
        End Property

        Public ReadOnly Property DiciembreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiciembre
            End Get
        End Property

        ''' <summary>
        ''' TotalColumn is one more stored column. Reading it gives the value that was loaded, not a
        ''' sum of the month values computed here.
        ''' </summary>
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property

        ''' <summary>
        ''' Typed change events for ResumenAnualDeCaja rows. Handlers receive the table as sender.
        ''' </summary>
        Public Event ResumenAnualDeCajaRowChanging As ResumenAnualDeCajaRowChangeEventHandler

        Public Event ResumenAnualDeCajaRowChanged As ResumenAnualDeCajaRowChangeEventHandler

        Public Event ResumenAnualDeCajaRowDeleting As ResumenAnualDeCajaRowChangeEventHandler
    End Class

    Partial Public Class RubrosDataTable
        Inherits Global.System.Data.TypedTableBase(Of RubrosRow)
        ''' <summary>
        ''' Two fields, IdRubro and NombreRubro, set by InitClass or by InitVars.
        ''' </summary>
        Private columnIdRubro As Global.System.Data.DataColumn
        Private columnNombreRubro As Global.System.Data.DataColumn

        ''' <summary>
        ''' Creates "Rubros" with its two columns ready. EndInit closes the initialization that
        ''' BeginInit opened before InitClass.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "Rubros"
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

        Public ReadOnly Property IdRubroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdRubro
            End Get
        End Property

        Public ReadOnly Property NombreRubroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreRubro
            End Get
        End Property

        ''' <summary>
        ''' Reads both column fields again from Columns by name, replacing whatever InitClass stored
        ''' in them.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIdRubro = MyBase.Columns("IdRubro")
            Me.columnNombreRubro = MyBase.Columns("NombreRubro")
        End Sub

        ''' <summary>
        ''' IdRubro (Integer) gets ordinal 0 and NombreRubro (String) gets ordinal 1. Neither column
        ''' is made a key or unique here, so duplicate IdRubro values are accepted.
        ''' </summary>
        Private Sub InitClass()
            Me.columnIdRubro = New Global.System.Data.DataColumn("IdRubro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdRubro)
            Me.columnNombreRubro = New Global.System.Data.DataColumn("NombreRubro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreRubro)
        End Sub

        ''' <summary>
        ''' Returns a detached RubrosRow with both cells DBNull.
        ''' </summary>
        Public Function NewRubrosRow() As RubrosRow
            Return CType(Me.NewRow, RubrosRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RubrosRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RubrosRow)
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RubrosDataTable()
        End Function
    End Class

    Partial Public Class SaldosCtaCteClientesDataTable

        ''' <summary>
        ''' The SaldosCtaCteClientes copy constructor copies settings only, not columns. The Total,
        ''' Saldo and SaldoVencido accessors therefore return Nothing until InitVars binds them.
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
        ''' Ten accessors follow, one per column. InitClass below creates all ten columns as String.
        ''' </summary>
        Public ReadOnly Property TipoDocVendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDocVendedor
            End Get
        End Property

        Public ReadOnly Property NombreVendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreVendedor
            End Get
        End Property

        Public ReadOnly Property NroDocVendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNroDocVendedor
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

        ''' <summary>
        ''' Total is a String column, so sorting or filtering on it compares text: "100" orders
        ''' before "20".
        ''' </summary>
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property

        Public ReadOnly Property SaldoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaldo
            End Get
        End Property

        Public ReadOnly Property SaldoVencidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaldoVencido
            End Get
        End Property

        Public ReadOnly Property NombreZonaGeograficaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreZonaGeografica
            End Get
        End Property

        ''' <summary>
        ''' Base handlers run first, then SaldosCtaCteClientesRowChanging with the cast row. The
        ''' action tells which kind of change is pending.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent SaldosCtaCteClientesRowChanging(Me, New SaldosCtaCteClientesRowChangeEvent(CType(e.Row, SaldosCtaCteClientesRow), e.Action))
        End Sub

        ''' <summary>
        ''' Typed subscribers to the SaldosCtaCteClientes RowChanged event run after the plain ones
        ''' and see the row with the change already applied.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent SaldosCtaCteClientesRowChanged(Me, New SaldosCtaCteClientesRowChangeEvent(CType(e.Row, SaldosCtaCteClientesRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent SaldosCtaCteClientesRowDeleting(Me, New SaldosCtaCteClientesRowChangeEvent(CType(e.Row, SaldosCtaCteClientesRow), e.Action))
        End Sub

        ''' <summary>
        ''' The delete events follow the same base-first order. After the delete, values of an
        ''' existing row can be read only through DataRowVersion.Original.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent SaldosCtaCteClientesRowDeleted(Me, New SaldosCtaCteClientesRowChangeEvent(CType(e.Row, SaldosCtaCteClientesRow), e.Action))
        End Sub

        ''' <summary>
        ''' Binds the ten fields by name. InitClass below creates the same ten names, so either path
        ''' leaves the fields pointing at real columns.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnTipoDocVendedor = MyBase.Columns("TipoDocVendedor")
            Me.columnNombreVendedor = MyBase.Columns("NombreVendedor")
            Me.columnNroDocVendedor = MyBase.Columns("NroDocVendedor")
            Me.columnTipoDocCliente = MyBase.Columns("TipoDocCliente")
            Me.columnNroDocCliente = MyBase.Columns("NroDocCliente")
            Me.columnNombreCliente = MyBase.Columns("NombreCliente")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnSaldo = MyBase.Columns("Saldo")
            Me.columnSaldoVencido = MyBase.Columns("SaldoVencido")
            Me.columnNombreZonaGeografica = MyBase.Columns("NombreZonaGeografica")
        End Sub

        ''' <summary>
        ''' Every column here is String, amounts included. Total, Saldo and SaldoVencido hold text,
        ''' so a reader must parse them, with a known culture, before any arithmetic.
        ''' </summary>
        Private Sub InitClass()
            Me.columnTipoDocVendedor = New Global.System.Data.DataColumn("TipoDocVendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDocVendedor)
            Me.columnNombreVendedor = New Global.System.Data.DataColumn("NombreVendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreVendedor)
            Me.columnNroDocVendedor = New Global.System.Data.DataColumn("NroDocVendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNroDocVendedor)
            Me.columnTipoDocCliente = New Global.System.Data.DataColumn("TipoDocCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDocCliente)
            Me.columnNroDocCliente = New Global.System.Data.DataColumn("NroDocCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNroDocCliente)
            Me.columnNombreCliente = New Global.System.Data.DataColumn("NombreCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreCliente)
            ' Total is created as String. Summing it over the table means parsing each value, for
            ' example reading "1500.50" as 1500.50 under a culture that uses the point as decimal
            ' separator.
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnSaldo = New Global.System.Data.DataColumn("Saldo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaldo)
            Me.columnSaldoVencido = New Global.System.Data.DataColumn("SaldoVencido", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaldoVencido)
            Me.columnNombreZonaGeografica = New Global.System.Data.DataColumn("NombreZonaGeografica", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreZonaGeografica)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Returns a detached SaldosCtaCteClientesRow whose ten cells start as DBNull.
        ''' </summary>
        Public Function NewSaldosCtaCteClientesRow() As SaldosCtaCteClientesRow
            Return CType(Me.NewRow, SaldosCtaCteClientesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SaldosCtaCteClientesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SaldosCtaCteClientesRow)
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SaldosCtaCteClientesDataTable()
        End Function
    End Class

    Partial Public Class SaldosCtaCteClientesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class SaldosCtaCteProveedoresDataTable

        ''' <summary>
        ''' Builds "SaldosCtaCteProveedores" the same way as SaldosCtaCteClientes: the name first,
        ''' then the columns in InitClass.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "SaldosCtaCteProveedores"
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

        Public ReadOnly Property TipoDocProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDocProveedor
            End Get
        End Property

        Public ReadOnly Property NroDocProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNroDocProveedor
            End Get
        End Property

        Public ReadOnly Property NombreProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreProveedor
            End Get
        End Property

        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property

        Public ReadOnly Property SaldoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaldo
            End Get
        End Property

        Public ReadOnly Property SaldoVencidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaldoVencido
            End Get
        End Property

        ''' <summary>
        ''' Events that carry the SaldosCtaCteProveedores row typed, with the table as sender.
        ''' </summary>
        Public Event SaldosCtaCteProveedoresRowChanging As SaldosCtaCteProveedoresRowChangeEventHandler

        Public Event SaldosCtaCteProveedoresRowChanged As SaldosCtaCteProveedoresRowChangeEventHandler

        Public Event SaldosCtaCteProveedoresRowDeleting As SaldosCtaCteProveedoresRowChangeEventHandler

        Public Event SaldosCtaCteProveedoresRowDeleted As SaldosCtaCteProveedoresRowChangeEventHandler

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
    End Class

    Partial Public Class SaldosCtaCteProveedoresRow

        ''' <summary>
        ''' Caches the SaldosCtaCteProveedoresDataTable for the row's own typed members.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSaldosCtaCteProveedores = CType(Me.Table, SaldosCtaCteProveedoresDataTable)
        End Sub
    End Class

    Partial Public Class SubRubrosRow

        ''' <summary>
        ''' SubRubros rows cache their table the same way. The cast runs in the constructor, before
        ''' the row can be added anywhere.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSubRubros = CType(Me.Table, SubRubrosDataTable)
        End Sub
    End Class

    Partial Public Class TareasDataTable
        Inherits Global.System.Data.TypedTableBase(Of TareasRow)
        Private columnId As Global.System.Data.DataColumn
        Private columnFecha As Global.System.Data.DataColumn
        Private columnTarea As Global.System.Data.DataColumn

        ''' <summary>
        ''' The Tareas table is complete once New returns: InitClass adds Id, Fecha and Tarea inside
        ''' the BeginInit/EndInit bracket.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "Tareas"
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

        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property

        Public ReadOnly Property FechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFecha
            End Get
        End Property

        Public ReadOnly Property TareaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarea
            End Get
        End Property

        ''' <summary>
        ''' Binds Id, Fecha and Tarea by name. Each field is replaced even if InitClass had already
        ''' set it.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnFecha = MyBase.Columns("Fecha")
            Me.columnTarea = MyBase.Columns("Tarea")
        End Sub

        ''' <summary>
        ''' Id is Integer, Fecha is Date and Tarea is String. AutoIncrement is not set on Id, so
        ''' each Id stays DBNull unless the code filling the table supplies it.
        ''' </summary>
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnFecha = New Global.System.Data.DataColumn("Fecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFecha)
            Me.columnTarea = New Global.System.Data.DataColumn("Tarea", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTarea)
        End Sub

        ''' <summary>
        ''' Returns a detached TareasRow. Id, Fecha and Tarea are all DBNull until set, because no
        ''' defaults exist.
        ''' </summary>
        Public Function NewTareasRow() As TareasRow
            Return CType(Me.NewRow, TareasRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TareasRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TareasRow)
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TareasDataTable()
        End Function
    End Class

    Partial Public Class TopVentasProductosDataTable
        Inherits Global.System.Data.TypedTableBase(Of TopVentasProductosRow)
        Private columnIdProducto As Global.System.Data.DataColumn
        Private columnNombreProducto As Global.System.Data.DataColumn
        Private columnCantidad As Global.System.Data.DataColumn

        ''' <summary>
        ''' Builds "TopVentasProductos" ready for rows: IdProducto, NombreProducto and Cantidad
        ''' exist once New returns.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "TopVentasProductos"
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

        Public ReadOnly Property IdProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdProducto
            End Get
        End Property

        Public ReadOnly Property NombreProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreProducto
            End Get
        End Property

        ''' <summary>
        ''' Cantidad is an Integer column, as created in InitClass, so it holds whole counts only.
        ''' </summary>
        Public ReadOnly Property CantidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantidad
            End Get
        End Property

        ''' <summary>
        ''' Rebinds IdProducto, NombreProducto and Cantidad from Columns by name.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIdProducto = MyBase.Columns("IdProducto")
            Me.columnNombreProducto = MyBase.Columns("NombreProducto")
            Me.columnCantidad = MyBase.Columns("Cantidad")
        End Sub

        ''' <summary>
        ''' Ordinals are IdProducto 0, NombreProducto 1 and Cantidad 2. IdProducto is Integer here,
        ''' while VentasProductosRow.IdProducto reads as String, so matching rows between the two
        ''' tables needs a conversion.
        ''' </summary>
        Private Sub InitClass()
            Me.columnIdProducto = New Global.System.Data.DataColumn("IdProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdProducto)
            Me.columnNombreProducto = New Global.System.Data.DataColumn("NombreProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreProducto)
            Me.columnCantidad = New Global.System.Data.DataColumn("Cantidad", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantidad)
        End Sub

        Public Function NewTopVentasProductosRow() As TopVentasProductosRow
            Return CType(Me.NewRow, TopVentasProductosRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TopVentasProductosRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TopVentasProductosRow)
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TopVentasProductosDataTable()
        End Function
    End Class

    Partial Public Class TransportistasRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Transportistas rows pass their builder to DataRow and cache nothing.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class UnidadesDeMedidasDataTable

        ''' <summary>
        ''' IdUnidadDeMedida is a String column, as created in InitClass, so unit ids are compared
        ''' as text.
        ''' </summary>
        Public ReadOnly Property IdUnidadDeMedidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdUnidadDeMedida
            End Get
        End Property

        ''' <summary>
        ''' Base RowChanging handlers run first, then UnidadesDeMedidasRowChanging. An exception in
        ''' either one cancels the pending change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent UnidadesDeMedidasRowChanging(Me, New UnidadesDeMedidasRowChangeEvent(CType(e.Row, UnidadesDeMedidasRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent UnidadesDeMedidasRowChanged(Me, New UnidadesDeMedidasRowChangeEvent(CType(e.Row, UnidadesDeMedidasRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent UnidadesDeMedidasRowDeleting(Me, New UnidadesDeMedidasRowChangeEvent(CType(e.Row, UnidadesDeMedidasRow), e.Action))
        End Sub

        ''' <summary>
        ''' After a delete, the typed UnidadesDeMedidasRowDeleted subscribers run last, after the
        ''' plain RowDeleted handlers.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent UnidadesDeMedidasRowDeleted(Me, New UnidadesDeMedidasRowChangeEvent(CType(e.Row, UnidadesDeMedidasRow), e.Action))
        End Sub

        ''' <summary>
        ''' Rebinds the three fields by name from Columns.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIdUnidadDeMedida = MyBase.Columns("IdUnidadDeMedida")
            Me.columnNombreUnidadDeMedida = MyBase.Columns("NombreUnidadDeMedida")
            Me.columnConversionAKilos = MyBase.Columns("ConversionAKilos")
        End Sub

        ''' <summary>
        ''' All three columns are String, ConversionAKilos included. A value such as "0.5" in
        ''' ConversionAKilos must be parsed, with a culture whose decimal separator is the point,
        ''' before it is used in a calculation.
        ''' </summary>
        Private Sub InitClass()
            Me.columnIdUnidadDeMedida = New Global.System.Data.DataColumn("IdUnidadDeMedida", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdUnidadDeMedida)
            Me.columnNombreUnidadDeMedida = New Global.System.Data.DataColumn("NombreUnidadDeMedida", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreUnidadDeMedida)
            Me.columnConversionAKilos = New Global.System.Data.DataColumn("ConversionAKilos", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConversionAKilos)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Function NewUnidadesDeMedidasRow() As UnidadesDeMedidasRow
            Return CType(Me.NewRow, UnidadesDeMedidasRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UnidadesDeMedidasRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UnidadesDeMedidasRow)
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New UnidadesDeMedidasDataTable()
        End Function
    End Class

    Partial Public Class UnidadesDeMedidasRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class UtilidadesPorClienteDataTable

        ''' <summary>
        ''' Builds "UtilidadesPorCliente". Once EndInit returns, its seven String columns exist.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "UtilidadesPorCliente"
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

        Public ReadOnly Property TipoDocClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDocCliente
            End Get
        End Property

        Public ReadOnly Property NombreClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreCliente
            End Get
        End Property

        Public ReadOnly Property NroDocClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNroDocCliente
            End Get
        End Property

        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property

        Public ReadOnly Property UtilidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUtilidad
            End Get
        End Property

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent UtilidadesPorClienteRowChanging(Me, New UtilidadesPorClienteRowChangeEvent(CType(e.Row, UtilidadesPorClienteRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent UtilidadesPorClienteRowChanged(Me, New UtilidadesPorClienteRowChangeEvent(CType(e.Row, UtilidadesPorClienteRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent UtilidadesPorClienteRowDeleting(Me, New UtilidadesPorClienteRowChangeEvent(CType(e.Row, UtilidadesPorClienteRow), e.Action))
        End Sub

        ''' <summary>
        ''' After the deletion the typed event still carries the row object. For an existing row,
        ''' the current values are gone and the Original values remain.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent UtilidadesPorClienteRowDeleted(Me, New UtilidadesPorClienteRowChangeEvent(CType(e.Row, UtilidadesPorClienteRow), e.Action))
        End Sub

        ''' <summary>
        ''' Binds the seven fields, Margen among them, by name from Columns.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnIdSucursal = MyBase.Columns("IdSucursal")
            Me.columnTipoDocCliente = MyBase.Columns("TipoDocCliente")
            Me.columnNombreCliente = MyBase.Columns("NombreCliente")
            Me.columnNroDocCliente = MyBase.Columns("NroDocCliente")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnUtilidad = MyBase.Columns("Utilidad")
            Me.columnMargen = MyBase.Columns("Margen")
        End Sub

        ''' <summary>
        ''' Seven String columns, in ordinal order from IdSucursal at 0 to Margen at 6. IdSucursal
        ''' is an Integer column in CuentasCorrientesDH but text here, so relating the two tables on
        ''' it needs a conversion.
        ''' </summary>
        Private Sub InitClass()
            Me.columnIdSucursal = New Global.System.Data.DataColumn("IdSucursal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdSucursal)
            Me.columnTipoDocCliente = New Global.System.Data.DataColumn("TipoDocCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDocCliente)
            Me.columnNombreCliente = New Global.System.Data.DataColumn("NombreCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreCliente)
            Me.columnNroDocCliente = New Global.System.Data.DataColumn("NroDocCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNroDocCliente)
            ' Total, Utilidad and Margen are text, so a DataView sort on Margen places "10" before
            ' "9".
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnUtilidad = New Global.System.Data.DataColumn("Utilidad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUtilidad)
            Me.columnMargen = New Global.System.Data.DataColumn("Margen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMargen)
        End Sub

        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Function NewUtilidadesPorClienteRow() As UtilidadesPorClienteRow
            Return CType(Me.NewRow, UtilidadesPorClienteRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UtilidadesPorClienteRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UtilidadesPorClienteRow)
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New UtilidadesPorClienteDataTable()
        End Function
    End Class

    Partial Public Class UtilidadesPorClienteRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class VentasObservacionesRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' A typed handle on the owning table. It is set once in the constructor and used by every
        ''' property of this row to reach its column objects.
        ''' </summary>
        Private tableVentasObservaciones As VentasObservacionesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVentasObservaciones = CType(Me.Table, VentasObservacionesDataTable)
        End Sub

        ''' <summary>
        ''' Reads the cell through the cached column and casts it to Integer. A DBNull cell makes
        ''' CType throw InvalidCastException, which is rethrown as StrongTypingException naming the
        ''' column and the table.
        ''' </summary>
        Public Property IdSucursal() As Integer
            Get
                Try
                    Return CType(Me(Me.tableVentasObservaciones.IdSucursalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    ' The caught InvalidCastException is kept as the InnerException.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdSucursal' in table 'VentasObservaciones' is DBNull.", e)
                End Try
            End Get
            Set
                ' Outside BeginEdit, the assignment takes effect at once and raises the table's
                ' column and row change events. A value that cannot be stored as the column's
                ' DataType throws ArgumentException.
                Me(Me.tableVentasObservaciones.IdSucursalColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' String columns follow the same rule: CType cannot convert DBNull to String, so this
        ''' getter throws StrongTypingException instead of returning Nothing.
        ''' </summary>
        Public Property IdTipoComprobante() As String
            Get
                Try
                    Return CType(Me(Me.tableVentasObservaciones.IdTipoComprobanteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdTipoComprobante' in table 'VentasObservaciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasObservaciones.IdTipoComprobanteColumn) = value
            End Set
        End Property

        Public Property Letra() As String
            Get
                Try
                    Return CType(Me(Me.tableVentasObservaciones.LetraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Letra' in table 'VentasObservaciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasObservaciones.LetraColumn) = value
            End Set
        End Property

        Public Property CentroEmisor() As Integer
            Get
                Try
                    Return CType(Me(Me.tableVentasObservaciones.CentroEmisorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CentroEmisor' in table 'VentasObservaciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasObservaciones.CentroEmisorColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' NumeroComprobante is read as Long, so a number beyond the Integer range, such as
        ''' 3000000000, is returned intact.
        ''' </summary>
        Public Property NumeroComprobante() As Long
            Get
                Try
                    Return CType(Me(Me.tableVentasObservaciones.NumeroComprobanteColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumeroComprobante' in table 'VentasObservaciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasObservaciones.NumeroComprobanteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Linea follows the same DBNull rule. Callers that may meet empty cells should test
        ''' IsNull(LineaColumn) before reading.
        ''' </summary>
        Public Property Linea() As Integer
            Get
                Try
                    Return CType(Me(Me.tableVentasObservaciones.LineaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Linea' in table 'VentasObservaciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasObservaciones.LineaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' To clear this cell, assign DBNull.Value through the row indexer. This getter then throws
        ''' until a value is set again.
        ''' </summary>
        Public Property Observacion() As String
            Get
                Try
                    Return CType(Me(Me.tableVentasObservaciones.ObservacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Observacion' in table 'VentasObservaciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasObservaciones.ObservacionColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class VentasProductosRow

        ''' <summary>
        ''' VentasProductos rows cache their typed table the same way VentasObservaciones rows do.
        ''' Every property below goes through tableVentasProductos.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVentasProductos = CType(Me.Table, VentasProductosDataTable)
        End Sub

        ''' <summary>
        ''' Same getter and setter pattern as VentasObservacionesRow: a cast on read,
        ''' StrongTypingException on DBNull, and assignment through the indexer on write.
        ''' </summary>
        Public Property IdSucursal() As Integer
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.IdSucursalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdSucursal' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.IdSucursalColumn) = value
            End Set
        End Property

        Public Property IdTipoComprobante() As String
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.IdTipoComprobanteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdTipoComprobante' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.IdTipoComprobanteColumn) = value
            End Set
        End Property

        Public Property Letra() As String
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.LetraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Letra' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.LetraColumn) = value
            End Set
        End Property

        Public Property CentroEmisor() As Integer
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.CentroEmisorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CentroEmisor' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.CentroEmisorColumn) = value
            End Set
        End Property

        Public Property NumeroComprobante() As Long
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.NumeroComprobanteColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumeroComprobante' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.NumeroComprobanteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' IdProducto is read as String here, whereas TopVentasProductos holds IdProducto as
        ''' Integer, so comparing the two needs a conversion on one side.
        ''' </summary>
        Public Property IdProducto() As String
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.IdProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdProducto' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.IdProductoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Cantidad is read as Decimal, so a fractional quantity such as 2.5 comes back exact.
        ''' </summary>
        Public Property Cantidad() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.CantidadColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantidad' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.CantidadColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Precio, Descuento and the other amounts are Decimal reads of stored cells. Nothing in
        ''' this row combines them into ImporteTotal.
        ''' </summary>
        Public Property Precio() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.PrecioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Precio' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.PrecioColumn) = value
            End Set
        End Property

        Public Property Descuento() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.DescuentoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descuento' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.DescuentoColumn) = value
            End Set
        End Property

        Public Property DescuentoProducto() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.DescuentoProductoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescuentoProducto' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.DescuentoProductoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DescuentoProductoPorc1 and DescuentoProductoPorc2 are two separate Decimal values. This
        ''' row only stores them and applies neither.
        ''' </summary>
        Public Property DescuentoProductoPorc1() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.DescuentoProductoPorc1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescuentoProductoPorc1' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.DescuentoProductoPorc1Column) = value
            End Set
        End Property

        Public Property DescuentoProductoPorc2() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.DescuentoProductoPorc2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescuentoProductoPorc2' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.DescuentoProductoPorc2Column) = value
            End Set
        End Property

        Public Property ImporteTotal() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.ImporteTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ImporteTotal' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.ImporteTotalColumn) = value
            End Set
        End Property

        Public Property NombreProducto() As String
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.NombreProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreProducto' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.NombreProductoColumn) = value
            End Set
        End Property

        Public Property NroLinea() As Integer
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.NroLineaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NroLinea' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.NroLineaColumn) = value
            End Set
        End Property

        Public Property PrecioNeto() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.PrecioNetoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrecioNeto' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.PrecioNetoColumn) = value
            End Set
        End Property

        Public Property AlicuotaImpuesto() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.AlicuotaImpuestoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlicuotaImpuesto' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.AlicuotaImpuestoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Reads the column exposed by DescRecGeneralProductoColumn in the VentasProductosDataTable
        ''' part below.
        ''' </summary>
        Public Property DescRecGeneralProducto() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.DescRecGeneralProductoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescRecGeneralProducto' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.DescRecGeneralProductoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' ImporteTotalNeto is separate from ImporteTotal. Both are plain reads of stored cells,
        ''' with no calculation in the row.
        ''' </summary>
        Public Property ImporteTotalNeto() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableVentasProductos.ImporteTotalNetoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ImporteTotalNeto' in table 'VentasProductos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasProductos.ImporteTotalNetoColumn) = value
            End Set
        End Property
    End Class

    Partial Public Class VentasProductosDataTable

        ''' <summary>
        ''' Field for the DescRecGeneralProducto column. The row properties above reach it through
        ''' DescRecGeneralProductoColumn.
        ''' </summary>
        Private columnDescRecGeneralProducto As Global.System.Data.DataColumn

        Private columnImporteTotalNeto As Global.System.Data.DataColumn

        ''' <summary>
        ''' Exposes the field both to VentasProductosRow.DescRecGeneralProducto and to any caller
        ''' that needs the column object.
        ''' </summary>
        Public ReadOnly Property DescRecGeneralProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescRecGeneralProducto
            End Get
        End Property

        ''' <summary>
        ''' Same role for ImporteTotalNeto, which VentasProductosRow.ImporteTotalNeto reads through
        ''' it.
        ''' </summary>
        Public ReadOnly Property ImporteTotalNetoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporteTotalNeto
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for the typed row events. The sender is the table that raised the event,
    ''' and e carries the typed row together with the DataRowAction.
    ''' </summary>
    Public Delegate Sub CategoriasRowChangeEventHandler(ByVal sender As Object, ByVal e As CategoriasRowChangeEvent)

    Public Delegate Sub ChequesRowChangeEventHandler(ByVal sender As Object, ByVal e As ChequesRowChangeEvent)

    ''' <summary>
    ''' Matches the four typed events declared on ClientesDataTable above.
    ''' </summary>
    Public Delegate Sub ClientesRowChangeEventHandler(ByVal sender As Object, ByVal e As ClientesRowChangeEvent)

    Public Delegate Sub CobranzasaRealizarRowChangeEventHandler(ByVal sender As Object, ByVal e As CobranzasaRealizarRowChangeEvent)

    ''' <summary>
    ''' Used by the four Compras events. A handler receives e.Row already typed as ComprasRow.
    ''' </summary>
    Public Delegate Sub ComprasRowChangeEventHandler(ByVal sender As Object, ByVal e As ComprasRowChangeEvent)

    Public Delegate Sub ComprasProductosRowChangeEventHandler(ByVal sender As Object, ByVal e As ComprasProductosRowChangeEvent)

    Public Delegate Sub CuentasCorrientesRowChangeEventHandler(ByVal sender As Object, ByVal e As CuentasCorrientesRowChangeEvent)

    Public Delegate Sub CuentasCorrientesPagosRowChangeEventHandler(ByVal sender As Object, ByVal e As CuentasCorrientesPagosRowChangeEvent)

    Public Delegate Sub CuentasCorrientesPagosDHRowChangeEventHandler(ByVal sender As Object, ByVal e As CuentasCorrientesPagosDHRowChangeEvent)

    Public Delegate Sub CuentasCorrientesProvRowChangeEventHandler(ByVal sender As Object, ByVal e As CuentasCorrientesProvRowChangeEvent)

    Public Delegate Sub CuentasCorrientesProvPagosRowChangeEventHandler(ByVal sender As Object, ByVal e As CuentasCorrientesProvPagosRowChangeEvent)

    Public Delegate Sub CuentasDeCajasRowChangeEventHandler(ByVal sender As Object, ByVal e As CuentasDeCajasRowChangeEvent)

    Public Delegate Sub DepositosRowChangeEventHandler(ByVal sender As Object, ByVal e As DepositosRowChangeEvent)

    Public Delegate Sub DetallePagosAProveedoresRowChangeEventHandler(ByVal sender As Object, ByVal e As DetallePagosAProveedoresRowChangeEvent)

    Public Delegate Sub DetalleRecibosAClientesRowChangeEventHandler(ByVal sender As Object, ByVal e As DetalleRecibosAClientesRowChangeEvent)

    Public Delegate Sub EVentasClientesRowChangeEventHandler(ByVal sender As Object, ByVal e As EVentasClientesRowChangeEvent)

    Public Delegate Sub EmpleadosRowChangeEventHandler(ByVal sender As Object, ByVal e As EmpleadosRowChangeEvent)

    Public Delegate Sub InfDetalleVentasPorVendedorRowChangeEventHandler(ByVal sender As Object, ByVal e As InfDetalleVentasPorVendedorRowChangeEvent)

    Public Delegate Sub InfKilosDetallePorProductosRowChangeEventHandler(ByVal sender As Object, ByVal e As InfKilosDetallePorProductosRowChangeEvent)

    Public Delegate Sub InfKilosTotalesPorClientesRowChangeEventHandler(ByVal sender As Object, ByVal e As InfKilosTotalesPorClientesRowChangeEvent)

    Public Delegate Sub InfKilosTotalesPorMarcasRowChangeEventHandler(ByVal sender As Object, ByVal e As InfKilosTotalesPorMarcasRowChangeEvent)

    Public Delegate Sub InfKilosTotalesPorVendedorRowChangeEventHandler(ByVal sender As Object, ByVal e As InfKilosTotalesPorVendedorRowChangeEvent)

    Public Delegate Sub InfTotalMarcasVentasPorVendedorRowChangeEventHandler(ByVal sender As Object, ByVal e As InfTotalMarcasVentasPorVendedorRowChangeEvent)

    Public Delegate Sub InfTotalVentasPorVendedorRowChangeEventHandler(ByVal sender As Object, ByVal e As InfTotalVentasPorVendedorRowChangeEvent)

    Public Delegate Sub InfVentasDetallePorProductosRowChangeEventHandler(ByVal sender As Object, ByVal e As InfVentasDetallePorProductosRowChangeEvent)

    Public Delegate Sub ListaDePreciosCostoRowChangeEventHandler(ByVal sender As Object, ByVal e As ListaDePreciosCostoRowChangeEvent)

    ''' <summary>
    ''' The ListadoDeStock overrides above raise their events with this signature and pass Me as
    ''' sender.
    ''' </summary>
    Public Delegate Sub ListadoDeStockRowChangeEventHandler(ByVal sender As Object, ByVal e As ListadoDeStockRowChangeEvent)

    Public Delegate Sub ListasDePreciosRowChangeEventHandler(ByVal sender As Object, ByVal e As ListasDePreciosRowChangeEvent)

    Public Delegate Sub LocalidadesRowChangeEventHandler(ByVal sender As Object, ByVal e As LocalidadesRowChangeEvent)

    Public Delegate Sub ModelosRowChangeEventHandler(ByVal sender As Object, ByVal e As ModelosRowChangeEvent)

    Public Delegate Sub MovimientosComprasProductosRowChangeEventHandler(ByVal sender As Object, ByVal e As MovimientosComprasProductosRowChangeEvent)

    Public Delegate Sub MovimientosDeCajaRowChangeEventHandler(ByVal sender As Object, ByVal e As MovimientosDeCajaRowChangeEvent)

    ''' <summary>
    ''' Signature of the Parametros events raised by the four row-change overrides in
    ''' ParametrosDataTable.
    ''' </summary>
    Public Delegate Sub ParametrosRowChangeEventHandler(ByVal sender As Object, ByVal e As ParametrosRowChangeEvent)

    Public Delegate Sub ProductosRowChangeEventHandler(ByVal sender As Object, ByVal e As ProductosRowChangeEvent)

    Public Delegate Sub ProveedoresRowChangeEventHandler(ByVal sender As Object, ByVal e As ProveedoresRowChangeEvent)

    Public Delegate Sub ResumenAnualDeCajaRowChangeEventHandler(ByVal sender As Object, ByVal e As ResumenAnualDeCajaRowChangeEvent)

    ''' <summary>
    ''' Signature of the SaldosCtaCteClientes events raised by that table's four row-change
    ''' overrides.
    ''' </summary>
    Public Delegate Sub SaldosCtaCteClientesRowChangeEventHandler(ByVal sender As Object, ByVal e As SaldosCtaCteClientesRowChangeEvent)

    Public Delegate Sub SaldosCtaCteProveedoresRowChangeEventHandler(ByVal sender As Object, ByVal e As SaldosCtaCteProveedoresRowChangeEvent)

    Public Delegate Sub SubRubrosRowChangeEventHandler(ByVal sender As Object, ByVal e As SubRubrosRowChangeEvent)

    Public Delegate Sub TransportistasRowChangeEventHandler(ByVal sender As Object, ByVal e As TransportistasRowChangeEvent)

    Public Delegate Sub UnidadesDeMedidasRowChangeEventHandler(ByVal sender As Object, ByVal e As UnidadesDeMedidasRowChangeEvent)

    Public Delegate Sub UtilidadesPorClienteRowChangeEventHandler(ByVal sender As Object, ByVal e As UtilidadesPorClienteRowChangeEvent)

    Public Delegate Sub VentasRowChangeEventHandler(ByVal sender As Object, ByVal e As VentasRowChangeEvent)

    Public Delegate Sub VentasObservacionesRowChangeEventHandler(ByVal sender As Object, ByVal e As VentasObservacionesRowChangeEvent)

    Public Delegate Sub VentasProductosRowChangeEventHandler(ByVal sender As Object, ByVal e As VentasProductosRowChangeEvent)

    ''' <summary>
    ''' Pairs a CategoriasRow with the DataRowAction of the change and passes both to
    ''' TypedRowChangeEvent unchanged. The class adds no members of its own.
    ''' </summary>
    Public Class CategoriasRowChangeEvent
        Inherits TypedRowChangeEvent(Of CategoriasRow)
        Public Sub New(ByVal row As CategoriasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class ChequesRowChangeEvent
        Inherits TypedRowChangeEvent(Of ChequesRow)
        Public Sub New(ByVal row As ChequesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' Argument for the Clientes events. The row and the action are held by the base class, not by
    ''' this one.
    ''' </summary>
    Public Class ClientesRowChangeEvent
        Inherits TypedRowChangeEvent(Of ClientesRow)
        Public Sub New(ByVal row As ClientesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class CobranzasaRealizarRowChangeEvent
        Inherits TypedRowChangeEvent(Of CobranzasaRealizarRow)
        Public Sub New(ByVal row As CobranzasaRealizarRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' Compras argument class. The action is, for example, DataRowAction.Add when a new row joins
    ''' the table, Change for an edit and Delete for a delete.
    ''' </summary>
    Public Class ComprasRowChangeEvent
        Inherits TypedRowChangeEvent(Of ComprasRow)
        Public Sub New(ByVal row As ComprasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class ComprasProductosRowChangeEvent
        Inherits TypedRowChangeEvent(Of ComprasProductosRow)
        Public Sub New(ByVal row As ComprasProductosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class CuentasCorrientesRowChangeEvent
        Inherits TypedRowChangeEvent(Of CuentasCorrientesRow)
        Public Sub New(ByVal row As CuentasCorrientesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class CuentasCorrientesPagosRowChangeEvent
        Inherits TypedRowChangeEvent(Of CuentasCorrientesPagosRow)
        Public Sub New(ByVal row As CuentasCorrientesPagosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class CuentasCorrientesPagosDHRowChangeEvent
        Inherits TypedRowChangeEvent(Of CuentasCorrientesPagosDHRow)
        Public Sub New(ByVal row As CuentasCorrientesPagosDHRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class CuentasCorrientesProvRowChangeEvent
        Inherits TypedRowChangeEvent(Of CuentasCorrientesProvRow)
        Public Sub New(ByVal row As CuentasCorrientesProvRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class CuentasCorrientesProvPagosRowChangeEvent
        Inherits TypedRowChangeEvent(Of CuentasCorrientesProvPagosRow)
        Public Sub New(ByVal row As CuentasCorrientesProvPagosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' CuentasDeCajas argument class. An action of Commit means AcceptChanges ran on the row, and
    ''' Rollback means RejectChanges did.
    ''' </summary>
    Public Class CuentasDeCajasRowChangeEvent
        Inherits TypedRowChangeEvent(Of CuentasDeCajasRow)
        Public Sub New(ByVal row As CuentasDeCajasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class DepositosRowChangeEvent
        Inherits TypedRowChangeEvent(Of DepositosRow)
        Public Sub New(ByVal row As DepositosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class DetallePagosAProveedoresRowChangeEvent
        Inherits TypedRowChangeEvent(Of DetallePagosAProveedoresRow)
        Public Sub New(ByVal row As DetallePagosAProveedoresRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class DetalleRecibosAClientesRowChangeEvent
        Inherits TypedRowChangeEvent(Of DetalleRecibosAClientesRow)
        Public Sub New(ByVal row As DetalleRecibosAClientesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class EVentasClientesRowChangeEvent
        Inherits TypedRowChangeEvent(Of EVentasClientesRow)
        Public Sub New(ByVal row As EVentasClientesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class EmpleadosRowChangeEvent
        Inherits TypedRowChangeEvent(Of EmpleadosRow)
        Public Sub New(ByVal row As EmpleadosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class InfDetalleVentasPorVendedorRowChangeEvent
        Inherits TypedRowChangeEvent(Of InfDetalleVentasPorVendedorRow)
        Public Sub New(ByVal row As InfDetalleVentasPorVendedorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class InfKilosDetallePorProductosRowChangeEvent
        Inherits TypedRowChangeEvent(Of InfKilosDetallePorProductosRow)
        Public Sub New(ByVal row As InfKilosDetallePorProductosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class InfKilosTotalesPorClientesRowChangeEvent
        Inherits TypedRowChangeEvent(Of InfKilosTotalesPorClientesRow)
        Public Sub New(ByVal row As InfKilosTotalesPorClientesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class InfKilosTotalesPorMarcasRowChangeEvent
        Inherits TypedRowChangeEvent(Of InfKilosTotalesPorMarcasRow)
        Public Sub New(ByVal row As InfKilosTotalesPorMarcasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class InfKilosTotalesPorVendedorRowChangeEvent
        Inherits TypedRowChangeEvent(Of InfKilosTotalesPorVendedorRow)
        Public Sub New(ByVal row As InfKilosTotalesPorVendedorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class InfTotalMarcasVentasPorVendedorRowChangeEvent
        Inherits TypedRowChangeEvent(Of InfTotalMarcasVentasPorVendedorRow)
        Public Sub New(ByVal row As InfTotalMarcasVentasPorVendedorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class InfTotalVentasPorVendedorRowChangeEvent
        Inherits TypedRowChangeEvent(Of InfTotalVentasPorVendedorRow)
        Public Sub New(ByVal row As InfTotalVentasPorVendedorRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class InfVentasDetallePorProductosRowChangeEvent
        Inherits TypedRowChangeEvent(Of InfVentasDetallePorProductosRow)
        Public Sub New(ByVal row As InfVentasDetallePorProductosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class ListaDePreciosCostoRowChangeEvent
        Inherits TypedRowChangeEvent(Of ListaDePreciosCostoRow)
        Public Sub New(ByVal row As ListaDePreciosCostoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' Created by the ListadoDeStock overrides above, with e.Row cast to ListadoDeStockRow and
    ''' e.Action passed through.
    ''' </summary>
    Public Class ListadoDeStockRowChangeEvent
        Inherits TypedRowChangeEvent(Of ListadoDeStockRow)
        Public Sub New(ByVal row As ListadoDeStockRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class ListasDePreciosRowChangeEvent
        Inherits TypedRowChangeEvent(Of ListasDePreciosRow)
        Public Sub New(ByVal row As ListasDePreciosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' Built by LocalidadesDataTable.OnRowDeleting with the action Delete.
    ''' </summary>
    Public Class LocalidadesRowChangeEvent
        Inherits TypedRowChangeEvent(Of LocalidadesRow)
        Public Sub New(ByVal row As LocalidadesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class ModelosRowChangeEvent
        Inherits TypedRowChangeEvent(Of ModelosRow)
        Public Sub New(ByVal row As ModelosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class MovimientosComprasProductosRowChangeEvent
        Inherits TypedRowChangeEvent(Of MovimientosComprasProductosRow)
        Public Sub New(ByVal row As MovimientosComprasProductosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class MovimientosDeCajaRowChangeEvent
        Inherits TypedRowChangeEvent(Of MovimientosDeCajaRow)
        Public Sub New(ByVal row As MovimientosDeCajaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' Built in each of the four Parametros overrides. The same class serves Changing, Changed,
    ''' Deleting and Deleted, told apart by the event that carries it and by its action.
    ''' </summary>
    Public Class ParametrosRowChangeEvent
        Inherits TypedRowChangeEvent(Of ParametrosRow)
        Public Sub New(ByVal row As ParametrosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class ProductosRowChangeEvent
        Inherits TypedRowChangeEvent(Of ProductosRow)
        Public Sub New(ByVal row As ProductosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class ProveedoresRowChangeEvent
        Inherits TypedRowChangeEvent(Of ProveedoresRow)
        Public Sub New(ByVal row As ProveedoresRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class ResumenAnualDeCajaRowChangeEvent
        Inherits TypedRowChangeEvent(Of ResumenAnualDeCajaRow)
        Public Sub New(ByVal row As ResumenAnualDeCajaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' Used by the SaldosCtaCteClientes overrides for all four row events.
    ''' </summary>
    Public Class SaldosCtaCteClientesRowChangeEvent
        Inherits TypedRowChangeEvent(Of SaldosCtaCteClientesRow)
        Public Sub New(ByVal row As SaldosCtaCteClientesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class SaldosCtaCteProveedoresRowChangeEvent
        Inherits TypedRowChangeEvent(Of SaldosCtaCteProveedoresRow)
        Public Sub New(ByVal row As SaldosCtaCteProveedoresRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class SubRubrosRowChangeEvent
        Inherits TypedRowChangeEvent(Of SubRubrosRow)
        Public Sub New(ByVal row As SubRubrosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class TransportistasRowChangeEvent
        Inherits TypedRowChangeEvent(Of TransportistasRow)
        Public Sub New(ByVal row As TransportistasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' Used by the four UnidadesDeMedidas overrides. The constructor accepts any
    ''' UnidadesDeMedidasRow and does not check the action.
    ''' </summary>
    Public Class UnidadesDeMedidasRowChangeEvent
        Inherits TypedRowChangeEvent(Of UnidadesDeMedidasRow)
        Public Sub New(ByVal row As UnidadesDeMedidasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' Argument for the UtilidadesPorCliente events, built in that table's four overrides.
    ''' </summary>
    Public Class UtilidadesPorClienteRowChangeEvent
        Inherits TypedRowChangeEvent(Of UtilidadesPorClienteRow)
        Public Sub New(ByVal row As UtilidadesPorClienteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class VentasRowChangeEvent
        Inherits TypedRowChangeEvent(Of VentasRow)
        Public Sub New(ByVal row As VentasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class VentasObservacionesRowChangeEvent
        Inherits TypedRowChangeEvent(Of VentasObservacionesRow)
        Public Sub New(ByVal row As VentasObservacionesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' Last of the argument classes. Like the others, it only forwards the row and the action to
    ''' its base.
    ''' </summary>
    Public Class VentasProductosRowChangeEvent
        Inherits TypedRowChangeEvent(Of VentasProductosRow)
        Public Sub New(ByVal row As VentasProductosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' Reacts to changes in a collection. Only a Remove runs the dataset's InitVars again, so Add
    ''' and Refresh leave its cached references as they are.
    ''' </summary>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

End Class

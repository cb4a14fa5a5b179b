' The rest of the typed data set DataSetSocios that its two designer halves leave out: the data set's tables, the
' constructors and row types of the Socios, CtasCtesSocios and InfEstadoDeCuentaSocios tables, and the tables the screens
' bind or fill (InfAuditoriaSocios, RecibosImpresos, GrillaPagosRecibos, GeneraCuotas) with the columns they use.
Partial Public Class DataSetSocios
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Each table field is assigned once, in the constructor, and holds the same instance that is
    ''' put into the base Tables collection. The typed property and a lookup by name such as
    ''' Tables("Socios") therefore reach one object, and rows added through either are seen by both.
    ''' </summary>
    Private tableSocios As SociosDataTable
    Private tableCtasCtesSocios As CtasCtesSociosDataTable
    Private tableInfEstadoDeCuentaSocios As InfEstadoDeCuentaSociosDataTable
    ''' <summary>
    ''' These four tables are built in full in this file, columns included. Their place in the
    ''' constructor fixes their index in Tables: InfAuditoriaSocios is Tables(3) and GeneraCuotas is
    ''' Tables(6), after Socios (0), CtasCtesSocios (1) and InfEstadoDeCuentaSocios (2).
    ''' </summary>
    Private tableInfAuditoriaSocios As InfAuditoriaSociosDataTable
    Private tableRecibosImpresos As RecibosImpresosDataTable
    Private tableGrillaPagosRecibos As GrillaPagosRecibosDataTable
    Private tableGeneraCuotas As GeneraCuotasDataTable

    ''' <summary>
    ''' Builds all seven tables on every construction, so a new DataSetSocios never lacks one of
    ''' them and never starts with rows. Code that reaches a table by position depends on this order
    ''' of Tables.Add calls.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' DataSetName is the name the DataSet uses as the root element when it writes itself as
        ' XML. Changing it changes that root name in any XML that is written or read back.
        Me.DataSetName = "DataSetSocios"
        ' Each table's own constructor has already added its columns when Tables.Add runs, so the
        ' collection never holds a table without its schema.
        Me.tableSocios = New SociosDataTable()
        ' Tables.Add rejects a second table with a name already in the collection. The seven
        ' TableName values set by the table constructors are all different, so every Add here
        ' succeeds.
        MyBase.Tables.Add(Me.tableSocios)
        Me.tableCtasCtesSocios = New CtasCtesSociosDataTable()
        MyBase.Tables.Add(Me.tableCtasCtesSocios)
        Me.tableInfEstadoDeCuentaSocios = New InfEstadoDeCuentaSociosDataTable()
        MyBase.Tables.Add(Me.tableInfEstadoDeCuentaSocios)
        Me.tableInfAuditoriaSocios = New InfAuditoriaSociosDataTable()
        MyBase.Tables.Add(Me.tableInfAuditoriaSocios)
        Me.tableRecibosImpresos = New RecibosImpresosDataTable()
        MyBase.Tables.Add(Me.tableRecibosImpresos)
        Me.tableGrillaPagosRecibos = New GrillaPagosRecibosDataTable()
        MyBase.Tables.Add(Me.tableGrillaPagosRecibos)
        Me.tableGeneraCuotas = New GeneraCuotasDataTable()
        MyBase.Tables.Add(Me.tableGeneraCuotas)
    End Sub

    ''' <summary>
    ''' Read-only, with no setter, so callers cannot replace the table. They fill, clear or read the
    ''' instance the constructor created.
    ''' </summary>
    Public ReadOnly Property Socios() As SociosDataTable
        Get
            Return Me.tableSocios
        End Get
    End Property

    ''' <summary>
    ''' Returns the table the constructor added second, at Tables(1).
    ''' </summary>
    Public ReadOnly Property CtasCtesSocios() As CtasCtesSociosDataTable
        Get
            Return Me.tableCtasCtesSocios
        End Get
    End Property

    ''' <summary>
    ''' Returns the report table whose fifteen columns are defined in
    ''' InfEstadoDeCuentaSociosDataTable.InitClass below.
    ''' </summary>
    Public ReadOnly Property InfEstadoDeCuentaSocios() As InfEstadoDeCuentaSociosDataTable
        Get
            Return Me.tableInfEstadoDeCuentaSocios
        End Get
    End Property

    ''' <summary>
    ''' Returns the audit table. Only its first 21 columns have typed properties on
    ''' InfAuditoriaSociosRow.
    ''' </summary>
    Public ReadOnly Property InfAuditoriaSocios() As InfAuditoriaSociosDataTable
        Get
            Return Me.tableInfAuditoriaSocios
        End Get
    End Property

    ''' <summary>
    ''' Returns the table whose rows each carry three sets of the same printed fields.
    ''' </summary>
    Public ReadOnly Property RecibosImpresos() As RecibosImpresosDataTable
        Get
            Return Me.tableRecibosImpresos
        End Get
    End Property

    ''' <summary>
    ''' Returns the grid table, the only one here whose Observacion column has a default value.
    ''' </summary>
    Public ReadOnly Property GrillaPagosRecibos() As GrillaPagosRecibosDataTable
        Get
            Return Me.tableGrillaPagosRecibos
        End Get
    End Property

    ''' <summary>
    ''' Returns the table whose column order differs from GrillaPagosRecibos at positions 2 and 3.
    ''' </summary>
    Public ReadOnly Property GeneraCuotas() As GeneraCuotasDataTable
        Get
            Return Me.tableGeneraCuotas
        End Get
    End Property

    Partial Public Class SociosDataTable
        ''' <summary>
        ''' Handlers of these three events receive a SociosRowChangeEvent, which types the row as
        ''' SociosRow, instead of the untyped DataRowChangeEventArgs. The names follow the Changing,
        ''' Changed and Deleting stages of a row change.
        ''' </summary>
        Public Event SociosRowChanging As SociosRowChangeEventHandler
        Public Event SociosRowChanged As SociosRowChangeEventHandler
        Public Event SociosRowDeleting As SociosRowChangeEventHandler

        ''' <summary>
        ''' TableName is set before the schema is built. InitClass runs between BeginInit and
        ''' EndInit, the ISupportInitialize pair that DataTable implements, so the schema is set up
        ''' as one initialization block.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "Socios"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Delegate for the three Socios row events above. Its second argument is the typed event
    ''' class, not DataRowChangeEventArgs.
    ''' </summary>
    Public Delegate Sub SociosRowChangeEventHandler(ByVal sender As Object, ByVal e As SociosRowChangeEvent)

    ''' <summary>
    ''' Pairs a SociosRow with the DataRowAction of the change. Both fields are set only in the
    ''' constructor and have no setters, so every handler of one event sees the same row and action.
    ''' </summary>
    Public Class SociosRowChangeEvent
        Inherits Global.System.EventArgs
        Private eventRow As SociosRow
        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As SociosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the row as SociosRow, so a handler reads typed members without casting from
        ''' DataRow.
        ''' </summary>
        Public ReadOnly Property Row() As SociosRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Tells which kind of change the event reports, for example DataRowAction.Add, Change or
        ''' Delete.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same shape as SociosRowChangeEventHandler, but typed for CtasCtesSociosRow.
    ''' </summary>
    Public Delegate Sub CtasCtesSociosRowChangeEventHandler(ByVal sender As Object, ByVal e As CtasCtesSociosRowChangeEvent)

    ''' <summary>
    ''' Immutable holder of a CtasCtesSociosRow and its DataRowAction. Both values are fixed by the
    ''' constructor.
    ''' </summary>
    Public Class CtasCtesSociosRowChangeEvent
        Inherits Global.System.EventArgs
        Private eventRow As CtasCtesSociosRow
        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As CtasCtesSociosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Typed access to the changed row, so handlers need no CType from DataRow.
        ''' </summary>
        Public ReadOnly Property Row() As CtasCtesSociosRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The DataRowAction given when the event object was created.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class InfEstadoDeCuentaSociosDataTable
        ''' <summary>
        ''' Same construction sequence as the other tables: name first, then columns inside
        ''' BeginInit/EndInit.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "InfEstadoDeCuentaSocios"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Adds fifteen columns in a fixed order, which sets their ordinals: TipoDocSocio is
        ''' Columns(0), Periodo Columns(3), Fecha Columns(9) and Pendiente Columns(14). Each column
        ''' is kept in its own field as well as added, so it can be reached without a name lookup.
        ''' </summary>
        Private Sub InitClass()
            ' The Nothing expression makes this a stored column, not a computed one.
            ' MappingType.Element writes its value as a child element when the table is serialized
            ' to XML.
            Me.columnTipoDocSocio = New Global.System.Data.DataColumn("TipoDocSocio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDocSocio)
            ' NroDocSocio is Long here, as in InfAuditoriaSocios, but String in RecibosImpresos.
            ' Moving a value between those tables changes its type.
            Me.columnNroDocSocio = New Global.System.Data.DataColumn("NroDocSocio", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNroDocSocio)
            Me.columnNombreSocio = New Global.System.Data.DataColumn("NombreSocio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreSocio)
            ' Periodo is Integer here and in the grid tables, but String in RecibosImpresos.
            Me.columnPeriodo = New Global.System.Data.DataColumn("Periodo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeriodo)
            Me.columnIdTipoComprobante = New Global.System.Data.DataColumn("IdTipoComprobante", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdTipoComprobante)
            Me.columnTipoComprobante = New Global.System.Data.DataColumn("TipoComprobante", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoComprobante)
            Me.columnIdCategoria = New Global.System.Data.DataColumn("IdCategoria", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdCategoria)
            Me.columnNombreCategoriaSocio = New Global.System.Data.DataColumn("NombreCategoriaSocio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreCategoriaSocio)
            Me.columnNumeroComprobante = New Global.System.Data.DataColumn("NumeroComprobante", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroComprobante)
            ' Fecha and FechaVencimiento are true Date columns, so sorting and filtering on them
            ' compare dates, not text.
            Me.columnFecha = New Global.System.Data.DataColumn("Fecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFecha)
            Me.columnFechaVencimiento = New Global.System.Data.DataColumn("FechaVencimiento", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaVencimiento)
            ' Debito, Credito, Saldo and Pendiente are four independent Decimal columns with no
            ' expression. Saldo is not computed from Debito and Credito here: a row holds whatever
            ' values were put in it.
            Me.columnDebito = New Global.System.Data.DataColumn("Debito", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebito)
            Me.columnCredito = New Global.System.Data.DataColumn("Credito", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredito)
            Me.columnSaldo = New Global.System.Data.DataColumn("Saldo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaldo)
            Me.columnPendiente = New Global.System.Data.DataColumn("Pendiente", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPendiente)
        End Sub

        ''' <summary>
        ''' Clone and Copy call CreateInstance for the new table. Returning this type keeps the copy
        ''' an InfEstadoDeCuentaSociosDataTable with its columns, not a plain DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New InfEstadoDeCuentaSociosDataTable()
        End Function

        ''' <summary>
        ''' NewRow and every row loaded into the table pass through this override. That is why every
        ''' row in the table is an InfEstadoDeCuentaSociosRow and a cast to that type succeeds.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New InfEstadoDeCuentaSociosRow(builder)
        End Function

        ''' <summary>
        ''' Gives the base DataTable the row type to use when it builds arrays of rows, so those
        ''' arrays hold InfEstadoDeCuentaSociosRow.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(InfEstadoDeCuentaSociosRow)
        End Function
    End Class

    Partial Public Class SociosRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Friend, so code outside this assembly cannot call New on a row. It gets rows from the
        ''' table's NewRow, which routes through NewRowFromBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class CtasCtesSociosRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Only the table's NewRowFromBuilder is meant to build this row, using the DataRowBuilder
        ''' that the base table supplies.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class InfEstadoDeCuentaSociosRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The DataRowBuilder ties the new row to the table that asked for it. A row made here
        ''' belongs to that table from the start, though it stays detached until added.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Partial Public Class InfAuditoriaSociosDataTable
        Inherits Global.System.Data.TypedTableBase(Of InfAuditoriaSociosRow)

        ''' <summary>
        ''' TableName "InfAuditoriaSocios" is set before the columns, so the table carries its name
        ''' when the data set adds it.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "InfAuditoriaSocios"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Columns.Add(name, type) creates a stored column that allows DBNull. This adds 26
        ''' columns. The typed properties below cover only the first 21, FechaAuditoria through
        ''' IdCategoria1. DireccionCobro, NombreProfesion, IdMotivoBaja, IdCobrador and IdProfesion
        ''' are read and written by name, as in row("IdProfesion").
        ''' </summary>
        Private Sub InitClass()
            MyBase.Columns.Add("FechaAuditoria", GetType(Date))
            MyBase.Columns.Add("OperacionAuditoria", GetType(String))
            MyBase.Columns.Add("UsuarioAuditoria", GetType(String))
            MyBase.Columns.Add("TipoDocSocio", GetType(String))
            MyBase.Columns.Add("NroDocSocio", GetType(Long))
            MyBase.Columns.Add("NombreSocio", GetType(String))
            MyBase.Columns.Add("Sexo", GetType(String))
            MyBase.Columns.Add("Direccion", GetType(String))
            MyBase.Columns.Add("IdLocalidad", GetType(Integer))
            MyBase.Columns.Add("NombreLocalidad", GetType(String))
            MyBase.Columns.Add("FechaNacimiento", GetType(Date))
            MyBase.Columns.Add("FechaAlta", GetType(Date))
            ' FechaBaja is String while FechaNacimiento and FechaAlta are Date. It stores text as
            ' given, so sorting on it orders characters, not dates.
            MyBase.Columns.Add("FechaBaja", GetType(String))
            MyBase.Columns.Add("NombreCategoriaSocio", GetType(String))
            MyBase.Columns.Add("NombreCobrador", GetType(String))
            MyBase.Columns.Add("NombreMotivoBaja", GetType(String))
            MyBase.Columns.Add("Observacion", GetType(String))
            MyBase.Columns.Add("Telefono", GetType(String))
            MyBase.Columns.Add("Celular", GetType(String))
            MyBase.Columns.Add("EMail", GetType(String))
            MyBase.Columns.Add("IdCategoria1", GetType(Integer))
            MyBase.Columns.Add("DireccionCobro", GetType(String))
            MyBase.Columns.Add("NombreProfesion", GetType(String))
            MyBase.Columns.Add("IdMotivoBaja", GetType(Integer))
            MyBase.Columns.Add("IdCobrador", GetType(Integer))
            MyBase.Columns.Add("IdProfesion", GetType(Integer))
        End Sub

        ''' <summary>
        ''' NewRow calls NewRowFromBuilder, so the cast always succeeds. The returned row is
        ''' detached and every column holds DBNull until set. It is not part of the table until
        ''' AddInfAuditoriaSociosRow is called.
        ''' </summary>
        Public Function NewInfAuditoriaSociosRow() As InfAuditoriaSociosRow
            Return CType(Me.NewRow, InfAuditoriaSociosRow)
        End Function

        ''' <summary>
        ''' Rows.Add attaches the row and sets its RowState to Added. It throws if the row already
        ''' belongs to this table or to another one.
        ''' </summary>
        Public Sub AddInfAuditoriaSociosRow(ByVal row As InfAuditoriaSociosRow)
            Me.Rows.Add(row)
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New InfAuditoriaSociosDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New InfAuditoriaSociosRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(InfAuditoriaSociosRow)
        End Function
    End Class

    Partial Public Class InfAuditoriaSociosRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        ''' <summary>
        ''' Each getter reads the column by name and converts with CType. A column still holding
        ''' DBNull, such as a field never set on a new row, makes the conversion throw instead of
        ''' returning a default date.
        ''' </summary>
        Public Property FechaAuditoria() As Date
            Get
                Return CType(Me("FechaAuditoria"), Date)
            End Get
            Set(ByVal value As Date)
                ' Writing through the row indexer changes the stored value. An Unchanged row
                ' becomes Modified, while a detached row stays detached until it is added.
                Me("FechaAuditoria") = value
            End Set
        End Property

        Public Property OperacionAuditoria() As String
            Get
                Return CType(Me("OperacionAuditoria"), String)
            End Get
            Set(ByVal value As String)
                Me("OperacionAuditoria") = value
            End Set
        End Property

        Public Property UsuarioAuditoria() As String
            Get
                ' Like the other String getters here, this throws on DBNull rather than returning
                ' Nothing, so an unset user field cannot be read back as empty.
                Return CType(Me("UsuarioAuditoria"), String)
            End Get
            Set(ByVal value As String)
                Me("UsuarioAuditoria") = value
            End Set
        End Property

        Public Property TipoDocSocio() As String
            Get
                Return CType(Me("TipoDocSocio"), String)
            End Get
            Set(ByVal value As String)
                Me("TipoDocSocio") = value
            End Set
        End Property

        ''' <summary>
        ''' NroDocSocio is Long here, so a document number kept as text elsewhere must be parsed
        ''' before it is assigned.
        ''' </summary>
        Public Property NroDocSocio() As Long
            Get
                Return CType(Me("NroDocSocio"), Long)
            End Get
            Set(ByVal value As Long)
                Me("NroDocSocio") = value
            End Set
        End Property

        Public Property NombreSocio() As String
            Get
                Return CType(Me("NombreSocio"), String)
            End Get
            Set(ByVal value As String)
                Me("NombreSocio") = value
            End Set
        End Property

        Public Property Sexo() As String
            Get
                Return CType(Me("Sexo"), String)
            End Get
            Set(ByVal value As String)
                Me("Sexo") = value
            End Set
        End Property

        Public Property Direccion() As String
            Get
                Return CType(Me("Direccion"), String)
            End Get
            Set(ByVal value As String)
                Me("Direccion") = value
            End Set
        End Property

        ''' <summary>
        ''' IdLocalidad and NombreLocalidad are stored side by side as separate values. Nothing in
        ''' this table keeps the name in step with the id.
        ''' </summary>
        Public Property IdLocalidad() As Integer
            Get
                Return CType(Me("IdLocalidad"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("IdLocalidad") = value
            End Set
        End Property

        Public Property NombreLocalidad() As String
            Get
                Return CType(Me("NombreLocalidad"), String)
            End Get
            Set(ByVal value As String)
                Me("NombreLocalidad") = value
            End Set
        End Property

        ''' <summary>
        ''' FechaNacimiento and FechaAlta throw on read while unset, unlike FechaBaja, whose type is
        ''' String.
        ''' </summary>
        Public Property FechaNacimiento() As Date
            Get
                Return CType(Me("FechaNacimiento"), Date)
            End Get
            Set(ByVal value As Date)
                Me("FechaNacimiento") = value
            End Set
        End Property

        Public Property FechaAlta() As Date
            Get
                Return CType(Me("FechaAlta"), Date)
            End Get
            Set(ByVal value As Date)
                Me("FechaAlta") = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the stored text as is. No date parsing happens in either direction.
        ''' </summary>
        Public Property FechaBaja() As String
            Get
                Return CType(Me("FechaBaja"), String)
            End Get
            Set(ByVal value As String)
                Me("FechaBaja") = value
            End Set
        End Property

        Public Property NombreCategoriaSocio() As String
            Get
                Return CType(Me("NombreCategoriaSocio"), String)
            End Get
            Set(ByVal value As String)
                Me("NombreCategoriaSocio") = value
            End Set
        End Property

        ''' <summary>
        ''' NombreCobrador is stored as text. The IdCobrador column added in InitClass has no typed
        ''' property on this row.
        ''' </summary>
        Public Property NombreCobrador() As String
            Get
                Return CType(Me("NombreCobrador"), String)
            End Get
            Set(ByVal value As String)
                Me("NombreCobrador") = value
            End Set
        End Property

        ''' <summary>
        ''' NombreMotivoBaja has a typed property, but its id column IdMotivoBaja is reached only by
        ''' name.
        ''' </summary>
        Public Property NombreMotivoBaja() As String
            Get
                Return CType(Me("NombreMotivoBaja"), String)
            End Get
            Set(ByVal value As String)
                Me("NombreMotivoBaja") = value
            End Set
        End Property

        Public Property Observacion() As String
            Get
                Return CType(Me("Observacion"), String)
            End Get
            Set(ByVal value As String)
                Me("Observacion") = value
            End Set
        End Property

        Public Property Telefono() As String
            Get
                Return CType(Me("Telefono"), String)
            End Get
            Set(ByVal value As String)
                Me("Telefono") = value
            End Set
        End Property

        Public Property Celular() As String
            Get
                Return CType(Me("Celular"), String)
            End Get
            Set(ByVal value As String)
                Me("Celular") = value
            End Set
        End Property

        Public Property EMail() As String
            Get
                Return CType(Me("EMail"), String)
            End Get
            Set(ByVal value As String)
                Me("EMail") = value
            End Set
        End Property

        ''' <summary>
        ''' IdCategoria1 is the last typed property. Columns added after it in InitClass have no
        ''' accessor on this row.
        ''' </summary>
        Public Property IdCategoria1() As Integer
            Get
                Return CType(Me("IdCategoria1"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("IdCategoria1") = value
            End Set
        End Property
    End Class

    Partial Public Class RecibosImpresosDataTable
        Inherits Global.System.Data.TypedTableBase(Of RecibosImpresosRow)

        ''' <summary>
        ''' Same construction order as the other tables: name, then columns inside
        ''' BeginInit/EndInit.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "RecibosImpresos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' One row holds three sets of fields: unsuffixed, with suffix 2 and with suffix 3. The
        ''' first two sets have the same 12 columns. The third has 6: ImporteCuota3,
        ''' NombreCategoriaSocio3, NombreSocio3, NroDocSocio3, Mes3 and Observacion3. That makes 30
        ''' columns, and a third set has no address, cobrador, localidad, extra category, period or
        ''' barcode.
        ''' </summary>
        Private Sub InitClass()
            MyBase.Columns.Add("DireccionCobro", GetType(String))
            ' IdCobrador, NroDocSocio and Periodo are String here though numeric in other tables.
            ' Sorting on them compares text, so "10" comes before "9".
            MyBase.Columns.Add("IdCobrador", GetType(String))
            ' The ImporteCuota columns are the only numeric ones in this table, and they are
            ' Decimal in all three sets.
            MyBase.Columns.Add("ImporteCuota", GetType(Decimal))
            MyBase.Columns.Add("NombreCategoriaExtra", GetType(String))
            MyBase.Columns.Add("NombreCategoriaSocio", GetType(String))
            MyBase.Columns.Add("NombreLocalidad", GetType(String))
            MyBase.Columns.Add("NombreSocio", GetType(String))
            MyBase.Columns.Add("NroDocSocio", GetType(String))
            MyBase.Columns.Add("Mes", GetType(String))
            MyBase.Columns.Add("Periodo", GetType(String))
            MyBase.Columns.Add("CodigoBarra", GetType(String))
            MyBase.Columns.Add("Observacion", GetType(String))
            ' The second set starts here and repeats the first set's twelve names with suffix 2,
            ' in the same order.
            MyBase.Columns.Add("DireccionCobro2", GetType(String))
            MyBase.Columns.Add("IdCobrador2", GetType(String))
            MyBase.Columns.Add("ImporteCuota2", GetType(Decimal))
            MyBase.Columns.Add("NombreCategoriaExtra2", GetType(String))
            MyBase.Columns.Add("NombreCategoriaSocio2", GetType(String))
            MyBase.Columns.Add("NombreLocalidad2", GetType(String))
            MyBase.Columns.Add("NombreSocio2", GetType(String))
            MyBase.Columns.Add("NroDocSocio2", GetType(String))
            MyBase.Columns.Add("Mes2", GetType(String))
            MyBase.Columns.Add("Periodo2", GetType(String))
            MyBase.Columns.Add("CodigoBarra2", GetType(String))
            MyBase.Columns.Add("Observacion2", GetType(String))
            ' The third set starts here with six columns.
            MyBase.Columns.Add("ImporteCuota3", GetType(Decimal))
            MyBase.Columns.Add("NombreCategoriaSocio3", GetType(String))
            MyBase.Columns.Add("NombreSocio3", GetType(String))
            MyBase.Columns.Add("NroDocSocio3", GetType(String))
            MyBase.Columns.Add("Mes3", GetType(String))
            MyBase.Columns.Add("Observacion3", GetType(String))
        End Sub

        ''' <summary>
        ''' NewRow routes through NewRowFromBuilder, so the cast succeeds. The row is detached and
        ''' all 30 columns are DBNull until set.
        ''' </summary>
        Public Function NewRecibosImpresosRow() As RecibosImpresosRow
            Return CType(Me.NewRow, RecibosImpresosRow)
        End Function

        ''' <summary>
        ''' Attaches the row to the table. Rows.Add throws if the row is already in a table.
        ''' </summary>
        Public Sub AddRecibosImpresosRow(ByVal row As RecibosImpresosRow)
            Me.Rows.Add(row)
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RecibosImpresosDataTable()
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RecibosImpresosRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RecibosImpresosRow)
        End Function
    End Class

    Partial Public Class RecibosImpresosRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        ''' <summary>
        ''' Every property of this row is a name-based read with CType and a write through the
        ''' indexer. Reading a column left at DBNull throws.
        ''' </summary>
        Public Property DireccionCobro() As String
            Get
                Return CType(Me("DireccionCobro"), String)
            End Get
            Set(ByVal value As String)
                Me("DireccionCobro") = value
            End Set
        End Property

        Public Property IdCobrador() As String
            Get
                Return CType(Me("IdCobrador"), String)
            End Get
            Set(ByVal value As String)
                Me("IdCobrador") = value
            End Set
        End Property

        ''' <summary>
        ''' A row whose first set has no amount yet throws here, not returning zero.
        ''' </summary>
        Public Property ImporteCuota() As Decimal
            Get
                Return CType(Me("ImporteCuota"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ImporteCuota") = value
            End Set
        End Property

        Public Property NombreCategoriaExtra() As String
            Get
                Return CType(Me("NombreCategoriaExtra"), String)
            End Get
            Set(ByVal value As String)
                Me("NombreCategoriaExtra") = value
            End Set
        End Property

        Public Property NombreCategoriaSocio() As String
            Get
                Return CType(Me("NombreCategoriaSocio"), String)
            End Get
            Set(ByVal value As String)
                Me("NombreCategoriaSocio") = value
            End Set
        End Property

        Public Property NombreLocalidad() As String
            Get
                Return CType(Me("NombreLocalidad"), String)
            End Get
            Set(ByVal value As String)
                Me("NombreLocalidad") = value
            End Set
        End Property

        Public Property NombreSocio() As String
            Get
                Return CType(Me("NombreSocio"), String)
            End Get
            Set(ByVal value As String)
                Me("NombreSocio") = value
            End Set
        End Property

        ''' <summary>
        ''' Returns the document number as stored text, with no numeric conversion.
        ''' </summary>
        Public Property NroDocSocio() As String
            Get
                Return CType(Me("NroDocSocio"), String)
            End Get
            Set(ByVal value As String)
                Me("NroDocSocio") = value
            End Set
        End Property

        Public Property Mes() As String
            Get
                Return CType(Me("Mes"), String)
            End Get
            Set(ByVal value As String)
                Me("Mes") = value
            End Set
        End Property

        ''' <summary>
        ''' Periodo is text here. A value copied from an Integer Periodo column is stored as its
        ''' string form.
        ''' </summary>
        Public Property Periodo() As String
            Get
                Return CType(Me("Periodo"), String)
            End Get
            Set(ByVal value As String)
                Me("Periodo") = value
            End Set
        End Property

        ''' <summary>
        ''' The barcode is kept as plain text, and no check or formatting is done on assignment.
        ''' </summary>
        Public Property CodigoBarra() As String
            Get
                Return CType(Me("CodigoBarra"), String)
            End Get
            Set(ByVal value As String)
                Me("CodigoBarra") = value
            End Set
        End Property

        Public Property Observacion() As String
            Get
                Return CType(Me("Observacion"), String)
            End Get
            Set(ByVal value As String)
                Me("Observacion") = value
            End Set
        End Property

        ''' <summary>
        ''' The properties from here to Observacion2 map one to one onto the second set of columns,
        ''' with the suffix kept in each name.
        ''' </summary>
        Public Property DireccionCobro2() As String
            Get
                Return CType(Me("DireccionCobro2"), String)
            End Get
            Set(ByVal value As String)
                Me("DireccionCobro2") = value
            End Set
        End Property

        Public Property IdCobrador2() As String
            Get
                Return CType(Me("IdCobrador2"), String)
            End Get
            Set(ByVal value As String)
                Me("IdCobrador2") = value
            End Set
        End Property

        ''' <summary>
        ''' Like ImporteCuota, this throws on read while the second set's amount is unset.
        ''' </summary>
        Public Property ImporteCuota2() As Decimal
            Get
                Return CType(Me("ImporteCuota2"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ImporteCuota2") = value
            End Set
        End Property

        Public Property NombreCategoriaExtra2() As String
            Get
                Return CType(Me("NombreCategoriaExtra2"), String)
            End Get
            Set(ByVal value As String)
                Me("NombreCategoriaExtra2") = value
            End Set
        End Property

        Public Property NombreCategoriaSocio2() As String
            Get
                Return CType(Me("NombreCategoriaSocio2"), String)
            End Get
            Set(ByVal value As String)
                Me("NombreCategoriaSocio2") = value
            End Set
        End Property

        Public Property NombreLocalidad2() As String
            Get
                Return CType(Me("NombreLocalidad2"), String)
            End Get
            Set(ByVal value As String)
                Me("NombreLocalidad2") = value
            End Set
        End Property

        Public Property NombreSocio2() As String
            Get
                Return CType(Me("NombreSocio2"), String)
            End Get
            Set(ByVal value As String)
                Me("NombreSocio2") = value
            End Set
        End Property

        Public Property NroDocSocio2() As String
            Get
                Return CType(Me("NroDocSocio2"), String)
            End Get
            Set(ByVal value As String)
                Me("NroDocSocio2") = value
            End Set
        End Property

        Public Property Mes2() As String
            Get
                Return CType(Me("Mes2"), String)
            End Get
            Set(ByVal value As String)
                Me("Mes2") = value
            End Set
        End Property

        Public Property Periodo2() As String
            Get
                Return CType(Me("Periodo2"), String)
            End Get
            Set(ByVal value As String)
                Me("Periodo2") = value
            End Set
        End Property

        Public Property CodigoBarra2() As String
            Get
                Return CType(Me("CodigoBarra2"), String)
            End Get
            Set(ByVal value As String)
                Me("CodigoBarra2") = value
            End Set
        End Property

        Public Property Observacion2() As String
            Get
                Return CType(Me("Observacion2"), String)
            End Get
            Set(ByVal value As String)
                Me("Observacion2") = value
            End Set
        End Property

        ''' <summary>
        ''' The third set's properties cover only the six columns that InitClass adds with suffix 3.
        ''' </summary>
        Public Property ImporteCuota3() As Decimal
            Get
                Return CType(Me("ImporteCuota3"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("ImporteCuota3") = value
            End Set
        End Property

        Public Property NombreCategoriaSocio3() As String
            Get
                Return CType(Me("NombreCategoriaSocio3"), String)
            End Get
            Set(ByVal value As String)
                Me("NombreCategoriaSocio3") = value
            End Set
        End Property

        Public Property NombreSocio3() As String
            Get
                Return CType(Me("NombreSocio3"), String)
            End Get
            Set(ByVal value As String)
                Me("NombreSocio3") = value
            End Set
        End Property

        Public Property NroDocSocio3() As String
            Get
                Return CType(Me("NroDocSocio3"), String)
            End Get
            Set(ByVal value As String)
                Me("NroDocSocio3") = value
            End Set
        End Property

        Public Property Mes3() As String
            Get
                Return CType(Me("Mes3"), String)
            End Get
            Set(ByVal value As String)
                Me("Mes3") = value
            End Set
        End Property

        ''' <summary>
        ''' Observacion3 is the last of the 30 columns and ends the third set.
        ''' </summary>
        Public Property Observacion3() As String
            Get
                Return CType(Me("Observacion3"), String)
            End Get
            Set(ByVal value As String)
                Me("Observacion3") = value
            End Set
        End Property
    End Class

    Partial Public Class GrillaPagosRecibosDataTable
        Inherits Global.System.Data.TypedTableBase(Of GrillaPagosRecibosRow)

        ''' <summary>
        ''' Same construction order as the other tables in this file.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "GrillaPagosRecibos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Adds eleven columns. Periodo, IdTipoComprobante, NumeroComprobante, IdCategoria and the
        ''' rest are at ordinals 0 through 10, with Observacion last at Columns(10).
        ''' </summary>
        Private Sub InitClass()
            MyBase.Columns.Add("Periodo", GetType(Integer))
            MyBase.Columns.Add("IdTipoComprobante", GetType(String))
            MyBase.Columns.Add("NumeroComprobante", GetType(Long))
            MyBase.Columns.Add("IdCategoria", GetType(Integer))
            MyBase.Columns.Add("NombreCategoriaSocio", GetType(String))
            MyBase.Columns.Add("Fecha", GetType(Date))
            MyBase.Columns.Add("FechaVencimiento", GetType(Date))
            ' Importe, Saldo and Paga are independent Decimal columns with no expression or
            ' constraint. The table neither keeps Paga within Saldo nor computes one from another.
            MyBase.Columns.Add("Importe", GetType(Decimal))
            MyBase.Columns.Add("Saldo", GetType(Decimal))
            MyBase.Columns.Add("Paga", GetType(Decimal))
            MyBase.Columns.Add("Observacion", GetType(String))
            ' Only advance rows get a note; the others give an empty one when the payment is posted.
            MyBase.Columns("Observacion").DefaultValue = String.Empty
        End Sub

        ''' <summary>
        ''' A new row from here reads Observacion as an empty string because of the column's
        ''' DefaultValue. Reading Paga or Saldo throws until they are set.
        ''' </summary>
        Public Function NewGrillaPagosRecibosRow() As GrillaPagosRecibosRow
            Return CType(Me.NewRow, GrillaPagosRecibosRow)
        End Function

        ''' <summary>
        ''' Adds the row to the grid. A row already in any table makes Rows.Add throw.
        ''' </summary>
        Public Sub AddGrillaPagosRecibosRow(ByVal row As GrillaPagosRecibosRow)
            Me.Rows.Add(row)
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GrillaPagosRecibosDataTable()
        End Function

        ''' <summary>
        ''' Every row the grid creates or loads comes through here, so the whole table holds
        ''' GrillaPagosRecibosRow objects.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GrillaPagosRecibosRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GrillaPagosRecibosRow)
        End Function
    End Class

    Partial Public Class GrillaPagosRecibosRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        ''' <summary>
        ''' The grid's properties follow the same pattern: name lookup, CType on read and the
        ''' indexer on write.
        ''' </summary>
        Public Property Periodo() As Integer
            Get
                Return CType(Me("Periodo"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Periodo") = value
            End Set
        End Property

        Public Property IdTipoComprobante() As String
            Get
                Return CType(Me("IdTipoComprobante"), String)
            End Get
            Set(ByVal value As String)
                Me("IdTipoComprobante") = value
            End Set
        End Property

        ''' <summary>
        ''' NumeroComprobante is Long, while IdTipoComprobante beside it is String. Together they
        ''' name a comprobante in this row.
        ''' </summary>
        Public Property NumeroComprobante() As Long
            Get
                Return CType(Me("NumeroComprobante"), Long)
            End Get
            Set(ByVal value As Long)
                Me("NumeroComprobante") = value
            End Set
        End Property

        Public Property IdCategoria() As Integer
            Get
                Return CType(Me("IdCategoria"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("IdCategoria") = value
            End Set
        End Property

        Public Property NombreCategoriaSocio() As String
            Get
                Return CType(Me("NombreCategoriaSocio"), String)
            End Get
            Set(ByVal value As String)
                Me("NombreCategoriaSocio") = value
            End Set
        End Property

        Public Property Fecha() As Date
            Get
                Return CType(Me("Fecha"), Date)
            End Get
            Set(ByVal value As Date)
                Me("Fecha") = value
            End Set
        End Property

        Public Property FechaVencimiento() As Date
            Get
                Return CType(Me("FechaVencimiento"), Date)
            End Get
            Set(ByVal value As Date)
                Me("FechaVencimiento") = value
            End Set
        End Property

        Public Property Importe() As Decimal
            Get
                Return CType(Me("Importe"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Importe") = value
            End Set
        End Property

        Public Property Saldo() As Decimal
            Get
                Return CType(Me("Saldo"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Saldo") = value
            End Set
        End Property

        ''' <summary>
        ''' Paga has no default, so a new row throws here until a value is assigned, for example 0D.
        ''' </summary>
        Public Property Paga() As Decimal
            Get
                Return CType(Me("Paga"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                Me("Paga") = value
            End Set
        End Property

        ''' <summary>
        ''' On a new row this returns String.Empty because of the DefaultValue set in InitClass. It
        ''' throws only if DBNull has been written to the column, for example by loading a null.
        ''' </summary>
        Public Property Observacion() As String
            Get
                Return CType(Me("Observacion"), String)
            End Get
            Set(ByVal value As String)
                Me("Observacion") = value
            End Set
        End Property
    End Class

    Partial Public Class GeneraCuotasDataTable
        Inherits Global.System.Data.TypedTableBase(Of GeneraCuotasRow)

        ''' <summary>
        ''' Same construction order as the other tables.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.TableName = "GeneraCuotas"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        ''' <summary>
        ''' Ten columns with the same names and types as GrillaPagosRecibos, without Observacion,
        ''' but with IdCategoria at Columns(2) and NumeroComprobante at Columns(3), the reverse of
        ''' the grid. Copying by name between the two tables matches columns. Copying by position,
        ''' such as through ItemArray, would put a comprobante number into IdCategoria.
        ''' </summary>
        Private Sub InitClass()
            MyBase.Columns.Add("Periodo", GetType(Integer))
            MyBase.Columns.Add("IdTipoComprobante", GetType(String))
            MyBase.Columns.Add("IdCategoria", GetType(Integer))
            MyBase.Columns.Add("NumeroComprobante", GetType(Long))
            MyBase.Columns.Add("NombreCategoriaSocio", GetType(String))
            MyBase.Columns.Add("Fecha", GetType(Date))
            MyBase.Columns.Add("FechaVencimiento", GetType(Date))
            ' Importe, Saldo and Paga are independent Decimal columns here too, with no expression
            ' linking them.
            MyBase.Columns.Add("Importe", GetType(Decimal))
            MyBase.Columns.Add("Saldo", GetType(Decimal))
            MyBase.Columns.Add("Paga", GetType(Decimal))
        End Sub

        ''' <summary>
        ''' NewRow builds the row through NewRowFromBuilder. All ten columns start as DBNull, since
        ''' none has a default value.
        ''' </summary>
        Public Function NewGeneraCuotasRow() As GeneraCuotasRow
            Return CType(Me.NewRow, GeneraCuotasRow)
        End Function

        ''' <summary>
        ''' Rows.Add attaches the row and marks it Added.
        ''' </summary>
        Public Sub AddGeneraCuotasRow(ByVal row As GeneraCuotasRow)
            Me.Rows.Add(row)
        End Sub

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GeneraCuotasDataTable()
        End Function

        ''' <summary>
        ''' Keeps the rows typed as GeneraCuotasRow, even though that class adds no column
        ''' properties.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GeneraCuotasRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GeneraCuotasRow)
        End Function
    End Class

    Partial Public Class GeneraCuotasRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' GeneraCuotasRow declares only this constructor in this file, so its values are read and
        ''' written by column name, as in row("Importe") = 100D.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

End Class

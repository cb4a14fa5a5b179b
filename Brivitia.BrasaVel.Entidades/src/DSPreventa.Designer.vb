Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("DsPreventa"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Partial Public Class DsPreventa
    Inherits Global.System.Data.DataSet

    Private tableArchivo As ArchivoDataTable

    Private tablePedido As PedidoDataTable

    Private tablePedidoProducto As PedidoProductoDataTable

    Private relationArchivo_DataTable1 As Global.System.Data.DataRelation

    Private relationPedido_PedidoProducto As Global.System.Data.DataRelation

    Private relationArchivo_PedidoProducto As Global.System.Data.DataRelation

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Sub New()

        MyBase.New()

        Me.BeginInit()

        Me.InitClass()

        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged

        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler

        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler

        Me.EndInit()

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)

        MyBase.New(info, context, False)

        If (Me.IsBinarySerialized(info, context) = True) Then

            Me.InitVars(False)

            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged

            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1

            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1

            Return

        End If

        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)

        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then

            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet

            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))

            If (Not (ds.Tables("Archivo")) Is Nothing) Then

                MyBase.Tables.Add(New ArchivoDataTable(ds.Tables("Archivo")))

            End If

            If (Not (ds.Tables("Pedido")) Is Nothing) Then

                MyBase.Tables.Add(New PedidoDataTable(ds.Tables("Pedido")))

            End If

            If (Not (ds.Tables("PedidoProducto")) Is Nothing) Then

                MyBase.Tables.Add(New PedidoProductoDataTable(ds.Tables("PedidoProducto")))

            End If

            Me.DataSetName = ds.DataSetName

            Me.Prefix = ds.Prefix

            Me.Namespace = ds.Namespace

            Me.Locale = ds.Locale

            Me.CaseSensitive = ds.CaseSensitive

            Me.EnforceConstraints = ds.EnforceConstraints

            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)

            Me.InitVars()

        Else

            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))

        End If

        Me.GetSerializationData(info, context)

        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged

        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler

        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Archivo() As ArchivoDataTable

        Get

            Return Me.tableArchivo

        End Get

    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Pedido() As PedidoDataTable

        Get

            Return Me.tablePedido

        End Get

    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property PedidoProducto() As PedidoProductoDataTable

        Get

            Return Me.tablePedidoProducto

        End Get

    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode

        Get

            Return Me._schemaSerializationMode

        End Get

        Set(ByVal value As Global.System.Data.SchemaSerializationMode)

            Me._schemaSerializationMode = value

        End Set

    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection

        Get

            Return MyBase.Tables

        End Get

    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection

        Get

            Return MyBase.Relations

        End Get

    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub InitializeDerivedDataSet()

        Me.BeginInit()

        Me.InitClass()

        Me.EndInit()

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Overrides Function Clone() As Global.System.Data.DataSet

        Dim cln As DsPreventa = CType(MyBase.Clone, DsPreventa)

        cln.InitVars()

        cln.SchemaSerializationMode = Me.SchemaSerializationMode

        Return cln

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeTables() As Boolean

        Return False

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean

        Return False

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)

        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then

            Me.Reset()

            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet

            ds.ReadXml(reader)

            If (Not (ds.Tables("Archivo")) Is Nothing) Then

                MyBase.Tables.Add(New ArchivoDataTable(ds.Tables("Archivo")))

            End If

            If (Not (ds.Tables("Pedido")) Is Nothing) Then

                MyBase.Tables.Add(New PedidoDataTable(ds.Tables("Pedido")))

            End If

            If (Not (ds.Tables("PedidoProducto")) Is Nothing) Then

                MyBase.Tables.Add(New PedidoProductoDataTable(ds.Tables("PedidoProducto")))

            End If

            Me.DataSetName = ds.DataSetName

            Me.Prefix = ds.Prefix

            Me.Namespace = ds.Namespace

            Me.Locale = ds.Locale

            Me.CaseSensitive = ds.CaseSensitive

            Me.EnforceConstraints = ds.EnforceConstraints

            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)

            Me.InitVars()

        Else

            Me.ReadXml(reader)

            Me.InitVars()

        End If

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema

        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream

        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))

        stream.Position = 0

        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars()

        Me.InitVars(True)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)

        Me.tableArchivo = CType(MyBase.Tables("Archivo"), ArchivoDataTable)

        If (initTable = True) Then

            If (Not (Me.tableArchivo) Is Nothing) Then

                Me.tableArchivo.InitVars()

            End If

        End If

        Me.tablePedido = CType(MyBase.Tables("Pedido"), PedidoDataTable)

        If (initTable = True) Then

            If (Not (Me.tablePedido) Is Nothing) Then

                Me.tablePedido.InitVars()

            End If

        End If

        Me.tablePedidoProducto = CType(MyBase.Tables("PedidoProducto"), PedidoProductoDataTable)

        If (initTable = True) Then

            If (Not (Me.tablePedidoProducto) Is Nothing) Then

                Me.tablePedidoProducto.InitVars()

            End If

        End If

        Me.relationArchivo_DataTable1 = Me.Relations("Archivo_DataTable1")

        Me.relationPedido_PedidoProducto = Me.Relations("Pedido_PedidoProducto")

        Me.relationArchivo_PedidoProducto = Me.Relations("Archivo_PedidoProducto")

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitClass()

        Me.DataSetName = "DsPreventa"

        Me.Prefix = ""

        Me.Namespace = "http://tempuri.org/DsPreventa.xsd"

        Me.EnforceConstraints = True

        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

        Me.tableArchivo = New ArchivoDataTable

        MyBase.Tables.Add(Me.tableArchivo)

        Me.tablePedido = New PedidoDataTable

        MyBase.Tables.Add(Me.tablePedido)

        Me.tablePedidoProducto = New PedidoProductoDataTable

        MyBase.Tables.Add(Me.tablePedidoProducto)

        Me.relationArchivo_DataTable1 = New Global.System.Data.DataRelation("Archivo_DataTable1", New Global.System.Data.DataColumn() {Me.tableArchivo.NombreArchivoColumn}, New Global.System.Data.DataColumn() {Me.tablePedido.NombreArchivoColumn}, False)

        Me.Relations.Add(Me.relationArchivo_DataTable1)

        Me.relationPedido_PedidoProducto = New Global.System.Data.DataRelation("Pedido_PedidoProducto", New Global.System.Data.DataColumn() {Me.tablePedido.NombreArchivoColumn, Me.tablePedido.NumeroPedidoColumn, Me.tablePedido.CentroEmisorColumn}, New Global.System.Data.DataColumn() {Me.tablePedidoProducto.NombreArchivoColumn, Me.tablePedidoProducto.NumeroPedidoColumn, Me.tablePedidoProducto.CentroEmisorColumn}, False)

        Me.Relations.Add(Me.relationPedido_PedidoProducto)

        Me.relationArchivo_PedidoProducto = New Global.System.Data.DataRelation("Archivo_PedidoProducto", New Global.System.Data.DataColumn() {Me.tableArchivo.NombreArchivoColumn}, New Global.System.Data.DataColumn() {Me.tablePedidoProducto.NombreArchivoColumn}, False)

        Me.Relations.Add(Me.relationArchivo_PedidoProducto)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeArchivo() As Boolean

        Return False

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializePedido() As Boolean

        Return False

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializePedidoProducto() As Boolean

        Return False

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)

        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then

            Me.InitVars()

        End If

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType

        Dim ds As DsPreventa = New DsPreventa

        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType

        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence

        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny

        any.Namespace = ds.Namespace

        sequence.Items.Add(any)

        type.Particle = sequence

        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable

        If xs.Contains(dsSchema.TargetNamespace) Then

            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream

            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream

            Try

                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing

                dsSchema.Write(s1)

                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator

                Do While schemas.MoveNext

                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)

                    s2.SetLength(0)

                    schema.Write(s2)

                    If (s1.Length = s2.Length) Then

                        s1.Position = 0

                        s2.Position = 0

                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop

                        If (s1.Position = s1.Length) Then

                            Return type

                        End If

                    End If

                Loop

            Finally

                If (Not (s1) Is Nothing) Then

                    s1.Close()

                End If

                If (Not (s2) Is Nothing) Then

                    s2.Close()

                End If

            End Try

        End If

        xs.Add(dsSchema)

        Return type

    End Function

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub ArchivoRowChangeEventHandler(ByVal sender As Object, ByVal e As ArchivoRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub PedidoRowChangeEventHandler(ByVal sender As Object, ByVal e As PedidoRowChangeEvent)

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub PedidoProductoRowChangeEventHandler(ByVal sender As Object, ByVal e As PedidoProductoRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class ArchivoDataTable

        Inherits Global.System.Data.TypedTableBase(Of ArchivoRow)

        Private columnIdRuta As Global.System.Data.DataColumn

        Private columnNombreRuta As Global.System.Data.DataColumn

        Private columnTipoDocVendedor As Global.System.Data.DataColumn

        Private columnNroDocVendedor As Global.System.Data.DataColumn

        Private columnNombreVendedor As Global.System.Data.DataColumn

        Private columnNombreArchivo As Global.System.Data.DataColumn

        Private columnPathCompletoArchivo As Global.System.Data.DataColumn

        Private columnFormatoArchivo As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()

            MyBase.New()

            Me.TableName = "Archivo"

            Me.BeginInit()

            Me.InitClass()

            Me.EndInit()

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)

            MyBase.New()

            Me.TableName = table.TableName

            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then

                Me.CaseSensitive = table.CaseSensitive

            End If

            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then

                Me.Locale = table.Locale

            End If

            If (table.Namespace <> table.DataSet.Namespace) Then

                Me.Namespace = table.Namespace

            End If

            Me.Prefix = table.Prefix

            Me.MinimumCapacity = table.MinimumCapacity

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

            Me.InitVars()

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property IdRutaColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnIdRuta

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NombreRutaColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnNombreRuta

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property TipoDocVendedorColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnTipoDocVendedor

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NroDocVendedorColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnNroDocVendedor

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NombreVendedorColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnNombreVendedor

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NombreArchivoColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnNombreArchivo

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PathCompletoArchivoColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnPathCompletoArchivo

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FormatoArchivoColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnFormatoArchivo

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer

            Get

                Return Me.Rows.Count

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ArchivoRow

            Get

                Return CType(Me.Rows(index), ArchivoRow)

            End Get

        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event ArchivoRowChanging As ArchivoRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event ArchivoRowChanged As ArchivoRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event ArchivoRowDeleting As ArchivoRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event ArchivoRowDeleted As ArchivoRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddArchivoRow(ByVal row As ArchivoRow)

            Me.Rows.Add(row)

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddArchivoRow(ByVal IdRuta As Integer, ByVal NombreRuta As String, ByVal TipoDocVendedor As String, ByVal NroDocVendedor As String, ByVal NombreVendedor As String, ByVal NombreArchivo As String, ByVal PathCompletoArchivo As String, ByVal FormatoArchivo As Object) As ArchivoRow

            Dim rowArchivoRow As ArchivoRow = CType(Me.NewRow, ArchivoRow)

            Dim columnValuesArray() As Object = New Object() {IdRuta, NombreRuta, TipoDocVendedor, NroDocVendedor, NombreVendedor, NombreArchivo, PathCompletoArchivo, FormatoArchivo}

            rowArchivoRow.ItemArray = columnValuesArray

            Me.Rows.Add(rowArchivoRow)

            Return rowArchivoRow

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByNombreArchivo(ByVal NombreArchivo As String) As ArchivoRow

            Return CType(Me.Rows.Find(New Object() {NombreArchivo}), ArchivoRow)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable

            Dim cln As ArchivoDataTable = CType(MyBase.Clone, ArchivoDataTable)

            cln.InitVars()

            Return cln

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable

            Return New ArchivoDataTable

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()

            Me.columnIdRuta = MyBase.Columns("IdRuta")

            Me.columnNombreRuta = MyBase.Columns("NombreRuta")

            Me.columnTipoDocVendedor = MyBase.Columns("TipoDocVendedor")

            Me.columnNroDocVendedor = MyBase.Columns("NroDocVendedor")

            Me.columnNombreVendedor = MyBase.Columns("NombreVendedor")

            Me.columnNombreArchivo = MyBase.Columns("NombreArchivo")

            Me.columnPathCompletoArchivo = MyBase.Columns("PathCompletoArchivo")

            Me.columnFormatoArchivo = MyBase.Columns("FormatoArchivo")

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()

            Me.columnIdRuta = New Global.System.Data.DataColumn("IdRuta", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnIdRuta)

            Me.columnNombreRuta = New Global.System.Data.DataColumn("NombreRuta", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnNombreRuta)

            Me.columnTipoDocVendedor = New Global.System.Data.DataColumn("TipoDocVendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnTipoDocVendedor)

            Me.columnNroDocVendedor = New Global.System.Data.DataColumn("NroDocVendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnNroDocVendedor)

            Me.columnNombreVendedor = New Global.System.Data.DataColumn("NombreVendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnNombreVendedor)

            Me.columnNombreArchivo = New Global.System.Data.DataColumn("NombreArchivo", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnNombreArchivo)

            Me.columnPathCompletoArchivo = New Global.System.Data.DataColumn("PathCompletoArchivo", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnPathCompletoArchivo)

            Me.columnFormatoArchivo = New Global.System.Data.DataColumn("FormatoArchivo", GetType(Object), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnFormatoArchivo)

            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnNombreArchivo}, True))

            Me.columnIdRuta.Caption = "Cod."

            Me.columnNombreRuta.Caption = "Ruta"

            Me.columnTipoDocVendedor.Caption = "Tipo"

            Me.columnNroDocVendedor.Caption = "Código"

            Me.columnNombreVendedor.Caption = "Vendedor"

            Me.columnNombreArchivo.AllowDBNull = False

            Me.columnNombreArchivo.Unique = True

            Me.columnNombreArchivo.Caption = "Archivo"

            Me.columnPathCompletoArchivo.Caption = "Path Completo"

            Me.columnFormatoArchivo.Caption = "Formato"

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewArchivoRow() As ArchivoRow

            Return CType(Me.NewRow, ArchivoRow)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow

            Return New ArchivoRow(builder)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type

            Return GetType(ArchivoRow)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)

            MyBase.OnRowChanged(e)

            If (Not (Me.ArchivoRowChangedEvent) Is Nothing) Then

                RaiseEvent ArchivoRowChanged(Me, New ArchivoRowChangeEvent(CType(e.Row, ArchivoRow), e.Action))

            End If

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)

            MyBase.OnRowChanging(e)

            If (Not (Me.ArchivoRowChangingEvent) Is Nothing) Then

                RaiseEvent ArchivoRowChanging(Me, New ArchivoRowChangeEvent(CType(e.Row, ArchivoRow), e.Action))

            End If

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)

            MyBase.OnRowDeleted(e)

            If (Not (Me.ArchivoRowDeletedEvent) Is Nothing) Then

                RaiseEvent ArchivoRowDeleted(Me, New ArchivoRowChangeEvent(CType(e.Row, ArchivoRow), e.Action))

            End If

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)

            MyBase.OnRowDeleting(e)

            If (Not (Me.ArchivoRowDeletingEvent) Is Nothing) Then

                RaiseEvent ArchivoRowDeleting(Me, New ArchivoRowChangeEvent(CType(e.Row, ArchivoRow), e.Action))

            End If

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveArchivoRow(ByVal row As ArchivoRow)

            Me.Rows.Remove(row)

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType

            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType

            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence

            Dim ds As DsPreventa = New DsPreventa

            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny

            any1.Namespace = "http://www.w3.org/2001/XMLSchema"

            any1.MinOccurs = New Decimal(0)

            any1.MaxOccurs = Decimal.MaxValue

            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax

            sequence.Items.Add(any1)

            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny

            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"

            any2.MinOccurs = New Decimal(1)

            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax

            sequence.Items.Add(any2)

            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute

            attribute1.Name = "namespace"

            attribute1.FixedValue = ds.Namespace

            type.Attributes.Add(attribute1)

            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute

            attribute2.Name = "tableTypeName"

            attribute2.FixedValue = "ArchivoDataTable"

            type.Attributes.Add(attribute2)

            type.Particle = sequence

            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable

            If xs.Contains(dsSchema.TargetNamespace) Then

                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream

                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream

                Try

                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing

                    dsSchema.Write(s1)

                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator

                    Do While schemas.MoveNext

                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)

                        s2.SetLength(0)

                        schema.Write(s2)

                        If (s1.Length = s2.Length) Then

                            s1.Position = 0

                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop

                            If (s1.Position = s1.Length) Then

                                Return type

                            End If

                        End If

                    Loop

                Finally

                    If (Not (s1) Is Nothing) Then

                        s1.Close()

                    End If

                    If (Not (s2) Is Nothing) Then

                        s2.Close()

                    End If

                End Try

            End If

            xs.Add(dsSchema)

            Return type

        End Function

    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class PedidoDataTable

        Inherits Global.System.Data.TypedTableBase(Of PedidoRow)

        Private columnNombreArchivo As Global.System.Data.DataColumn

        Private columnCentroEmisor As Global.System.Data.DataColumn

        Private columnNumeroPedido As Global.System.Data.DataColumn

        Private columnPasa As Global.System.Data.DataColumn

        Private columnEstado As Global.System.Data.DataColumn

        Private columnMensajeError As Global.System.Data.DataColumn

        Private columnFechaPedido As Global.System.Data.DataColumn

        Private columnIdCliente As Global.System.Data.DataColumn

        Private columnCodigoCliente As Global.System.Data.DataColumn

        Private columnTipoDocCliente As Global.System.Data.DataColumn

        Private columnNroDocCliente As Global.System.Data.DataColumn

        Private columnNombreCliente As Global.System.Data.DataColumn

        Private columnDireccion As Global.System.Data.DataColumn

        Private columnNombreCategoriaFiscalAbrev As Global.System.Data.DataColumn

        Private columnCUIT As Global.System.Data.DataColumn

        Private columnIdTransportista As Global.System.Data.DataColumn

        Private columnNombreTransportista As Global.System.Data.DataColumn

        Private columnIdEstadoVenta As Global.System.Data.DataColumn

        Private columnNombreEstadoVenta As Global.System.Data.DataColumn

        Private columnObservaciones As Global.System.Data.DataColumn

        Private columnImporteTotal As Global.System.Data.DataColumn

        Private columnPorcDesc As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()

            MyBase.New()

            Me.TableName = "Pedido"

            Me.BeginInit()

            Me.InitClass()

            Me.EndInit()

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)

            MyBase.New()

            Me.TableName = table.TableName

            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then

                Me.CaseSensitive = table.CaseSensitive

            End If

            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then

                Me.Locale = table.Locale

            End If

            If (table.Namespace <> table.DataSet.Namespace) Then

                Me.Namespace = table.Namespace

            End If

            Me.Prefix = table.Prefix

            Me.MinimumCapacity = table.MinimumCapacity

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

            Me.InitVars()

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NombreArchivoColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnNombreArchivo

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CentroEmisorColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnCentroEmisor

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NumeroPedidoColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnNumeroPedido

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PasaColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnPasa

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property EstadoColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnEstado

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property MensajeErrorColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnMensajeError

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FechaPedidoColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnFechaPedido

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property IdClienteColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnIdCliente

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CodigoClienteColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnCodigoCliente

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property TipoDocClienteColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnTipoDocCliente

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NroDocClienteColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnNroDocCliente

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NombreClienteColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnNombreCliente

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property DireccionColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnDireccion

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NombreCategoriaFiscalAbrevColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnNombreCategoriaFiscalAbrev

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CUITColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnCUIT

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property IdTransportistaColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnIdTransportista

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NombreTransportistaColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnNombreTransportista

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property IdEstadoVentaColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnIdEstadoVenta

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NombreEstadoVentaColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnNombreEstadoVenta

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ObservacionesColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnObservaciones

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ImporteTotalColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnImporteTotal

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PorcDescColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnPorcDesc

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer

            Get

                Return Me.Rows.Count

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PedidoRow

            Get

                Return CType(Me.Rows(index), PedidoRow)

            End Get

        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event PedidoRowChanging As PedidoRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event PedidoRowChanged As PedidoRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event PedidoRowDeleting As PedidoRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event PedidoRowDeleted As PedidoRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddPedidoRow(ByVal row As PedidoRow)

            Me.Rows.Add(row)

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddPedidoRow(ByVal parentArchivoRowByArchivo_DataTable1 As ArchivoRow, ByVal CentroEmisor As Short, ByVal NumeroPedido As Long, ByVal Pasa As Boolean, ByVal Estado As Object, ByVal MensajeError As String, ByVal FechaPedido As Date, ByVal IdCliente As Long, ByVal CodigoCliente As Long, ByVal TipoDocCliente As String, ByVal NroDocCliente As Long, ByVal NombreCliente As String, ByVal Direccion As String, ByVal NombreCategoriaFiscalAbrev As String, ByVal CUIT As Long, ByVal IdTransportista As Integer, ByVal NombreTransportista As String, ByVal IdEstadoVenta As Integer, ByVal NombreEstadoVenta As String, ByVal Observaciones As String, ByVal ImporteTotal As Decimal, ByVal PorcDesc As Decimal) As PedidoRow

            Dim rowPedidoRow As PedidoRow = CType(Me.NewRow, PedidoRow)

            Dim columnValuesArray() As Object = New Object() {Nothing, CentroEmisor, NumeroPedido, Pasa, Estado, MensajeError, FechaPedido, IdCliente, CodigoCliente, TipoDocCliente, NroDocCliente, NombreCliente, Direccion, NombreCategoriaFiscalAbrev, CUIT, IdTransportista, NombreTransportista, IdEstadoVenta, NombreEstadoVenta, Observaciones, ImporteTotal, PorcDesc}

            If (Not (parentArchivoRowByArchivo_DataTable1) Is Nothing) Then

                columnValuesArray(0) = parentArchivoRowByArchivo_DataTable1(5)

            End If

            rowPedidoRow.ItemArray = columnValuesArray

            Me.Rows.Add(rowPedidoRow)

            Return rowPedidoRow

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByNombreArchivoNumeroPedidoCentroEmisor(ByVal NombreArchivo As String, ByVal NumeroPedido As Long, ByVal CentroEmisor As Short) As PedidoRow

            Return CType(Me.Rows.Find(New Object() {NombreArchivo, NumeroPedido, CentroEmisor}), PedidoRow)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable

            Dim cln As PedidoDataTable = CType(MyBase.Clone, PedidoDataTable)

            cln.InitVars()

            Return cln

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable

            Return New PedidoDataTable

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()

            Me.columnNombreArchivo = MyBase.Columns("NombreArchivo")

            Me.columnCentroEmisor = MyBase.Columns("CentroEmisor")

            Me.columnNumeroPedido = MyBase.Columns("NumeroPedido")

            Me.columnPasa = MyBase.Columns("Pasa")

            Me.columnEstado = MyBase.Columns("Estado")

            Me.columnMensajeError = MyBase.Columns("MensajeError")

            Me.columnFechaPedido = MyBase.Columns("FechaPedido")

            Me.columnIdCliente = MyBase.Columns("IdCliente")

            Me.columnCodigoCliente = MyBase.Columns("CodigoCliente")

            Me.columnTipoDocCliente = MyBase.Columns("TipoDocCliente")

            Me.columnNroDocCliente = MyBase.Columns("NroDocCliente")

            Me.columnNombreCliente = MyBase.Columns("NombreCliente")

            Me.columnDireccion = MyBase.Columns("Direccion")

            Me.columnNombreCategoriaFiscalAbrev = MyBase.Columns("NombreCategoriaFiscalAbrev")

            Me.columnCUIT = MyBase.Columns("CUIT")

            Me.columnIdTransportista = MyBase.Columns("IdTransportista")

            Me.columnNombreTransportista = MyBase.Columns("NombreTransportista")

            Me.columnIdEstadoVenta = MyBase.Columns("IdEstadoVenta")

            Me.columnNombreEstadoVenta = MyBase.Columns("NombreEstadoVenta")

            Me.columnObservaciones = MyBase.Columns("Observaciones")

            Me.columnImporteTotal = MyBase.Columns("ImporteTotal")

            Me.columnPorcDesc = MyBase.Columns("PorcDesc")

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()

            Me.columnNombreArchivo = New Global.System.Data.DataColumn("NombreArchivo", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnNombreArchivo)

            Me.columnCentroEmisor = New Global.System.Data.DataColumn("CentroEmisor", GetType(Short), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnCentroEmisor)

            Me.columnNumeroPedido = New Global.System.Data.DataColumn("NumeroPedido", GetType(Long), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnNumeroPedido)

            Me.columnPasa = New Global.System.Data.DataColumn("Pasa", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnPasa)

            Me.columnEstado = New Global.System.Data.DataColumn("Estado", GetType(Object), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnEstado)

            Me.columnMensajeError = New Global.System.Data.DataColumn("MensajeError", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnMensajeError)

            Me.columnFechaPedido = New Global.System.Data.DataColumn("FechaPedido", GetType(Date), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnFechaPedido)

            Me.columnIdCliente = New Global.System.Data.DataColumn("IdCliente", GetType(Long), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnIdCliente)

            Me.columnCodigoCliente = New Global.System.Data.DataColumn("CodigoCliente", GetType(Long), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnCodigoCliente)

            Me.columnTipoDocCliente = New Global.System.Data.DataColumn("TipoDocCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnTipoDocCliente)

            Me.columnNroDocCliente = New Global.System.Data.DataColumn("NroDocCliente", GetType(Long), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnNroDocCliente)

            Me.columnNombreCliente = New Global.System.Data.DataColumn("NombreCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnNombreCliente)

            Me.columnDireccion = New Global.System.Data.DataColumn("Direccion", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnDireccion)

            Me.columnNombreCategoriaFiscalAbrev = New Global.System.Data.DataColumn("NombreCategoriaFiscalAbrev", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnNombreCategoriaFiscalAbrev)

            Me.columnCUIT = New Global.System.Data.DataColumn("CUIT", GetType(Long), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnCUIT)

            Me.columnIdTransportista = New Global.System.Data.DataColumn("IdTransportista", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnIdTransportista)

            Me.columnNombreTransportista = New Global.System.Data.DataColumn("NombreTransportista", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnNombreTransportista)

            Me.columnIdEstadoVenta = New Global.System.Data.DataColumn("IdEstadoVenta", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnIdEstadoVenta)

            Me.columnNombreEstadoVenta = New Global.System.Data.DataColumn("NombreEstadoVenta", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnNombreEstadoVenta)

            Me.columnObservaciones = New Global.System.Data.DataColumn("Observaciones", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnObservaciones)

            Me.columnImporteTotal = New Global.System.Data.DataColumn("ImporteTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnImporteTotal)

            Me.columnPorcDesc = New Global.System.Data.DataColumn("PorcDesc", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnPorcDesc)

            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnNombreArchivo, Me.columnNumeroPedido, Me.columnCentroEmisor}, True))

            Me.columnNombreArchivo.AllowDBNull = False

            Me.columnCentroEmisor.AllowDBNull = False

            Me.columnNumeroPedido.AllowDBNull = False

            Me.columnMensajeError.DefaultValue = CType("", String)

            Me.columnImporteTotal.DefaultValue = CType(0, Decimal)

            Me.columnPorcDesc.DefaultValue = CType(0, Decimal)

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewPedidoRow() As PedidoRow

            Return CType(Me.NewRow, PedidoRow)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow

            Return New PedidoRow(builder)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type

            Return GetType(PedidoRow)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)

            MyBase.OnRowChanged(e)

            If (Not (Me.PedidoRowChangedEvent) Is Nothing) Then

                RaiseEvent PedidoRowChanged(Me, New PedidoRowChangeEvent(CType(e.Row, PedidoRow), e.Action))

            End If

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)

            MyBase.OnRowChanging(e)

            If (Not (Me.PedidoRowChangingEvent) Is Nothing) Then

                RaiseEvent PedidoRowChanging(Me, New PedidoRowChangeEvent(CType(e.Row, PedidoRow), e.Action))

            End If

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)

            MyBase.OnRowDeleted(e)

            If (Not (Me.PedidoRowDeletedEvent) Is Nothing) Then

                RaiseEvent PedidoRowDeleted(Me, New PedidoRowChangeEvent(CType(e.Row, PedidoRow), e.Action))

            End If

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)

            MyBase.OnRowDeleting(e)

            If (Not (Me.PedidoRowDeletingEvent) Is Nothing) Then

                RaiseEvent PedidoRowDeleting(Me, New PedidoRowChangeEvent(CType(e.Row, PedidoRow), e.Action))

            End If

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemovePedidoRow(ByVal row As PedidoRow)

            Me.Rows.Remove(row)

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType

            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType

            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence

            Dim ds As DsPreventa = New DsPreventa

            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny

            any1.Namespace = "http://www.w3.org/2001/XMLSchema"

            any1.MinOccurs = New Decimal(0)

            any1.MaxOccurs = Decimal.MaxValue

            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax

            sequence.Items.Add(any1)

            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny

            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"

            any2.MinOccurs = New Decimal(1)

            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax

            sequence.Items.Add(any2)

            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute

            attribute1.Name = "namespace"

            attribute1.FixedValue = ds.Namespace

            type.Attributes.Add(attribute1)

            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute

            attribute2.Name = "tableTypeName"

            attribute2.FixedValue = "PedidoDataTable"

            type.Attributes.Add(attribute2)

            type.Particle = sequence

            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable

            If xs.Contains(dsSchema.TargetNamespace) Then

                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream

                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream

                Try

                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing

                    dsSchema.Write(s1)

                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator

                    Do While schemas.MoveNext

                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)

                        s2.SetLength(0)

                        schema.Write(s2)

                        If (s1.Length = s2.Length) Then

                            s1.Position = 0

                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop

                            If (s1.Position = s1.Length) Then

                                Return type

                            End If

                        End If

                    Loop

                Finally

                    If (Not (s1) Is Nothing) Then

                        s1.Close()

                    End If

                    If (Not (s2) Is Nothing) Then

                        s2.Close()

                    End If

                End Try

            End If

            xs.Add(dsSchema)

            Return type

        End Function

    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class PedidoProductoDataTable

        Inherits Global.System.Data.TypedTableBase(Of PedidoProductoRow)

        Private columnNombreArchivo As Global.System.Data.DataColumn

        Private columnCentroEmisor As Global.System.Data.DataColumn

        Private columnNumeroPedido As Global.System.Data.DataColumn

        Private columnOrden As Global.System.Data.DataColumn

        Private columnIdProducto As Global.System.Data.DataColumn

        Private columnNombreProducto As Global.System.Data.DataColumn

        Private columnCantidad As Global.System.Data.DataColumn

        Private columnStock As Global.System.Data.DataColumn

        Private columnPrecio As Global.System.Data.DataColumn

        Private columnPrecioMovil As Global.System.Data.DataColumn

        Private columnIVA As Global.System.Data.DataColumn

        Private columnPrecioLista As Global.System.Data.DataColumn

        Private columnPorcDesc1 As Global.System.Data.DataColumn

        Private columnPorcDesc2 As Global.System.Data.DataColumn

        Private columnImporteTotal As Global.System.Data.DataColumn

        Private columnCantidadSinCargo As Global.System.Data.DataColumn

        Private columnCantidadFaltante As Global.System.Data.DataColumn

        Private columnCantidadDevolucion As Global.System.Data.DataColumn

        Private columnIdListaPrecios As Global.System.Data.DataColumn

        Private columnNombreListaPrecios As Global.System.Data.DataColumn

        Private columnCantidadCambio As Global.System.Data.DataColumn

        Private columnCantidadBonif As Global.System.Data.DataColumn

        Private columnNotaCambio As Global.System.Data.DataColumn

        Private columnNotaBonif As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()

            MyBase.New()

            Me.TableName = "PedidoProducto"

            Me.BeginInit()

            Me.InitClass()

            Me.EndInit()

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)

            MyBase.New()

            Me.TableName = table.TableName

            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then

                Me.CaseSensitive = table.CaseSensitive

            End If

            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then

                Me.Locale = table.Locale

            End If

            If (table.Namespace <> table.DataSet.Namespace) Then

                Me.Namespace = table.Namespace

            End If

            Me.Prefix = table.Prefix

            Me.MinimumCapacity = table.MinimumCapacity

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

            Me.InitVars()

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NombreArchivoColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnNombreArchivo

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CentroEmisorColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnCentroEmisor

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NumeroPedidoColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnNumeroPedido

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property OrdenColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnOrden

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property IdProductoColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnIdProducto

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NombreProductoColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnNombreProducto

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CantidadColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnCantidad

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property StockColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnStock

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PrecioColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnPrecio

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PrecioMovilColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnPrecioMovil

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property IVAColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnIVA

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PrecioListaColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnPrecioLista

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PorcDesc1Column() As Global.System.Data.DataColumn

            Get

                Return Me.columnPorcDesc1

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PorcDesc2Column() As Global.System.Data.DataColumn

            Get

                Return Me.columnPorcDesc2

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ImporteTotalColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnImporteTotal

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CantidadSinCargoColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnCantidadSinCargo

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CantidadFaltanteColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnCantidadFaltante

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CantidadDevolucionColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnCantidadDevolucion

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property IdListaPreciosColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnIdListaPrecios

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NombreListaPreciosColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnNombreListaPrecios

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CantidadCambioColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnCantidadCambio

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CantidadBonifColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnCantidadBonif

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NotaCambioColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnNotaCambio

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NotaBonifColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnNotaBonif

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer

            Get

                Return Me.Rows.Count

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PedidoProductoRow

            Get

                Return CType(Me.Rows(index), PedidoProductoRow)

            End Get

        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event PedidoProductoRowChanging As PedidoProductoRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event PedidoProductoRowChanged As PedidoProductoRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event PedidoProductoRowDeleting As PedidoProductoRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event PedidoProductoRowDeleted As PedidoProductoRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddPedidoProductoRow(ByVal row As PedidoProductoRow)

            Me.Rows.Add(row)

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddPedidoProductoRow(ByVal parentArchivoRowByArchivo_PedidoProducto As ArchivoRow, ByVal CentroEmisor As Short, ByVal NumeroPedido As Long, ByVal Orden As Integer, ByVal IdProducto As String, ByVal NombreProducto As String, ByVal Cantidad As Decimal, ByVal Stock As Decimal, ByVal Precio As Decimal, ByVal PrecioMovil As Decimal, ByVal IVA As Decimal, ByVal PrecioLista As Decimal, ByVal PorcDesc1 As Decimal, ByVal PorcDesc2 As Decimal, ByVal ImporteTotal As Decimal, ByVal CantidadSinCargo As Decimal, ByVal CantidadFaltante As Decimal, ByVal CantidadDevolucion As Decimal, ByVal IdListaPrecios As Integer, ByVal NombreListaPrecios As String, ByVal CantidadCambio As Decimal, ByVal CantidadBonif As Decimal, ByVal NotaCambio As String, ByVal NotaBonif As String) As PedidoProductoRow

            Dim rowPedidoProductoRow As PedidoProductoRow = CType(Me.NewRow, PedidoProductoRow)

            Dim columnValuesArray() As Object = New Object() {Nothing, CentroEmisor, NumeroPedido, Orden, IdProducto, NombreProducto, Cantidad, Stock, Precio, PrecioMovil, IVA, PrecioLista, PorcDesc1, PorcDesc2, ImporteTotal, CantidadSinCargo, CantidadFaltante, CantidadDevolucion, IdListaPrecios, NombreListaPrecios, CantidadCambio, CantidadBonif, NotaCambio, NotaBonif}

            If (Not (parentArchivoRowByArchivo_PedidoProducto) Is Nothing) Then

                columnValuesArray(0) = parentArchivoRowByArchivo_PedidoProducto(5)

            End If

            rowPedidoProductoRow.ItemArray = columnValuesArray

            Me.Rows.Add(rowPedidoProductoRow)

            Return rowPedidoProductoRow

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByNombreArchivoOrdenNumeroPedidoCentroEmisor(ByVal NombreArchivo As String, ByVal Orden As Integer, ByVal NumeroPedido As Long, ByVal CentroEmisor As Short) As PedidoProductoRow

            Return CType(Me.Rows.Find(New Object() {NombreArchivo, Orden, NumeroPedido, CentroEmisor}), PedidoProductoRow)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable

            Dim cln As PedidoProductoDataTable = CType(MyBase.Clone, PedidoProductoDataTable)

            cln.InitVars()

            Return cln

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable

            Return New PedidoProductoDataTable

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()

            Me.columnNombreArchivo = MyBase.Columns("NombreArchivo")

            Me.columnCentroEmisor = MyBase.Columns("CentroEmisor")

            Me.columnNumeroPedido = MyBase.Columns("NumeroPedido")

            Me.columnOrden = MyBase.Columns("Orden")

            Me.columnIdProducto = MyBase.Columns("IdProducto")

            Me.columnNombreProducto = MyBase.Columns("NombreProducto")

            Me.columnCantidad = MyBase.Columns("Cantidad")

            Me.columnStock = MyBase.Columns("Stock")

            Me.columnPrecio = MyBase.Columns("Precio")

            Me.columnPrecioMovil = MyBase.Columns("PrecioMovil")

            Me.columnIVA = MyBase.Columns("IVA")

            Me.columnPrecioLista = MyBase.Columns("PrecioLista")

            Me.columnPorcDesc1 = MyBase.Columns("PorcDesc1")

            Me.columnPorcDesc2 = MyBase.Columns("PorcDesc2")

            Me.columnImporteTotal = MyBase.Columns("ImporteTotal")

            Me.columnCantidadSinCargo = MyBase.Columns("CantidadSinCargo")

            Me.columnCantidadFaltante = MyBase.Columns("CantidadFaltante")

            Me.columnCantidadDevolucion = MyBase.Columns("CantidadDevolucion")

            Me.columnIdListaPrecios = MyBase.Columns("IdListaPrecios")

            Me.columnNombreListaPrecios = MyBase.Columns("NombreListaPrecios")

            Me.columnCantidadCambio = MyBase.Columns("CantidadCambio")

            Me.columnCantidadBonif = MyBase.Columns("CantidadBonif")

            Me.columnNotaCambio = MyBase.Columns("NotaCambio")

            Me.columnNotaBonif = MyBase.Columns("NotaBonif")

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()

            Me.columnNombreArchivo = New Global.System.Data.DataColumn("NombreArchivo", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnNombreArchivo)

            Me.columnCentroEmisor = New Global.System.Data.DataColumn("CentroEmisor", GetType(Short), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnCentroEmisor)

            Me.columnNumeroPedido = New Global.System.Data.DataColumn("NumeroPedido", GetType(Long), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnNumeroPedido)

            Me.columnOrden = New Global.System.Data.DataColumn("Orden", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnOrden)

            Me.columnIdProducto = New Global.System.Data.DataColumn("IdProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnIdProducto)

            Me.columnNombreProducto = New Global.System.Data.DataColumn("NombreProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnNombreProducto)

            Me.columnCantidad = New Global.System.Data.DataColumn("Cantidad", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnCantidad)

            Me.columnStock = New Global.System.Data.DataColumn("Stock", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnStock)

            Me.columnPrecio = New Global.System.Data.DataColumn("Precio", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnPrecio)

            Me.columnPrecioMovil = New Global.System.Data.DataColumn("PrecioMovil", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnPrecioMovil)

            Me.columnIVA = New Global.System.Data.DataColumn("IVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnIVA)

            Me.columnPrecioLista = New Global.System.Data.DataColumn("PrecioLista", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnPrecioLista)

            Me.columnPorcDesc1 = New Global.System.Data.DataColumn("PorcDesc1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnPorcDesc1)

            Me.columnPorcDesc2 = New Global.System.Data.DataColumn("PorcDesc2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnPorcDesc2)

            Me.columnImporteTotal = New Global.System.Data.DataColumn("ImporteTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnImporteTotal)

            Me.columnCantidadSinCargo = New Global.System.Data.DataColumn("CantidadSinCargo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnCantidadSinCargo)

            Me.columnCantidadFaltante = New Global.System.Data.DataColumn("CantidadFaltante", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnCantidadFaltante)

            Me.columnCantidadDevolucion = New Global.System.Data.DataColumn("CantidadDevolucion", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnCantidadDevolucion)

            Me.columnIdListaPrecios = New Global.System.Data.DataColumn("IdListaPrecios", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnIdListaPrecios)

            Me.columnNombreListaPrecios = New Global.System.Data.DataColumn("NombreListaPrecios", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnNombreListaPrecios)

            Me.columnCantidadCambio = New Global.System.Data.DataColumn("CantidadCambio", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnCantidadCambio)

            Me.columnCantidadBonif = New Global.System.Data.DataColumn("CantidadBonif", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnCantidadBonif)

            Me.columnNotaCambio = New Global.System.Data.DataColumn("NotaCambio", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnNotaCambio)

            Me.columnNotaBonif = New Global.System.Data.DataColumn("NotaBonif", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            MyBase.Columns.Add(Me.columnNotaBonif)

            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnNombreArchivo, Me.columnOrden, Me.columnNumeroPedido, Me.columnCentroEmisor}, True))

            Me.columnNombreArchivo.AllowDBNull = False

            Me.columnCentroEmisor.AllowDBNull = False

            Me.columnNumeroPedido.AllowDBNull = False

            Me.columnOrden.AllowDBNull = False

            Me.columnCantidad.DefaultValue = CType(0, Decimal)

            Me.columnStock.DefaultValue = CType(0, Decimal)

            Me.columnPrecio.DefaultValue = CType(0, Decimal)

            Me.columnIVA.DefaultValue = CType(0, Decimal)

            Me.columnPrecioLista.DefaultValue = CType(0, Decimal)

            Me.columnPorcDesc1.DefaultValue = CType(0, Decimal)

            Me.columnPorcDesc2.DefaultValue = CType(0, Decimal)

            Me.columnImporteTotal.DefaultValue = CType(0, Decimal)

            Me.columnCantidadSinCargo.DefaultValue = CType(0, Decimal)

            Me.columnCantidadFaltante.DefaultValue = CType(0, Decimal)

            Me.columnCantidadDevolucion.DefaultValue = CType(0, Decimal)

            Me.columnCantidadCambio.DefaultValue = CType(0, Decimal)

            Me.columnCantidadBonif.DefaultValue = CType(0, Decimal)

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewPedidoProductoRow() As PedidoProductoRow

            Return CType(Me.NewRow, PedidoProductoRow)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow

            Return New PedidoProductoRow(builder)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type

            Return GetType(PedidoProductoRow)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)

            MyBase.OnRowChanged(e)

            If (Not (Me.PedidoProductoRowChangedEvent) Is Nothing) Then

                RaiseEvent PedidoProductoRowChanged(Me, New PedidoProductoRowChangeEvent(CType(e.Row, PedidoProductoRow), e.Action))

            End If

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)

            MyBase.OnRowChanging(e)

            If (Not (Me.PedidoProductoRowChangingEvent) Is Nothing) Then

                RaiseEvent PedidoProductoRowChanging(Me, New PedidoProductoRowChangeEvent(CType(e.Row, PedidoProductoRow), e.Action))

            End If

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)

            MyBase.OnRowDeleted(e)

            If (Not (Me.PedidoProductoRowDeletedEvent) Is Nothing) Then

                RaiseEvent PedidoProductoRowDeleted(Me, New PedidoProductoRowChangeEvent(CType(e.Row, PedidoProductoRow), e.Action))

            End If

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)

            MyBase.OnRowDeleting(e)

            If (Not (Me.PedidoProductoRowDeletingEvent) Is Nothing) Then

                RaiseEvent PedidoProductoRowDeleting(Me, New PedidoProductoRowChangeEvent(CType(e.Row, PedidoProductoRow), e.Action))

            End If

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemovePedidoProductoRow(ByVal row As PedidoProductoRow)

            Me.Rows.Remove(row)

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType

            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType

            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence

            Dim ds As DsPreventa = New DsPreventa

            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny

            any1.Namespace = "http://www.w3.org/2001/XMLSchema"

            any1.MinOccurs = New Decimal(0)

            any1.MaxOccurs = Decimal.MaxValue

            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax

            sequence.Items.Add(any1)

            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny

            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"

            any2.MinOccurs = New Decimal(1)

            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax

            sequence.Items.Add(any2)

            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute

            attribute1.Name = "namespace"

            attribute1.FixedValue = ds.Namespace

            type.Attributes.Add(attribute1)

            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute

            attribute2.Name = "tableTypeName"

            attribute2.FixedValue = "PedidoProductoDataTable"

            type.Attributes.Add(attribute2)

            type.Particle = sequence

            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable

            If xs.Contains(dsSchema.TargetNamespace) Then

                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream

                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream

                Try

                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing

                    dsSchema.Write(s1)

                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator

                    Do While schemas.MoveNext

                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)

                        s2.SetLength(0)

                        schema.Write(s2)

                        If (s1.Length = s2.Length) Then

                            s1.Position = 0

                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop

                            If (s1.Position = s1.Length) Then

                                Return type

                            End If

                        End If

                    Loop

                Finally

                    If (Not (s1) Is Nothing) Then

                        s1.Close()

                    End If

                    If (Not (s2) Is Nothing) Then

                        s2.Close()

                    End If

                End Try

            End If

            xs.Add(dsSchema)

            Return type

        End Function

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ArchivoRow

        Inherits Global.System.Data.DataRow

        Private tableArchivo As ArchivoDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)

            MyBase.New(rb)

            Me.tableArchivo = CType(Me.Table, ArchivoDataTable)

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property IdRuta() As Integer

            Get

                Try

                    Return CType(Me(Me.tableArchivo.IdRutaColumn), Integer)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdRuta' in table 'Archivo' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Integer)

                Me(Me.tableArchivo.IdRutaColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NombreRuta() As String

            Get

                Try

                    Return CType(Me(Me.tableArchivo.NombreRutaColumn), String)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreRuta' in table 'Archivo' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tableArchivo.NombreRutaColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TipoDocVendedor() As String

            Get

                Try

                    Return CType(Me(Me.tableArchivo.TipoDocVendedorColumn), String)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoDocVendedor' in table 'Archivo' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tableArchivo.TipoDocVendedorColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NroDocVendedor() As String

            Get

                Try

                    Return CType(Me(Me.tableArchivo.NroDocVendedorColumn), String)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'NroDocVendedor' in table 'Archivo' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tableArchivo.NroDocVendedorColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NombreVendedor() As String

            Get

                Try

                    Return CType(Me(Me.tableArchivo.NombreVendedorColumn), String)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreVendedor' in table 'Archivo' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tableArchivo.NombreVendedorColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NombreArchivo() As String

            Get

                Return CType(Me(Me.tableArchivo.NombreArchivoColumn), String)

            End Get

            Set(ByVal value As String)

                Me(Me.tableArchivo.NombreArchivoColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PathCompletoArchivo() As String

            Get

                Try

                    Return CType(Me(Me.tableArchivo.PathCompletoArchivoColumn), String)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'PathCompletoArchivo' in table 'Archivo' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tableArchivo.PathCompletoArchivoColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property FormatoArchivo() As Object

            Get

                Try

                    Return CType(Me(Me.tableArchivo.FormatoArchivoColumn), Object)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'FormatoArchivo' in table 'Archivo' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Object)

                Me(Me.tableArchivo.FormatoArchivoColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsIdRutaNull() As Boolean

            Return Me.IsNull(Me.tableArchivo.IdRutaColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetIdRutaNull()

            Me(Me.tableArchivo.IdRutaColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsNombreRutaNull() As Boolean

            Return Me.IsNull(Me.tableArchivo.NombreRutaColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetNombreRutaNull()

            Me(Me.tableArchivo.NombreRutaColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsTipoDocVendedorNull() As Boolean

            Return Me.IsNull(Me.tableArchivo.TipoDocVendedorColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetTipoDocVendedorNull()

            Me(Me.tableArchivo.TipoDocVendedorColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsNroDocVendedorNull() As Boolean

            Return Me.IsNull(Me.tableArchivo.NroDocVendedorColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetNroDocVendedorNull()

            Me(Me.tableArchivo.NroDocVendedorColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsNombreVendedorNull() As Boolean

            Return Me.IsNull(Me.tableArchivo.NombreVendedorColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetNombreVendedorNull()

            Me(Me.tableArchivo.NombreVendedorColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsPathCompletoArchivoNull() As Boolean

            Return Me.IsNull(Me.tableArchivo.PathCompletoArchivoColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetPathCompletoArchivoNull()

            Me(Me.tableArchivo.PathCompletoArchivoColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFormatoArchivoNull() As Boolean

            Return Me.IsNull(Me.tableArchivo.FormatoArchivoColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFormatoArchivoNull()

            Me(Me.tableArchivo.FormatoArchivoColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function GetPedidoRows() As PedidoRow()

            If (Me.Table.ChildRelations("Archivo_DataTable1") Is Nothing) Then

                Return New PedidoRow(-1) {}

            Else

                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Archivo_DataTable1")), PedidoRow())

            End If

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function GetPedidoProductoRows() As PedidoProductoRow()

            If (Me.Table.ChildRelations("Archivo_PedidoProducto") Is Nothing) Then

                Return New PedidoProductoRow(-1) {}

            Else

                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Archivo_PedidoProducto")), PedidoProductoRow())

            End If

        End Function

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PedidoRow

        Inherits Global.System.Data.DataRow

        Private tablePedido As PedidoDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)

            MyBase.New(rb)

            Me.tablePedido = CType(Me.Table, PedidoDataTable)

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NombreArchivo() As String

            Get

                Return CType(Me(Me.tablePedido.NombreArchivoColumn), String)

            End Get

            Set(ByVal value As String)

                Me(Me.tablePedido.NombreArchivoColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CentroEmisor() As Short

            Get

                Return CType(Me(Me.tablePedido.CentroEmisorColumn), Short)

            End Get

            Set(ByVal value As Short)

                Me(Me.tablePedido.CentroEmisorColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NumeroPedido() As Long

            Get

                Return CType(Me(Me.tablePedido.NumeroPedidoColumn), Long)

            End Get

            Set(ByVal value As Long)

                Me(Me.tablePedido.NumeroPedidoColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Pasa() As Boolean

            Get

                Try

                    Return CType(Me(Me.tablePedido.PasaColumn), Boolean)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pasa' in table 'Pedido' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Boolean)

                Me(Me.tablePedido.PasaColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Estado() As Object

            Get

                Try

                    Return CType(Me(Me.tablePedido.EstadoColumn), Object)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'Estado' in table 'Pedido' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Object)

                Me(Me.tablePedido.EstadoColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property MensajeError() As String

            Get

                Try

                    Return CType(Me(Me.tablePedido.MensajeErrorColumn), String)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'MensajeError' in table 'Pedido' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tablePedido.MensajeErrorColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property FechaPedido() As Date

            Get

                Try

                    Return CType(Me(Me.tablePedido.FechaPedidoColumn), Date)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'FechaPedido' in table 'Pedido' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Date)

                Me(Me.tablePedido.FechaPedidoColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property IdCliente() As Long

            Get

                Try

                    Return CType(Me(Me.tablePedido.IdClienteColumn), Long)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdCliente' in table 'Pedido' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Long)

                Me(Me.tablePedido.IdClienteColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CodigoCliente() As Long

            Get

                Try

                    Return CType(Me(Me.tablePedido.CodigoClienteColumn), Long)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodigoCliente' in table 'Pedido' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Long)

                Me(Me.tablePedido.CodigoClienteColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TipoDocCliente() As String

            Get

                Try

                    Return CType(Me(Me.tablePedido.TipoDocClienteColumn), String)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoDocCliente' in table 'Pedido' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tablePedido.TipoDocClienteColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NroDocCliente() As Long

            Get

                Try

                    Return CType(Me(Me.tablePedido.NroDocClienteColumn), Long)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'NroDocCliente' in table 'Pedido' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Long)

                Me(Me.tablePedido.NroDocClienteColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NombreCliente() As String

            Get

                Try

                    Return CType(Me(Me.tablePedido.NombreClienteColumn), String)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreCliente' in table 'Pedido' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tablePedido.NombreClienteColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Direccion() As String

            Get

                Try

                    Return CType(Me(Me.tablePedido.DireccionColumn), String)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'Direccion' in table 'Pedido' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tablePedido.DireccionColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NombreCategoriaFiscalAbrev() As String

            Get

                Try

                    Return CType(Me(Me.tablePedido.NombreCategoriaFiscalAbrevColumn), String)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreCategoriaFiscalAbrev' in table 'Pedido' is DBNull" & _
                            ".", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tablePedido.NombreCategoriaFiscalAbrevColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CUIT() As Long

            Get

                Try

                    Return CType(Me(Me.tablePedido.CUITColumn), Long)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'CUIT' in table 'Pedido' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Long)

                Me(Me.tablePedido.CUITColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property IdTransportista() As Integer

            Get

                Try

                    Return CType(Me(Me.tablePedido.IdTransportistaColumn), Integer)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdTransportista' in table 'Pedido' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Integer)

                Me(Me.tablePedido.IdTransportistaColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NombreTransportista() As String

            Get

                Try

                    Return CType(Me(Me.tablePedido.NombreTransportistaColumn), String)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreTransportista' in table 'Pedido' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tablePedido.NombreTransportistaColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property IdEstadoVenta() As Integer

            Get

                Try

                    Return CType(Me(Me.tablePedido.IdEstadoVentaColumn), Integer)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdEstadoVenta' in table 'Pedido' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Integer)

                Me(Me.tablePedido.IdEstadoVentaColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NombreEstadoVenta() As String

            Get

                Try

                    Return CType(Me(Me.tablePedido.NombreEstadoVentaColumn), String)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreEstadoVenta' in table 'Pedido' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tablePedido.NombreEstadoVentaColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Observaciones() As String

            Get

                Try

                    Return CType(Me(Me.tablePedido.ObservacionesColumn), String)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'Observaciones' in table 'Pedido' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tablePedido.ObservacionesColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ImporteTotal() As Decimal

            Get

                Try

                    Return CType(Me(Me.tablePedido.ImporteTotalColumn), Decimal)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'ImporteTotal' in table 'Pedido' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tablePedido.ImporteTotalColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PorcDesc() As Decimal

            Get

                Try

                    Return CType(Me(Me.tablePedido.PorcDescColumn), Decimal)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'PorcDesc' in table 'Pedido' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tablePedido.PorcDescColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ArchivoRow() As ArchivoRow

            Get

                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Archivo_DataTable1")), ArchivoRow)

            End Get

            Set(ByVal value As ArchivoRow)

                Me.SetParentRow(value, Me.Table.ParentRelations("Archivo_DataTable1"))

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsPasaNull() As Boolean

            Return Me.IsNull(Me.tablePedido.PasaColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetPasaNull()

            Me(Me.tablePedido.PasaColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsEstadoNull() As Boolean

            Return Me.IsNull(Me.tablePedido.EstadoColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetEstadoNull()

            Me(Me.tablePedido.EstadoColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsMensajeErrorNull() As Boolean

            Return Me.IsNull(Me.tablePedido.MensajeErrorColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetMensajeErrorNull()

            Me(Me.tablePedido.MensajeErrorColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFechaPedidoNull() As Boolean

            Return Me.IsNull(Me.tablePedido.FechaPedidoColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFechaPedidoNull()

            Me(Me.tablePedido.FechaPedidoColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsIdClienteNull() As Boolean

            Return Me.IsNull(Me.tablePedido.IdClienteColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetIdClienteNull()

            Me(Me.tablePedido.IdClienteColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsCodigoClienteNull() As Boolean

            Return Me.IsNull(Me.tablePedido.CodigoClienteColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetCodigoClienteNull()

            Me(Me.tablePedido.CodigoClienteColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsTipoDocClienteNull() As Boolean

            Return Me.IsNull(Me.tablePedido.TipoDocClienteColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetTipoDocClienteNull()

            Me(Me.tablePedido.TipoDocClienteColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsNroDocClienteNull() As Boolean

            Return Me.IsNull(Me.tablePedido.NroDocClienteColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetNroDocClienteNull()

            Me(Me.tablePedido.NroDocClienteColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsNombreClienteNull() As Boolean

            Return Me.IsNull(Me.tablePedido.NombreClienteColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetNombreClienteNull()

            Me(Me.tablePedido.NombreClienteColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsDireccionNull() As Boolean

            Return Me.IsNull(Me.tablePedido.DireccionColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetDireccionNull()

            Me(Me.tablePedido.DireccionColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsNombreCategoriaFiscalAbrevNull() As Boolean

            Return Me.IsNull(Me.tablePedido.NombreCategoriaFiscalAbrevColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetNombreCategoriaFiscalAbrevNull()

            Me(Me.tablePedido.NombreCategoriaFiscalAbrevColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsCUITNull() As Boolean

            Return Me.IsNull(Me.tablePedido.CUITColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetCUITNull()

            Me(Me.tablePedido.CUITColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsIdTransportistaNull() As Boolean

            Return Me.IsNull(Me.tablePedido.IdTransportistaColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetIdTransportistaNull()

            Me(Me.tablePedido.IdTransportistaColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsNombreTransportistaNull() As Boolean

            Return Me.IsNull(Me.tablePedido.NombreTransportistaColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetNombreTransportistaNull()

            Me(Me.tablePedido.NombreTransportistaColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsIdEstadoVentaNull() As Boolean

            Return Me.IsNull(Me.tablePedido.IdEstadoVentaColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetIdEstadoVentaNull()

            Me(Me.tablePedido.IdEstadoVentaColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsNombreEstadoVentaNull() As Boolean

            Return Me.IsNull(Me.tablePedido.NombreEstadoVentaColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetNombreEstadoVentaNull()

            Me(Me.tablePedido.NombreEstadoVentaColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsObservacionesNull() As Boolean

            Return Me.IsNull(Me.tablePedido.ObservacionesColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetObservacionesNull()

            Me(Me.tablePedido.ObservacionesColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsImporteTotalNull() As Boolean

            Return Me.IsNull(Me.tablePedido.ImporteTotalColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetImporteTotalNull()

            Me(Me.tablePedido.ImporteTotalColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsPorcDescNull() As Boolean

            Return Me.IsNull(Me.tablePedido.PorcDescColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetPorcDescNull()

            Me(Me.tablePedido.PorcDescColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function GetPedidoProductoRows() As PedidoProductoRow()

            If (Me.Table.ChildRelations("Pedido_PedidoProducto") Is Nothing) Then

                Return New PedidoProductoRow(-1) {}

            Else

                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Pedido_PedidoProducto")), PedidoProductoRow())

            End If

        End Function

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class PedidoProductoRow

        Inherits Global.System.Data.DataRow

        Private tablePedidoProducto As PedidoProductoDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)

            MyBase.New(rb)

            Me.tablePedidoProducto = CType(Me.Table, PedidoProductoDataTable)

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NombreArchivo() As String

            Get

                Return CType(Me(Me.tablePedidoProducto.NombreArchivoColumn), String)

            End Get

            Set(ByVal value As String)

                Me(Me.tablePedidoProducto.NombreArchivoColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CentroEmisor() As Short

            Get

                Return CType(Me(Me.tablePedidoProducto.CentroEmisorColumn), Short)

            End Get

            Set(ByVal value As Short)

                Me(Me.tablePedidoProducto.CentroEmisorColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NumeroPedido() As Long

            Get

                Return CType(Me(Me.tablePedidoProducto.NumeroPedidoColumn), Long)

            End Get

            Set(ByVal value As Long)

                Me(Me.tablePedidoProducto.NumeroPedidoColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Orden() As Integer

            Get

                Return CType(Me(Me.tablePedidoProducto.OrdenColumn), Integer)

            End Get

            Set(ByVal value As Integer)

                Me(Me.tablePedidoProducto.OrdenColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property IdProducto() As String

            Get

                If Me.IsIdProductoNull Then

                    Return String.Empty

                Else

                    Return CType(Me(Me.tablePedidoProducto.IdProductoColumn), String)

                End If

            End Get

            Set(ByVal value As String)

                Me(Me.tablePedidoProducto.IdProductoColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NombreProducto() As String

            Get

                If Me.IsNombreProductoNull Then

                    Return String.Empty

                Else

                    Return CType(Me(Me.tablePedidoProducto.NombreProductoColumn), String)

                End If

            End Get

            Set(ByVal value As String)

                Me(Me.tablePedidoProducto.NombreProductoColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Cantidad() As Decimal

            Get

                Try

                    Return CType(Me(Me.tablePedidoProducto.CantidadColumn), Decimal)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantidad' in table 'PedidoProducto' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tablePedidoProducto.CantidadColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Stock() As Decimal

            Get

                Try

                    Return CType(Me(Me.tablePedidoProducto.StockColumn), Decimal)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stock' in table 'PedidoProducto' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tablePedidoProducto.StockColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Precio() As Decimal

            Get

                Try

                    Return CType(Me(Me.tablePedidoProducto.PrecioColumn), Decimal)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'Precio' in table 'PedidoProducto' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tablePedidoProducto.PrecioColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PrecioMovil() As Decimal

            Get

                Try

                    Return CType(Me(Me.tablePedidoProducto.PrecioMovilColumn), Decimal)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrecioMovil' in table 'PedidoProducto' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tablePedidoProducto.PrecioMovilColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property IVA() As Decimal

            Get

                Try

                    Return CType(Me(Me.tablePedidoProducto.IVAColumn), Decimal)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'IVA' in table 'PedidoProducto' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tablePedidoProducto.IVAColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PrecioLista() As Decimal

            Get

                Try

                    Return CType(Me(Me.tablePedidoProducto.PrecioListaColumn), Decimal)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrecioLista' in table 'PedidoProducto' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tablePedidoProducto.PrecioListaColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PorcDesc1() As Decimal

            Get

                Try

                    Return CType(Me(Me.tablePedidoProducto.PorcDesc1Column), Decimal)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'PorcDesc1' in table 'PedidoProducto' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tablePedidoProducto.PorcDesc1Column) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PorcDesc2() As Decimal

            Get

                Try

                    Return CType(Me(Me.tablePedidoProducto.PorcDesc2Column), Decimal)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'PorcDesc2' in table 'PedidoProducto' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tablePedidoProducto.PorcDesc2Column) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ImporteTotal() As Decimal

            Get

                Try

                    Return CType(Me(Me.tablePedidoProducto.ImporteTotalColumn), Decimal)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'ImporteTotal' in table 'PedidoProducto' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tablePedidoProducto.ImporteTotalColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CantidadSinCargo() As Decimal

            Get

                Try

                    Return CType(Me(Me.tablePedidoProducto.CantidadSinCargoColumn), Decimal)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantidadSinCargo' in table 'PedidoProducto' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tablePedidoProducto.CantidadSinCargoColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CantidadFaltante() As Decimal

            Get

                Try

                    Return CType(Me(Me.tablePedidoProducto.CantidadFaltanteColumn), Decimal)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantidadFaltante' in table 'PedidoProducto' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tablePedidoProducto.CantidadFaltanteColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CantidadDevolucion() As Decimal

            Get

                Try

                    Return CType(Me(Me.tablePedidoProducto.CantidadDevolucionColumn), Decimal)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantidadDevolucion' in table 'PedidoProducto' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tablePedidoProducto.CantidadDevolucionColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property IdListaPrecios() As Integer

            Get

                Try

                    Return CType(Me(Me.tablePedidoProducto.IdListaPreciosColumn), Integer)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdListaPrecios' in table 'PedidoProducto' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Integer)

                Me(Me.tablePedidoProducto.IdListaPreciosColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NombreListaPrecios() As String

            Get

                Try

                    Return CType(Me(Me.tablePedidoProducto.NombreListaPreciosColumn), String)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreListaPrecios' in table 'PedidoProducto' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tablePedidoProducto.NombreListaPreciosColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CantidadCambio() As Decimal

            Get

                Try

                    Return CType(Me(Me.tablePedidoProducto.CantidadCambioColumn), Decimal)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantidadCambio' in table 'PedidoProducto' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tablePedidoProducto.CantidadCambioColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CantidadBonif() As Decimal

            Get

                Try

                    Return CType(Me(Me.tablePedidoProducto.CantidadBonifColumn), Decimal)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantidadBonif' in table 'PedidoProducto' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tablePedidoProducto.CantidadBonifColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NotaCambio() As String

            Get

                Try

                    Return CType(Me(Me.tablePedidoProducto.NotaCambioColumn), String)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'NotaCambio' in table 'PedidoProducto' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tablePedidoProducto.NotaCambioColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NotaBonif() As String

            Get

                Try

                    Return CType(Me(Me.tablePedidoProducto.NotaBonifColumn), String)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("The value for column 'NotaBonif' in table 'PedidoProducto' is DBNull.", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tablePedidoProducto.NotaBonifColumn) = value

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PedidoRowParent() As PedidoRow

            Get

                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Pedido_PedidoProducto")), PedidoRow)

            End Get

            Set(ByVal value As PedidoRow)

                Me.SetParentRow(value, Me.Table.ParentRelations("Pedido_PedidoProducto"))

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ArchivoRow() As ArchivoRow

            Get

                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Archivo_PedidoProducto")), ArchivoRow)

            End Get

            Set(ByVal value As ArchivoRow)

                Me.SetParentRow(value, Me.Table.ParentRelations("Archivo_PedidoProducto"))

            End Set

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsIdProductoNull() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.IdProductoColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetIdProductoNull()

            Me(Me.tablePedidoProducto.IdProductoColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsNombreProductoNull() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.NombreProductoColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetNombreProductoNull()

            Me(Me.tablePedidoProducto.NombreProductoColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsCantidadNull() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.CantidadColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetCantidadNull()

            Me(Me.tablePedidoProducto.CantidadColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsStockNull() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.StockColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetStockNull()

            Me(Me.tablePedidoProducto.StockColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsPrecioNull() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.PrecioColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetPrecioNull()

            Me(Me.tablePedidoProducto.PrecioColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsPrecioMovilNull() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.PrecioMovilColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetPrecioMovilNull()

            Me(Me.tablePedidoProducto.PrecioMovilColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsIVANull() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.IVAColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetIVANull()

            Me(Me.tablePedidoProducto.IVAColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsPrecioListaNull() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.PrecioListaColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetPrecioListaNull()

            Me(Me.tablePedidoProducto.PrecioListaColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsPorcDesc1Null() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.PorcDesc1Column)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetPorcDesc1Null()

            Me(Me.tablePedidoProducto.PorcDesc1Column) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsPorcDesc2Null() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.PorcDesc2Column)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetPorcDesc2Null()

            Me(Me.tablePedidoProducto.PorcDesc2Column) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsImporteTotalNull() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.ImporteTotalColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetImporteTotalNull()

            Me(Me.tablePedidoProducto.ImporteTotalColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsCantidadSinCargoNull() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.CantidadSinCargoColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetCantidadSinCargoNull()

            Me(Me.tablePedidoProducto.CantidadSinCargoColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsCantidadFaltanteNull() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.CantidadFaltanteColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetCantidadFaltanteNull()

            Me(Me.tablePedidoProducto.CantidadFaltanteColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsCantidadDevolucionNull() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.CantidadDevolucionColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetCantidadDevolucionNull()

            Me(Me.tablePedidoProducto.CantidadDevolucionColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsIdListaPreciosNull() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.IdListaPreciosColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetIdListaPreciosNull()

            Me(Me.tablePedidoProducto.IdListaPreciosColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsNombreListaPreciosNull() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.NombreListaPreciosColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetNombreListaPreciosNull()

            Me(Me.tablePedidoProducto.NombreListaPreciosColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsCantidadCambioNull() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.CantidadCambioColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetCantidadCambioNull()

            Me(Me.tablePedidoProducto.CantidadCambioColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsCantidadBonifNull() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.CantidadBonifColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetCantidadBonifNull()

            Me(Me.tablePedidoProducto.CantidadBonifColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsNotaCambioNull() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.NotaCambioColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetNotaCambioNull()

            Me(Me.tablePedidoProducto.NotaCambioColumn) = Global.System.Convert.DBNull

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsNotaBonifNull() As Boolean

            Return Me.IsNull(Me.tablePedidoProducto.NotaBonifColumn)

        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetNotaBonifNull()

            Me(Me.tablePedidoProducto.NotaBonifColumn) = Global.System.Convert.DBNull

        End Sub

    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Class ArchivoRowChangeEvent

        Inherits Global.System.EventArgs

        Private eventRow As ArchivoRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(ByVal row As ArchivoRow, ByVal action As Global.System.Data.DataRowAction)

            MyBase.New()

            Me.eventRow = row

            Me.eventAction = action

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Row() As ArchivoRow

            Get

                Return Me.eventRow

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction

            Get

                Return Me.eventAction

            End Get

        End Property

    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Class PedidoRowChangeEvent

        Inherits Global.System.EventArgs

        Private eventRow As PedidoRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(ByVal row As PedidoRow, ByVal action As Global.System.Data.DataRowAction)

            MyBase.New()

            Me.eventRow = row

            Me.eventAction = action

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Row() As PedidoRow

            Get

                Return Me.eventRow

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction

            Get

                Return Me.eventAction

            End Get

        End Property

    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Class PedidoProductoRowChangeEvent

        Inherits Global.System.EventArgs

        Private eventRow As PedidoProductoRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(ByVal row As PedidoProductoRow, ByVal action As Global.System.Data.DataRowAction)

            MyBase.New()

            Me.eventRow = row

            Me.eventAction = action

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Row() As PedidoProductoRow

            Get

                Return Me.eventRow

            End Get

        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction

            Get

                Return Me.eventAction

            End Get

        End Property

    End Class

End Class

Partial Public Class DSReportes
    Inherits Global.System.Data.DataSet
    
    Partial Public Class InfCobranzasRealizadasCCDataTable
        Inherits Global.System.Data.TypedTableBase(Of InfCobranzasRealizadasCCRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LetraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLetra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CentroEmisorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCentroEmisor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumeroComprobanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroComprobante
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFecha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TipoDocClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDocCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NroDocClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNroDocCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NombreClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ImporteNetoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporteNeto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ImporteTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporteTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KilosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKilos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdTipoComprobante2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdTipoComprobante2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Letra2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLetra2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CentroEmisor2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCentroEmisor2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumeroComprobante2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroComprobante2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CuotaNumero2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCuotaNumero2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Fecha2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFecha2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DiasCobranzaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiasCobranza
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As InfCobranzasRealizadasCCRow
            Get
                Return CType(Me.Rows(index),InfCobranzasRealizadasCCRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event InfCobranzasRealizadasCCRowChanging As InfCobranzasRealizadasCCRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event InfCobranzasRealizadasCCRowChanged As InfCobranzasRealizadasCCRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event InfCobranzasRealizadasCCRowDeleting As InfCobranzasRealizadasCCRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event InfCobranzasRealizadasCCRowDeleted As InfCobranzasRealizadasCCRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddInfCobranzasRealizadasCCRow(ByVal row As InfCobranzasRealizadasCCRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddInfCobranzasRealizadasCCRow(ByVal IdSucursal As Integer, ByVal TipoDocVendedor As String, ByVal NroDocVendedor As String, ByVal NombreVendedor As String, ByVal IdTipoComprobante As String, ByVal Letra As String, ByVal CentroEmisor As Integer, ByVal NumeroComprobante As Long, ByVal Fecha As Date, ByVal TipoDocCliente As String, ByVal NroDocCliente As String, ByVal NombreCliente As String, ByVal ImporteNeto As Decimal, ByVal ImporteTotal As Decimal, ByVal Kilos As Decimal, ByVal IdTipoComprobante2 As String, ByVal Letra2 As String, ByVal CentroEmisor2 As Integer, ByVal NumeroComprobante2 As Long, ByVal CuotaNumero2 As Integer, ByVal Fecha2 As Date, ByVal DiasCobranza As Integer) As InfCobranzasRealizadasCCRow
            Dim rowInfCobranzasRealizadasCCRow As InfCobranzasRealizadasCCRow = CType(Me.NewRow,InfCobranzasRealizadasCCRow)
            Dim columnValuesArray() As Object = New Object() {IdSucursal, TipoDocVendedor, NroDocVendedor, NombreVendedor, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, Fecha, TipoDocCliente, NroDocCliente, NombreCliente, ImporteNeto, ImporteTotal, Kilos, IdTipoComprobante2, Letra2, CentroEmisor2, NumeroComprobante2, CuotaNumero2, Fecha2, DiasCobranza}
            rowInfCobranzasRealizadasCCRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowInfCobranzasRealizadasCCRow)
            Return rowInfCobranzasRealizadasCCRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As InfCobranzasRealizadasCCDataTable = CType(MyBase.Clone,InfCobranzasRealizadasCCDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New InfCobranzasRealizadasCCDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIdSucursal = MyBase.Columns("IdSucursal")
            Me.columnTipoDocVendedor = MyBase.Columns("TipoDocVendedor")
            Me.columnNroDocVendedor = MyBase.Columns("NroDocVendedor")
            Me.columnNombreVendedor = MyBase.Columns("NombreVendedor")
            Me.columnIdTipoComprobante = MyBase.Columns("IdTipoComprobante")
            Me.columnLetra = MyBase.Columns("Letra")
            Me.columnCentroEmisor = MyBase.Columns("CentroEmisor")
            Me.columnNumeroComprobante = MyBase.Columns("NumeroComprobante")
            Me.columnFecha = MyBase.Columns("Fecha")
            Me.columnTipoDocCliente = MyBase.Columns("TipoDocCliente")
            Me.columnNroDocCliente = MyBase.Columns("NroDocCliente")
            Me.columnNombreCliente = MyBase.Columns("NombreCliente")
            Me.columnImporteNeto = MyBase.Columns("ImporteNeto")
            Me.columnImporteTotal = MyBase.Columns("ImporteTotal")
            Me.columnKilos = MyBase.Columns("Kilos")
            Me.columnIdTipoComprobante2 = MyBase.Columns("IdTipoComprobante2")
            Me.columnLetra2 = MyBase.Columns("Letra2")
            Me.columnCentroEmisor2 = MyBase.Columns("CentroEmisor2")
            Me.columnNumeroComprobante2 = MyBase.Columns("NumeroComprobante2")
            Me.columnCuotaNumero2 = MyBase.Columns("CuotaNumero2")
            Me.columnFecha2 = MyBase.Columns("Fecha2")
            Me.columnDiasCobranza = MyBase.Columns("DiasCobranza")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIdSucursal = New Global.System.Data.DataColumn("IdSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdSucursal)
            Me.columnTipoDocVendedor = New Global.System.Data.DataColumn("TipoDocVendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDocVendedor)
            Me.columnNroDocVendedor = New Global.System.Data.DataColumn("NroDocVendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNroDocVendedor)
            Me.columnNombreVendedor = New Global.System.Data.DataColumn("NombreVendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreVendedor)
            Me.columnIdTipoComprobante = New Global.System.Data.DataColumn("IdTipoComprobante", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdTipoComprobante)
            Me.columnLetra = New Global.System.Data.DataColumn("Letra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLetra)
            Me.columnCentroEmisor = New Global.System.Data.DataColumn("CentroEmisor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentroEmisor)
            Me.columnNumeroComprobante = New Global.System.Data.DataColumn("NumeroComprobante", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroComprobante)
            Me.columnFecha = New Global.System.Data.DataColumn("Fecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFecha)
            Me.columnTipoDocCliente = New Global.System.Data.DataColumn("TipoDocCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDocCliente)
            Me.columnNroDocCliente = New Global.System.Data.DataColumn("NroDocCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNroDocCliente)
            Me.columnNombreCliente = New Global.System.Data.DataColumn("NombreCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreCliente)
            Me.columnImporteNeto = New Global.System.Data.DataColumn("ImporteNeto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporteNeto)
            Me.columnImporteTotal = New Global.System.Data.DataColumn("ImporteTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporteTotal)
            Me.columnKilos = New Global.System.Data.DataColumn("Kilos", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKilos)
            Me.columnIdTipoComprobante2 = New Global.System.Data.DataColumn("IdTipoComprobante2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdTipoComprobante2)
            Me.columnLetra2 = New Global.System.Data.DataColumn("Letra2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLetra2)
            Me.columnCentroEmisor2 = New Global.System.Data.DataColumn("CentroEmisor2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCentroEmisor2)
            Me.columnNumeroComprobante2 = New Global.System.Data.DataColumn("NumeroComprobante2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroComprobante2)
            Me.columnCuotaNumero2 = New Global.System.Data.DataColumn("CuotaNumero2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCuotaNumero2)
            Me.columnFecha2 = New Global.System.Data.DataColumn("Fecha2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFecha2)
            Me.columnDiasCobranza = New Global.System.Data.DataColumn("DiasCobranza", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiasCobranza)
            Me.columnIdSucursal.AllowDBNull = false
            Me.columnTipoDocVendedor.MaxLength = 5
            Me.columnNroDocVendedor.MaxLength = 12
            Me.columnIdTipoComprobante.AllowDBNull = false
            Me.columnIdTipoComprobante.MaxLength = 50
            Me.columnLetra.AllowDBNull = false
            Me.columnLetra.MaxLength = 1
            Me.columnCentroEmisor.AllowDBNull = false
            Me.columnNumeroComprobante.AllowDBNull = false
            Me.columnTipoDocCliente.AllowDBNull = false
            Me.columnTipoDocCliente.MaxLength = 5
            Me.columnNroDocCliente.AllowDBNull = false
            Me.columnNroDocCliente.MaxLength = 12
            Me.columnImporteNeto.Caption = "SubTotal"
            Me.columnIdTipoComprobante2.AllowDBNull = false
            Me.columnIdTipoComprobante2.Caption = "IdTipoComprobante"
            Me.columnIdTipoComprobante2.MaxLength = 50
            Me.columnLetra2.AllowDBNull = false
            Me.columnLetra2.Caption = "Letra"
            Me.columnLetra2.MaxLength = 1
            Me.columnCentroEmisor2.AllowDBNull = false
            Me.columnCentroEmisor2.Caption = "CentroEmisor"
            Me.columnNumeroComprobante2.AllowDBNull = false
            Me.columnNumeroComprobante2.Caption = "NumeroComprobante"
            Me.columnCuotaNumero2.AllowDBNull = false
            Me.columnCuotaNumero2.Caption = "CuotaNumero"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewInfCobranzasRealizadasCCRow() As InfCobranzasRealizadasCCRow
            Return CType(Me.NewRow,InfCobranzasRealizadasCCRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New InfCobranzasRealizadasCCRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(InfCobranzasRealizadasCCRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent InfCobranzasRealizadasCCRowChanged(Me, New InfCobranzasRealizadasCCRowChangeEvent(CType(e.Row,InfCobranzasRealizadasCCRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent InfCobranzasRealizadasCCRowChanging(Me, New InfCobranzasRealizadasCCRowChangeEvent(CType(e.Row,InfCobranzasRealizadasCCRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent InfCobranzasRealizadasCCRowDeleted(Me, New InfCobranzasRealizadasCCRowChangeEvent(CType(e.Row,InfCobranzasRealizadasCCRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent InfCobranzasRealizadasCCRowDeleting(Me, New InfCobranzasRealizadasCCRowChangeEvent(CType(e.Row,InfCobranzasRealizadasCCRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveInfCobranzasRealizadasCCRow(ByVal row As InfCobranzasRealizadasCCRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DSReportes = New DSReportes()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "InfCobranzasRealizadasCCDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class

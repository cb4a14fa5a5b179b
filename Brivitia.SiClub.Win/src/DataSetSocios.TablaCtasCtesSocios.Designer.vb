Option Strict Off
Option Explicit On

Partial Public Class DataSetSocios
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CtasCtesSociosDataTable
        Inherits Global.System.Data.TypedTableBase(Of CtasCtesSociosRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ImporteChequesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporteCheques
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ImporteTicketsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporteTickets
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ImporteTransfBancariaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporteTransfBancaria
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property IdCuentaBancariaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdCuentaBancaria
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Periodo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeriodo2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property IdTipoComprobante2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdTipoComprobante2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NumeroComprobante2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroComprobante2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CtasCtesSociosRow
            Get
                Return CType(Me.Rows(index),CtasCtesSociosRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CtasCtesSociosRowChanging As CtasCtesSociosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CtasCtesSociosRowChanged As CtasCtesSociosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CtasCtesSociosRowDeleting As CtasCtesSociosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CtasCtesSociosRowDeleted As CtasCtesSociosRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddCtasCtesSociosRow(ByVal row As CtasCtesSociosRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddCtasCtesSociosRow( _
                    ByVal TipoDocSocio As String,  _
                    ByVal NroDocSocio As Long,  _
                    ByVal NombreSocio As String,  _
                    ByVal Periodo As Integer,  _
                    ByVal IdTipoComprobante As String,  _
                    ByVal TipoComprobante As String,  _
                    ByVal NumeroComprobante As Long,  _
                    ByVal Fecha As Date,  _
                    ByVal FechaVencimiento As Date,  _
                    ByVal ImporteTotal As Decimal,  _
                    ByVal Saldo As Decimal,  _
                    ByVal IdFormaPago As Integer,  _
                    ByVal IdCategoria As Integer,  _
                    ByVal NombreCategoriaSocio As String,  _
                    ByVal Observacion As String,  _
                    ByVal ImportePesos As Decimal,  _
                    ByVal ImporteDolares As Decimal,  _
                    ByVal ImporteEuros As Decimal,  _
                    ByVal ImporteCheques As Decimal,  _
                    ByVal ImporteTickets As Decimal,  _
                    ByVal ImporteTransfBancaria As Decimal,  _
                    ByVal IdCuentaBancaria As Integer,  _
                    ByVal Periodo2 As Integer,  _
                    ByVal IdTipoComprobante2 As String,  _
                    ByVal NumeroComprobante2 As Long) As CtasCtesSociosRow
            Dim rowCtasCtesSociosRow As CtasCtesSociosRow = CType(Me.NewRow,CtasCtesSociosRow)
            Dim columnValuesArray() As Object = New Object() {TipoDocSocio, NroDocSocio, NombreSocio, Periodo, IdTipoComprobante, TipoComprobante, NumeroComprobante, Fecha, FechaVencimiento, ImporteTotal, Saldo, IdFormaPago, IdCategoria, NombreCategoriaSocio, Observacion, ImportePesos, ImporteDolares, ImporteEuros, ImporteCheques, ImporteTickets, ImporteTransfBancaria, IdCuentaBancaria, Periodo2, IdTipoComprobante2, NumeroComprobante2}
            rowCtasCtesSociosRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCtasCtesSociosRow)
            Return rowCtasCtesSociosRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByTipoDocSocioNroDocSocioPeriodoIdTipoComprobanteNumeroComprobante(ByVal TipoDocSocio As String, ByVal NroDocSocio As Long, ByVal Periodo As Integer, ByVal IdTipoComprobante As String, ByVal NumeroComprobante As Long) As CtasCtesSociosRow
            Return CType(Me.Rows.Find(New Object() {TipoDocSocio, NroDocSocio, Periodo, IdTipoComprobante, NumeroComprobante}),CtasCtesSociosRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CtasCtesSociosDataTable = CType(MyBase.Clone,CtasCtesSociosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CtasCtesSociosDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTipoDocSocio = MyBase.Columns("TipoDocSocio")
            Me.columnNroDocSocio = MyBase.Columns("NroDocSocio")
            Me.columnNombreSocio = MyBase.Columns("NombreSocio")
            Me.columnPeriodo = MyBase.Columns("Periodo")
            Me.columnIdTipoComprobante = MyBase.Columns("IdTipoComprobante")
            Me.columnTipoComprobante = MyBase.Columns("TipoComprobante")
            Me.columnNumeroComprobante = MyBase.Columns("NumeroComprobante")
            Me.columnFecha = MyBase.Columns("Fecha")
            Me.columnFechaVencimiento = MyBase.Columns("FechaVencimiento")
            Me.columnImporteTotal = MyBase.Columns("ImporteTotal")
            Me.columnSaldo = MyBase.Columns("Saldo")
            Me.columnIdFormaPago = MyBase.Columns("IdFormaPago")
            Me.columnIdCategoria = MyBase.Columns("IdCategoria")
            Me.columnNombreCategoriaSocio = MyBase.Columns("NombreCategoriaSocio")
            Me.columnObservacion = MyBase.Columns("Observacion")
            Me.columnImportePesos = MyBase.Columns("ImportePesos")
            Me.columnImporteDolares = MyBase.Columns("ImporteDolares")
            Me.columnImporteEuros = MyBase.Columns("ImporteEuros")
            Me.columnImporteCheques = MyBase.Columns("ImporteCheques")
            Me.columnImporteTickets = MyBase.Columns("ImporteTickets")
            Me.columnImporteTransfBancaria = MyBase.Columns("ImporteTransfBancaria")
            Me.columnIdCuentaBancaria = MyBase.Columns("IdCuentaBancaria")
            Me.columnPeriodo2 = MyBase.Columns("Periodo2")
            Me.columnIdTipoComprobante2 = MyBase.Columns("IdTipoComprobante2")
            Me.columnNumeroComprobante2 = MyBase.Columns("NumeroComprobante2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTipoDocSocio = New Global.System.Data.DataColumn("TipoDocSocio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDocSocio)
            Me.columnNroDocSocio = New Global.System.Data.DataColumn("NroDocSocio", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNroDocSocio)
            Me.columnNombreSocio = New Global.System.Data.DataColumn("NombreSocio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreSocio)
            Me.columnPeriodo = New Global.System.Data.DataColumn("Periodo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeriodo)
            Me.columnIdTipoComprobante = New Global.System.Data.DataColumn("IdTipoComprobante", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdTipoComprobante)
            Me.columnTipoComprobante = New Global.System.Data.DataColumn("TipoComprobante", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoComprobante)
            Me.columnNumeroComprobante = New Global.System.Data.DataColumn("NumeroComprobante", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroComprobante)
            Me.columnFecha = New Global.System.Data.DataColumn("Fecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFecha)
            Me.columnFechaVencimiento = New Global.System.Data.DataColumn("FechaVencimiento", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaVencimiento)
            Me.columnImporteTotal = New Global.System.Data.DataColumn("ImporteTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporteTotal)
            Me.columnSaldo = New Global.System.Data.DataColumn("Saldo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaldo)
            Me.columnIdFormaPago = New Global.System.Data.DataColumn("IdFormaPago", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdFormaPago)
            Me.columnIdCategoria = New Global.System.Data.DataColumn("IdCategoria", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdCategoria)
            Me.columnNombreCategoriaSocio = New Global.System.Data.DataColumn("NombreCategoriaSocio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreCategoriaSocio)
            Me.columnObservacion = New Global.System.Data.DataColumn("Observacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObservacion)
            Me.columnImportePesos = New Global.System.Data.DataColumn("ImportePesos", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImportePesos)
            Me.columnImporteDolares = New Global.System.Data.DataColumn("ImporteDolares", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporteDolares)
            Me.columnImporteEuros = New Global.System.Data.DataColumn("ImporteEuros", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporteEuros)
            Me.columnImporteCheques = New Global.System.Data.DataColumn("ImporteCheques", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporteCheques)
            Me.columnImporteTickets = New Global.System.Data.DataColumn("ImporteTickets", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporteTickets)
            Me.columnImporteTransfBancaria = New Global.System.Data.DataColumn("ImporteTransfBancaria", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporteTransfBancaria)
            Me.columnIdCuentaBancaria = New Global.System.Data.DataColumn("IdCuentaBancaria", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdCuentaBancaria)
            Me.columnPeriodo2 = New Global.System.Data.DataColumn("Periodo2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeriodo2)
            Me.columnIdTipoComprobante2 = New Global.System.Data.DataColumn("IdTipoComprobante2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdTipoComprobante2)
            Me.columnNumeroComprobante2 = New Global.System.Data.DataColumn("NumeroComprobante2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroComprobante2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTipoDocSocio, Me.columnNroDocSocio, Me.columnPeriodo, Me.columnIdTipoComprobante, Me.columnNumeroComprobante}, true))
            Me.columnTipoDocSocio.AllowDBNull = false
            Me.columnTipoDocSocio.MaxLength = 5
            Me.columnNroDocSocio.AllowDBNull = false
            Me.columnPeriodo.AllowDBNull = false
            Me.columnIdTipoComprobante.AllowDBNull = false
            Me.columnIdTipoComprobante.MaxLength = 15
            Me.columnNumeroComprobante.AllowDBNull = false
            Me.columnFecha.AllowDBNull = false
            Me.columnFechaVencimiento.AllowDBNull = false
            Me.columnImporteTotal.AllowDBNull = false
            Me.columnSaldo.AllowDBNull = false
            Me.columnIdFormaPago.AllowDBNull = false
            Me.columnObservacion.MaxLength = 100
            Me.columnImportePesos.AllowDBNull = false
            Me.columnImporteDolares.AllowDBNull = false
            Me.columnImporteEuros.AllowDBNull = false
            Me.columnImporteCheques.AllowDBNull = false
            Me.columnImporteTickets.AllowDBNull = false
            Me.columnImporteTransfBancaria.AllowDBNull = false
            Me.columnPeriodo2.AllowDBNull = false
            Me.columnIdTipoComprobante2.AllowDBNull = false
            Me.columnIdTipoComprobante2.MaxLength = 15
            Me.columnNumeroComprobante2.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewCtasCtesSociosRow() As CtasCtesSociosRow
            Return CType(Me.NewRow,CtasCtesSociosRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CtasCtesSociosRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CtasCtesSociosRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CtasCtesSociosRowChangedEvent) Is Nothing) Then
                RaiseEvent CtasCtesSociosRowChanged(Me, New CtasCtesSociosRowChangeEvent(CType(e.Row,CtasCtesSociosRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CtasCtesSociosRowChangingEvent) Is Nothing) Then
                RaiseEvent CtasCtesSociosRowChanging(Me, New CtasCtesSociosRowChangeEvent(CType(e.Row,CtasCtesSociosRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CtasCtesSociosRowDeletedEvent) Is Nothing) Then
                RaiseEvent CtasCtesSociosRowDeleted(Me, New CtasCtesSociosRowChangeEvent(CType(e.Row,CtasCtesSociosRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CtasCtesSociosRowDeletingEvent) Is Nothing) Then
                RaiseEvent CtasCtesSociosRowDeleting(Me, New CtasCtesSociosRowChangeEvent(CType(e.Row,CtasCtesSociosRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveCtasCtesSociosRow(ByVal row As CtasCtesSociosRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSetSocios = New DataSetSocios()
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
            attribute2.FixedValue = "CtasCtesSociosDataTable"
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class InfEstadoDeCuentaSociosDataTable
        Inherits Global.System.Data.TypedTableBase(Of InfEstadoDeCuentaSociosRow)
        
        Private columnTipoDocSocio As Global.System.Data.DataColumn
        
        Private columnNroDocSocio As Global.System.Data.DataColumn
        
        Private columnNombreSocio As Global.System.Data.DataColumn
        
        Private columnPeriodo As Global.System.Data.DataColumn
        
        Private columnIdTipoComprobante As Global.System.Data.DataColumn
        
        Private columnTipoComprobante As Global.System.Data.DataColumn
        
        Private columnIdCategoria As Global.System.Data.DataColumn
        
        Private columnNombreCategoriaSocio As Global.System.Data.DataColumn
        
        Private columnNumeroComprobante As Global.System.Data.DataColumn
        
        Private columnFecha As Global.System.Data.DataColumn
        
        Private columnFechaVencimiento As Global.System.Data.DataColumn
        
        Private columnDebito As Global.System.Data.DataColumn
        
        Private columnCredito As Global.System.Data.DataColumn
        
        Private columnSaldo As Global.System.Data.DataColumn
        
        Private columnPendiente As Global.System.Data.DataColumn
        
    End Class
    
End Class

Option Strict Off
Option Explicit On

Partial Public Class DSReportes
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ResumenPorCategoriaFiscalDataTable
        Inherits Global.System.Data.TypedTableBase(Of ResumenPorCategoriaFiscalRow)
        
        Private columnNombreCategoriaFiscal As Global.System.Data.DataColumn
        
        Private columnTotalNetoNoGravado As Global.System.Data.DataColumn
        
        Private columnTotalNeto As Global.System.Data.DataColumn
        
        Private columnTotalIva210 As Global.System.Data.DataColumn
        
        Private columnTotalIva105 As Global.System.Data.DataColumn
        
        Private columnTotalIva270 As Global.System.Data.DataColumn
        
        Private columnTotalIvaInscripto As Global.System.Data.DataColumn
        
        Private columnTotalPercepIVA As Global.System.Data.DataColumn
        
        Private columnTotalPercepIB As Global.System.Data.DataColumn
        
        Private columnTotalPercepGanancias As Global.System.Data.DataColumn
        
        Private columnTotalPercepVarias As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ResumenPorCategoriaFiscal"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NombreCategoriaFiscalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreCategoriaFiscal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalNetoNoGravadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalNetoNoGravado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalNetoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalNeto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIva210Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIva210
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIva105Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIva105
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIva270Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIva270
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalIvaInscriptoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIvaInscripto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalPercepIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPercepIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalPercepIBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPercepIB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalPercepGananciasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPercepGanancias
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalPercepVariasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPercepVarias
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ResumenPorCategoriaFiscalRow
            Get
                Return CType(Me.Rows(index),ResumenPorCategoriaFiscalRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ResumenPorCategoriaFiscalRowChanging As ResumenPorCategoriaFiscalRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ResumenPorCategoriaFiscalRowChanged As ResumenPorCategoriaFiscalRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ResumenPorCategoriaFiscalRowDeleting As ResumenPorCategoriaFiscalRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ResumenPorCategoriaFiscalRowDeleted As ResumenPorCategoriaFiscalRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddResumenPorCategoriaFiscalRow(ByVal row As ResumenPorCategoriaFiscalRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddResumenPorCategoriaFiscalRow(ByVal NombreCategoriaFiscal As String, ByVal TotalNetoNoGravado As Decimal, ByVal TotalNeto As Decimal, ByVal TotalIva210 As Decimal, ByVal TotalIva105 As Decimal, ByVal TotalIva270 As Decimal, ByVal TotalIvaInscripto As String, ByVal TotalPercepIVA As Decimal, ByVal TotalPercepIB As Decimal, ByVal TotalPercepGanancias As Decimal, ByVal TotalPercepVarias As Decimal, ByVal Total As Decimal) As ResumenPorCategoriaFiscalRow
            Dim rowResumenPorCategoriaFiscalRow As ResumenPorCategoriaFiscalRow = CType(Me.NewRow,ResumenPorCategoriaFiscalRow)
            Dim columnValuesArray() As Object = New Object() {NombreCategoriaFiscal, TotalNetoNoGravado, TotalNeto, TotalIva210, TotalIva105, TotalIva270, TotalIvaInscripto, TotalPercepIVA, TotalPercepIB, TotalPercepGanancias, TotalPercepVarias, Total}
            rowResumenPorCategoriaFiscalRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowResumenPorCategoriaFiscalRow)
            Return rowResumenPorCategoriaFiscalRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ResumenPorCategoriaFiscalDataTable = CType(MyBase.Clone,ResumenPorCategoriaFiscalDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ResumenPorCategoriaFiscalDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnNombreCategoriaFiscal = MyBase.Columns("NombreCategoriaFiscal")
            Me.columnTotalNetoNoGravado = MyBase.Columns("TotalNetoNoGravado")
            Me.columnTotalNeto = MyBase.Columns("TotalNeto")
            Me.columnTotalIva210 = MyBase.Columns("TotalIva210")
            Me.columnTotalIva105 = MyBase.Columns("TotalIva105")
            Me.columnTotalIva270 = MyBase.Columns("TotalIva270")
            Me.columnTotalIvaInscripto = MyBase.Columns("TotalIvaInscripto")
            Me.columnTotalPercepIVA = MyBase.Columns("TotalPercepIVA")
            Me.columnTotalPercepIB = MyBase.Columns("TotalPercepIB")
            Me.columnTotalPercepGanancias = MyBase.Columns("TotalPercepGanancias")
            Me.columnTotalPercepVarias = MyBase.Columns("TotalPercepVarias")
            Me.columnTotal = MyBase.Columns("Total")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnNombreCategoriaFiscal = New Global.System.Data.DataColumn("NombreCategoriaFiscal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreCategoriaFiscal)
            Me.columnTotalNetoNoGravado = New Global.System.Data.DataColumn("TotalNetoNoGravado", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalNetoNoGravado)
            Me.columnTotalNeto = New Global.System.Data.DataColumn("TotalNeto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalNeto)
            Me.columnTotalIva210 = New Global.System.Data.DataColumn("TotalIva210", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIva210)
            Me.columnTotalIva105 = New Global.System.Data.DataColumn("TotalIva105", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIva105)
            Me.columnTotalIva270 = New Global.System.Data.DataColumn("TotalIva270", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIva270)
            Me.columnTotalIvaInscripto = New Global.System.Data.DataColumn("TotalIvaInscripto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalIvaInscripto)
            Me.columnTotalPercepIVA = New Global.System.Data.DataColumn("TotalPercepIVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPercepIVA)
            Me.columnTotalPercepIB = New Global.System.Data.DataColumn("TotalPercepIB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPercepIB)
            Me.columnTotalPercepGanancias = New Global.System.Data.DataColumn("TotalPercepGanancias", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPercepGanancias)
            Me.columnTotalPercepVarias = New Global.System.Data.DataColumn("TotalPercepVarias", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPercepVarias)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewResumenPorCategoriaFiscalRow() As ResumenPorCategoriaFiscalRow
            Return CType(Me.NewRow,ResumenPorCategoriaFiscalRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ResumenPorCategoriaFiscalRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ResumenPorCategoriaFiscalRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ResumenPorCategoriaFiscalRowChangedEvent) Is Nothing) Then
                RaiseEvent ResumenPorCategoriaFiscalRowChanged(Me, New ResumenPorCategoriaFiscalRowChangeEvent(CType(e.Row,ResumenPorCategoriaFiscalRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ResumenPorCategoriaFiscalRowChangingEvent) Is Nothing) Then
                RaiseEvent ResumenPorCategoriaFiscalRowChanging(Me, New ResumenPorCategoriaFiscalRowChangeEvent(CType(e.Row,ResumenPorCategoriaFiscalRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ResumenPorCategoriaFiscalRowDeletedEvent) Is Nothing) Then
                RaiseEvent ResumenPorCategoriaFiscalRowDeleted(Me, New ResumenPorCategoriaFiscalRowChangeEvent(CType(e.Row,ResumenPorCategoriaFiscalRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ResumenPorCategoriaFiscalRowDeletingEvent) Is Nothing) Then
                RaiseEvent ResumenPorCategoriaFiscalRowDeleting(Me, New ResumenPorCategoriaFiscalRowChangeEvent(CType(e.Row,ResumenPorCategoriaFiscalRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveResumenPorCategoriaFiscalRow(ByVal row As ResumenPorCategoriaFiscalRow)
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
            attribute2.FixedValue = "ResumenPorCategoriaFiscalDataTable"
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
    Partial Public Class ResumenPorRubroDataTable
        Inherits Global.System.Data.TypedTableBase(Of ResumenPorRubroRow)
        
        Private columnNombreRubro As Global.System.Data.DataColumn
        
        Private columnTotalNetoNoGravado As Global.System.Data.DataColumn
        
        Private columnTotalNeto As Global.System.Data.DataColumn
        
        Private columnTotalIva210 As Global.System.Data.DataColumn
        
        Private columnTotalIva105 As Global.System.Data.DataColumn
        
        Private columnTotalIva270 As Global.System.Data.DataColumn
        
        Private columnTotalPercepIVA As Global.System.Data.DataColumn
        
        Private columnTotalPercepIB As Global.System.Data.DataColumn
        
        Private columnTotalPercepGanancias As Global.System.Data.DataColumn
        
        Private columnTotalPercepVarias As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ResumenPorRubro"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
End Class

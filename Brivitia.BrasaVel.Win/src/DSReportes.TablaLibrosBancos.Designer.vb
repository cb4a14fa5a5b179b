Option Strict Off
Option Explicit On

Partial Public Class DSReportes
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ResumenPorRubroDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NombreRubroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreRubro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalNetoNoGravadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalNetoNoGravado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalNetoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalNeto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalIva210Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIva210
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalIva105Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIva105
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalIva270Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalIva270
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ResumenPorRubroRow
            Get
                Return CType(Me.Rows(index),ResumenPorRubroRow)
            End Get
        End Property
        
        Public Event ResumenPorRubroRowChanging As ResumenPorRubroRowChangeEventHandler
        
        Public Event ResumenPorRubroRowChanged As ResumenPorRubroRowChangeEventHandler
        
        Public Event ResumenPorRubroRowDeleting As ResumenPorRubroRowChangeEventHandler
        
        Public Event ResumenPorRubroRowDeleted As ResumenPorRubroRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddResumenPorRubroRow(ByVal row As ResumenPorRubroRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddResumenPorRubroRow( _
                    ByVal NombreRubro As String,  _
                    ByVal TotalNetoNoGravado As Decimal,  _
                    ByVal TotalNeto As Decimal,  _
                    ByVal TotalIva210 As Decimal,  _
                    ByVal TotalIva105 As Decimal,  _
                    ByVal TotalIva270 As Decimal,  _
                    ByVal Total As Decimal) As ResumenPorRubroRow
            Dim rowResumenPorRubroRow As ResumenPorRubroRow = CType(Me.NewRow,ResumenPorRubroRow)
            Dim columnValuesArray() As Object = New Object() {NombreRubro, TotalNetoNoGravado, TotalNeto, TotalIva210, TotalIva105, TotalIva270, Total}
            rowResumenPorRubroRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowResumenPorRubroRow)
            Return rowResumenPorRubroRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ResumenPorRubroDataTable = CType(MyBase.Clone,ResumenPorRubroDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ResumenPorRubroDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnNombreRubro = MyBase.Columns("NombreRubro")
            Me.columnTotalNetoNoGravado = MyBase.Columns("TotalNetoNoGravado")
            Me.columnTotalNeto = MyBase.Columns("TotalNeto")
            Me.columnTotalIva210 = MyBase.Columns("TotalIva210")
            Me.columnTotalIva105 = MyBase.Columns("TotalIva105")
            Me.columnTotalIva270 = MyBase.Columns("TotalIva270")
            Me.columnTotal = MyBase.Columns("Total")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnNombreRubro = New Global.System.Data.DataColumn("NombreRubro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreRubro)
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
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnNombreRubro.Caption = "NombreCategoriaFiscal"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewResumenPorRubroRow() As ResumenPorRubroRow
            Return CType(Me.NewRow,ResumenPorRubroRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ResumenPorRubroRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ResumenPorRubroRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ResumenPorRubroRowChangedEvent) Is Nothing) Then
                RaiseEvent ResumenPorRubroRowChanged(Me, New ResumenPorRubroRowChangeEvent(CType(e.Row,ResumenPorRubroRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ResumenPorRubroRowChangingEvent) Is Nothing) Then
                RaiseEvent ResumenPorRubroRowChanging(Me, New ResumenPorRubroRowChangeEvent(CType(e.Row,ResumenPorRubroRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ResumenPorRubroRowDeletedEvent) Is Nothing) Then
                RaiseEvent ResumenPorRubroRowDeleted(Me, New ResumenPorRubroRowChangeEvent(CType(e.Row,ResumenPorRubroRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ResumenPorRubroRowDeletingEvent) Is Nothing) Then
                RaiseEvent ResumenPorRubroRowDeleting(Me, New ResumenPorRubroRowChangeEvent(CType(e.Row,ResumenPorRubroRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveResumenPorRubroRow(ByVal row As ResumenPorRubroRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
            attribute2.FixedValue = "ResumenPorRubroDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class LibrosBancosDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIdSucursal As Global.System.Data.DataColumn
        
        Private columnIdCuentaBancaria As Global.System.Data.DataColumn
        
        Private columnNumeroMovimiento As Global.System.Data.DataColumn
        
        Private columnIdCuentaBanco As Global.System.Data.DataColumn
        
        Private columnNombreCuentaBanco As Global.System.Data.DataColumn
        
        Private columnIdTipoMovimiento As Global.System.Data.DataColumn
        
        Private columnImporte As Global.System.Data.DataColumn
        
        Private columnFechaMovimiento As Global.System.Data.DataColumn
        
        Private columnFechaAplicado As Global.System.Data.DataColumn
        
        Private columnConciliado As Global.System.Data.DataColumn
        
        Private columnObservacion As Global.System.Data.DataColumn
        
        Private columnNumeroCheque As Global.System.Data.DataColumn
        
        Private columnIdBancoCheque As Global.System.Data.DataColumn
        
        Private columnIdBancoSucursalCheque As Global.System.Data.DataColumn
        
        Private columnIdLocalidadCheque As Global.System.Data.DataColumn
        
        Private columnDescCheque As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LibrosBancos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdCuentaBancariaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdCuentaBancaria
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumeroMovimientoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroMovimiento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdCuentaBancoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdCuentaBanco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NombreCuentaBancoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreCuentaBanco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdTipoMovimientoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdTipoMovimiento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ImporteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FechaMovimientoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaMovimiento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FechaAplicadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaAplicado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConciliadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConciliado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ObservacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnObservacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumeroChequeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroCheque
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdBancoChequeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdBancoCheque
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdBancoSucursalChequeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdBancoSucursalCheque
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IdLocalidadChequeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdLocalidadCheque
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescChequeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescCheque
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LibrosBancosRow
            Get
                Return CType(Me.Rows(index),LibrosBancosRow)
            End Get
        End Property
        
        Public Event LibrosBancosRowChanging As LibrosBancosRowChangeEventHandler
        
        Public Event LibrosBancosRowChanged As LibrosBancosRowChangeEventHandler
        
        Public Event LibrosBancosRowDeleting As LibrosBancosRowChangeEventHandler
        
        Public Event LibrosBancosRowDeleted As LibrosBancosRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLibrosBancosRow(ByVal row As LibrosBancosRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLibrosBancosRow( _
                    ByVal IdSucursal As Integer,  _
                    ByVal IdCuentaBancaria As Integer,  _
                    ByVal NumeroMovimiento As Integer,  _
                    ByVal IdCuentaBanco As Integer,  _
                    ByVal NombreCuentaBanco As String,  _
                    ByVal IdTipoMovimiento As String,  _
                    ByVal Importe As Decimal,  _
                    ByVal FechaMovimiento As Date,  _
                    ByVal FechaAplicado As Date,  _
                    ByVal Conciliado As Boolean,  _
                    ByVal Observacion As String,  _
                    ByVal NumeroCheque As Integer,  _
                    ByVal IdBancoCheque As Integer,  _
                    ByVal IdBancoSucursalCheque As Integer,  _
                    ByVal IdLocalidadCheque As Integer,  _
                    ByVal DescCheque As String) As LibrosBancosRow
            Dim rowLibrosBancosRow As LibrosBancosRow = CType(Me.NewRow,LibrosBancosRow)
            Dim columnValuesArray() As Object = New Object() {IdSucursal, IdCuentaBancaria, NumeroMovimiento, IdCuentaBanco, NombreCuentaBanco, IdTipoMovimiento, Importe, FechaMovimiento, FechaAplicado, Conciliado, Observacion, NumeroCheque, IdBancoCheque, IdBancoSucursalCheque, IdLocalidadCheque, DescCheque}
            rowLibrosBancosRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLibrosBancosRow)
            Return rowLibrosBancosRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIdSucursalIdCuentaBancariaNumeroMovimiento(ByVal IdSucursal As Integer, ByVal IdCuentaBancaria As Integer, ByVal NumeroMovimiento As Integer) As LibrosBancosRow
            Return CType(Me.Rows.Find(New Object() {IdSucursal, IdCuentaBancaria, NumeroMovimiento}),LibrosBancosRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LibrosBancosDataTable = CType(MyBase.Clone,LibrosBancosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LibrosBancosDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIdSucursal = MyBase.Columns("IdSucursal")
            Me.columnIdCuentaBancaria = MyBase.Columns("IdCuentaBancaria")
            Me.columnNumeroMovimiento = MyBase.Columns("NumeroMovimiento")
            Me.columnIdCuentaBanco = MyBase.Columns("IdCuentaBanco")
            Me.columnNombreCuentaBanco = MyBase.Columns("NombreCuentaBanco")
            Me.columnIdTipoMovimiento = MyBase.Columns("IdTipoMovimiento")
            Me.columnImporte = MyBase.Columns("Importe")
            Me.columnFechaMovimiento = MyBase.Columns("FechaMovimiento")
            Me.columnFechaAplicado = MyBase.Columns("FechaAplicado")
            Me.columnConciliado = MyBase.Columns("Conciliado")
            Me.columnObservacion = MyBase.Columns("Observacion")
            Me.columnNumeroCheque = MyBase.Columns("NumeroCheque")
            Me.columnIdBancoCheque = MyBase.Columns("IdBancoCheque")
            Me.columnIdBancoSucursalCheque = MyBase.Columns("IdBancoSucursalCheque")
            Me.columnIdLocalidadCheque = MyBase.Columns("IdLocalidadCheque")
            Me.columnDescCheque = MyBase.Columns("DescCheque")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIdSucursal = New Global.System.Data.DataColumn("IdSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdSucursal)
            Me.columnIdCuentaBancaria = New Global.System.Data.DataColumn("IdCuentaBancaria", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdCuentaBancaria)
            Me.columnNumeroMovimiento = New Global.System.Data.DataColumn("NumeroMovimiento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroMovimiento)
            Me.columnIdCuentaBanco = New Global.System.Data.DataColumn("IdCuentaBanco", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdCuentaBanco)
            Me.columnNombreCuentaBanco = New Global.System.Data.DataColumn("NombreCuentaBanco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreCuentaBanco)
            Me.columnIdTipoMovimiento = New Global.System.Data.DataColumn("IdTipoMovimiento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdTipoMovimiento)
            Me.columnImporte = New Global.System.Data.DataColumn("Importe", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporte)
            Me.columnFechaMovimiento = New Global.System.Data.DataColumn("FechaMovimiento", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaMovimiento)
            Me.columnFechaAplicado = New Global.System.Data.DataColumn("FechaAplicado", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaAplicado)
            Me.columnConciliado = New Global.System.Data.DataColumn("Conciliado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConciliado)
            Me.columnObservacion = New Global.System.Data.DataColumn("Observacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObservacion)
            Me.columnNumeroCheque = New Global.System.Data.DataColumn("NumeroCheque", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroCheque)
            Me.columnIdBancoCheque = New Global.System.Data.DataColumn("IdBancoCheque", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdBancoCheque)
            Me.columnIdBancoSucursalCheque = New Global.System.Data.DataColumn("IdBancoSucursalCheque", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdBancoSucursalCheque)
            Me.columnIdLocalidadCheque = New Global.System.Data.DataColumn("IdLocalidadCheque", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdLocalidadCheque)
            Me.columnDescCheque = New Global.System.Data.DataColumn("DescCheque", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescCheque)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIdSucursal, Me.columnIdCuentaBancaria, Me.columnNumeroMovimiento}, true))
            Me.columnIdSucursal.AllowDBNull = false
            Me.columnIdCuentaBancaria.AllowDBNull = false
            Me.columnNumeroMovimiento.AllowDBNull = false
            Me.columnIdCuentaBanco.AllowDBNull = false
            Me.columnIdTipoMovimiento.AllowDBNull = false
            Me.columnIdTipoMovimiento.MaxLength = 1
            Me.columnImporte.AllowDBNull = false
            Me.columnFechaMovimiento.AllowDBNull = false
            Me.columnFechaAplicado.AllowDBNull = false
            Me.columnConciliado.AllowDBNull = false
            Me.columnObservacion.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLibrosBancosRow() As LibrosBancosRow
            Return CType(Me.NewRow,LibrosBancosRow)
        End Function
        
    End Class
    
End Class

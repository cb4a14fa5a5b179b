Option Strict Off
Option Explicit On

Partial Public Class DSReportes
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ConsultarMovimientosCajaDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ImporteDolaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporteDolares
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ImporteEurosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporteEuros
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ObservacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnObservacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EsModificableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEsModificable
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ConsultarMovimientosCajaRow
            Get
                Return CType(Me.Rows(index),ConsultarMovimientosCajaRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddConsultarMovimientosCajaRow(ByVal row As ConsultarMovimientosCajaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddConsultarMovimientosCajaRow( _
                    ByVal IdSucursal As Integer,  _
                    ByVal NumeroPlanilla As Integer,  _
                    ByVal NumeroMovimiento As Integer,  _
                    ByVal FechaPlanilla As Date,  _
                    ByVal FechaMovimiento As Date,  _
                    ByVal IdCuentaCaja As Integer,  _
                    ByVal IdTipoMovimiento As String,  _
                    ByVal ImportePesos As Decimal,  _
                    ByVal ImporteCheques As Decimal,  _
                    ByVal ImporteTarjetas As Decimal,  _
                    ByVal ImporteTickets As Decimal,  _
                    ByVal ImporteDolares As Decimal,  _
                    ByVal ImporteEuros As Decimal,  _
                    ByVal Observacion As String,  _
                    ByVal EsModificable As Boolean) As ConsultarMovimientosCajaRow
            Dim rowConsultarMovimientosCajaRow As ConsultarMovimientosCajaRow = CType(Me.NewRow,ConsultarMovimientosCajaRow)
            Dim columnValuesArray() As Object = New Object() {IdSucursal, NumeroPlanilla, NumeroMovimiento, FechaPlanilla, FechaMovimiento, IdCuentaCaja, IdTipoMovimiento, ImportePesos, ImporteCheques, ImporteTarjetas, ImporteTickets, ImporteDolares, ImporteEuros, Observacion, EsModificable}
            rowConsultarMovimientosCajaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowConsultarMovimientosCajaRow)
            Return rowConsultarMovimientosCajaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIdSucursalNumeroPlanillaNumeroMovimiento(ByVal IdSucursal As Integer, ByVal NumeroPlanilla As Integer, ByVal NumeroMovimiento As Integer) As ConsultarMovimientosCajaRow
            Return CType(Me.Rows.Find(New Object() {IdSucursal, NumeroPlanilla, NumeroMovimiento}),ConsultarMovimientosCajaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ConsultarMovimientosCajaDataTable = CType(MyBase.Clone,ConsultarMovimientosCajaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ConsultarMovimientosCajaDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIdSucursal = MyBase.Columns("IdSucursal")
            Me.columnNumeroPlanilla = MyBase.Columns("NumeroPlanilla")
            Me.columnNumeroMovimiento = MyBase.Columns("NumeroMovimiento")
            Me.columnFechaPlanilla = MyBase.Columns("FechaPlanilla")
            Me.columnFechaMovimiento = MyBase.Columns("FechaMovimiento")
            Me.columnIdCuentaCaja = MyBase.Columns("IdCuentaCaja")
            Me.columnIdTipoMovimiento = MyBase.Columns("IdTipoMovimiento")
            Me.columnImportePesos = MyBase.Columns("ImportePesos")
            Me.columnImporteCheques = MyBase.Columns("ImporteCheques")
            Me.columnImporteTarjetas = MyBase.Columns("ImporteTarjetas")
            Me.columnImporteTickets = MyBase.Columns("ImporteTickets")
            Me.columnImporteDolares = MyBase.Columns("ImporteDolares")
            Me.columnImporteEuros = MyBase.Columns("ImporteEuros")
            Me.columnObservacion = MyBase.Columns("Observacion")
            Me.columnEsModificable = MyBase.Columns("EsModificable")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIdSucursal = New Global.System.Data.DataColumn("IdSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdSucursal)
            Me.columnNumeroPlanilla = New Global.System.Data.DataColumn("NumeroPlanilla", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroPlanilla)
            Me.columnNumeroMovimiento = New Global.System.Data.DataColumn("NumeroMovimiento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroMovimiento)
            Me.columnFechaPlanilla = New Global.System.Data.DataColumn("FechaPlanilla", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaPlanilla)
            Me.columnFechaMovimiento = New Global.System.Data.DataColumn("FechaMovimiento", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaMovimiento)
            Me.columnIdCuentaCaja = New Global.System.Data.DataColumn("IdCuentaCaja", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdCuentaCaja)
            Me.columnIdTipoMovimiento = New Global.System.Data.DataColumn("IdTipoMovimiento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdTipoMovimiento)
            Me.columnImportePesos = New Global.System.Data.DataColumn("ImportePesos", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImportePesos)
            Me.columnImporteCheques = New Global.System.Data.DataColumn("ImporteCheques", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporteCheques)
            Me.columnImporteTarjetas = New Global.System.Data.DataColumn("ImporteTarjetas", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporteTarjetas)
            Me.columnImporteTickets = New Global.System.Data.DataColumn("ImporteTickets", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporteTickets)
            Me.columnImporteDolares = New Global.System.Data.DataColumn("ImporteDolares", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporteDolares)
            Me.columnImporteEuros = New Global.System.Data.DataColumn("ImporteEuros", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporteEuros)
            Me.columnObservacion = New Global.System.Data.DataColumn("Observacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObservacion)
            Me.columnEsModificable = New Global.System.Data.DataColumn("EsModificable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEsModificable)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIdSucursal, Me.columnNumeroPlanilla, Me.columnNumeroMovimiento}, true))
            Me.columnIdSucursal.AllowDBNull = false
            Me.columnNumeroPlanilla.AllowDBNull = false
            Me.columnNumeroMovimiento.AllowDBNull = false
            Me.columnFechaPlanilla.AllowDBNull = false
            Me.columnFechaPlanilla.Caption = "FechaMovimiento"
            Me.columnFechaMovimiento.AllowDBNull = false
            Me.columnIdCuentaCaja.AllowDBNull = false
            Me.columnIdTipoMovimiento.AllowDBNull = false
            Me.columnIdTipoMovimiento.MaxLength = 1
            Me.columnImportePesos.AllowDBNull = false
            Me.columnImporteCheques.AllowDBNull = false
            Me.columnImporteTarjetas.AllowDBNull = false
            Me.columnImporteTickets.AllowDBNull = false
            Me.columnImporteDolares.AllowDBNull = false
            Me.columnImporteEuros.AllowDBNull = false
            Me.columnObservacion.MaxLength = 100
            Me.columnEsModificable.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewConsultarMovimientosCajaRow() As ConsultarMovimientosCajaRow
            Return CType(Me.NewRow,ConsultarMovimientosCajaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ConsultarMovimientosCajaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ConsultarMovimientosCajaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ConsultarMovimientosCajaRowChangedEvent) Is Nothing) Then
                RaiseEvent ConsultarMovimientosCajaRowChanged(Me, New ConsultarMovimientosCajaRowChangeEvent(CType(e.Row,ConsultarMovimientosCajaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ConsultarMovimientosCajaRowChangingEvent) Is Nothing) Then
                RaiseEvent ConsultarMovimientosCajaRowChanging(Me, New ConsultarMovimientosCajaRowChangeEvent(CType(e.Row,ConsultarMovimientosCajaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ConsultarMovimientosCajaRowDeletedEvent) Is Nothing) Then
                RaiseEvent ConsultarMovimientosCajaRowDeleted(Me, New ConsultarMovimientosCajaRowChangeEvent(CType(e.Row,ConsultarMovimientosCajaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ConsultarMovimientosCajaRowDeletingEvent) Is Nothing) Then
                RaiseEvent ConsultarMovimientosCajaRowDeleting(Me, New ConsultarMovimientosCajaRowChangeEvent(CType(e.Row,ConsultarMovimientosCajaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveConsultarMovimientosCajaRow(ByVal row As ConsultarMovimientosCajaRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DSReportes = New DSReportes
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
            attribute2.FixedValue = "ConsultarMovimientosCajaDataTable"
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
    Partial Public Class InfKilosCompMensualPorClienteDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnTipoDocCliente As Global.System.Data.DataColumn
        
        Private columnNroDocCliente As Global.System.Data.DataColumn
        
        Private columnNombreCliente As Global.System.Data.DataColumn
        
        Private columnMes1 As Global.System.Data.DataColumn
        
        Private columnMes2 As Global.System.Data.DataColumn
        
        Private columnMes3 As Global.System.Data.DataColumn
        
        Private columnMes4 As Global.System.Data.DataColumn
        
        Private columnMes5 As Global.System.Data.DataColumn
        
        Private columnMes6 As Global.System.Data.DataColumn
        
        Private columnMes7 As Global.System.Data.DataColumn
        
        Private columnMes8 As Global.System.Data.DataColumn
        
        Private columnMes9 As Global.System.Data.DataColumn
        
        Private columnMes10 As Global.System.Data.DataColumn
        
        Private columnMes11 As Global.System.Data.DataColumn
        
        Private columnMes12 As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "InfKilosCompMensualPorCliente"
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
        Public ReadOnly Property TipoDocClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDocCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NroDocClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNroDocCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NombreClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mes1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMes1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mes2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMes2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mes3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMes3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mes4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMes4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mes5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMes5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mes6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMes6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mes7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMes7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mes8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMes8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mes9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMes9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mes10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMes10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mes11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMes11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Mes12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMes12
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As InfKilosCompMensualPorClienteRow
            Get
                Return CType(Me.Rows(index),InfKilosCompMensualPorClienteRow)
            End Get
        End Property
        
        Public Event InfKilosCompMensualPorClienteRowChanging As InfKilosCompMensualPorClienteRowChangeEventHandler
        
        Public Event InfKilosCompMensualPorClienteRowChanged As InfKilosCompMensualPorClienteRowChangeEventHandler
        
        Public Event InfKilosCompMensualPorClienteRowDeleting As InfKilosCompMensualPorClienteRowChangeEventHandler
        
        Public Event InfKilosCompMensualPorClienteRowDeleted As InfKilosCompMensualPorClienteRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddInfKilosCompMensualPorClienteRow(ByVal row As InfKilosCompMensualPorClienteRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddInfKilosCompMensualPorClienteRow( _
                    ByVal TipoDocCliente As String,  _
                    ByVal NroDocCliente As String,  _
                    ByVal NombreCliente As String,  _
                    ByVal Mes1 As Decimal,  _
                    ByVal Mes2 As Decimal,  _
                    ByVal Mes3 As Decimal,  _
                    ByVal Mes4 As Decimal,  _
                    ByVal Mes5 As Decimal,  _
                    ByVal Mes6 As Decimal,  _
                    ByVal Mes7 As Decimal,  _
                    ByVal Mes8 As Decimal,  _
                    ByVal Mes9 As Decimal,  _
                    ByVal Mes10 As Decimal,  _
                    ByVal Mes11 As Decimal,  _
                    ByVal Mes12 As Decimal,  _
                    ByVal Total As Decimal) As InfKilosCompMensualPorClienteRow
            Dim rowInfKilosCompMensualPorClienteRow As InfKilosCompMensualPorClienteRow = CType(Me.NewRow,InfKilosCompMensualPorClienteRow)
            Dim columnValuesArray() As Object = New Object() {TipoDocCliente, NroDocCliente, NombreCliente, Mes1, Mes2, Mes3, Mes4, Mes5, Mes6, Mes7, Mes8, Mes9, Mes10, Mes11, Mes12, Total}
            rowInfKilosCompMensualPorClienteRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowInfKilosCompMensualPorClienteRow)
            Return rowInfKilosCompMensualPorClienteRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As InfKilosCompMensualPorClienteDataTable = CType(MyBase.Clone,InfKilosCompMensualPorClienteDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New InfKilosCompMensualPorClienteDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTipoDocCliente = MyBase.Columns("TipoDocCliente")
            Me.columnNroDocCliente = MyBase.Columns("NroDocCliente")
            Me.columnNombreCliente = MyBase.Columns("NombreCliente")
            Me.columnMes1 = MyBase.Columns("Mes1")
            Me.columnMes2 = MyBase.Columns("Mes2")
            Me.columnMes3 = MyBase.Columns("Mes3")
            Me.columnMes4 = MyBase.Columns("Mes4")
            Me.columnMes5 = MyBase.Columns("Mes5")
            Me.columnMes6 = MyBase.Columns("Mes6")
            Me.columnMes7 = MyBase.Columns("Mes7")
            Me.columnMes8 = MyBase.Columns("Mes8")
            Me.columnMes9 = MyBase.Columns("Mes9")
            Me.columnMes10 = MyBase.Columns("Mes10")
            Me.columnMes11 = MyBase.Columns("Mes11")
            Me.columnMes12 = MyBase.Columns("Mes12")
            Me.columnTotal = MyBase.Columns("Total")
        End Sub
        
    End Class
    
End Class

Partial Public Class DSReportes
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableZonasGeograficas = CType(MyBase.Tables("ZonasGeograficas"),ZonasGeograficasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZonasGeograficas) Is Nothing) Then
                Me.tableZonasGeograficas.InitVars
            End If
        End If
        Me.tableCajas = CType(MyBase.Tables("Cajas"),CajasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCajas) Is Nothing) Then
                Me.tableCajas.InitVars
            End If
        End If
        Me.tableBancos = CType(MyBase.Tables("Bancos"),BancosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBancos) Is Nothing) Then
                Me.tableBancos.InitVars
            End If
        End If
        Me.tableStock = CType(MyBase.Tables("Stock"),StockDataTable)
        If (initTable = true) Then
            If (Not (Me.tableStock) Is Nothing) Then
                Me.tableStock.InitVars
            End If
        End If
        Me.tableCCClientes = CType(MyBase.Tables("CCClientes"),CCClientesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCClientes) Is Nothing) Then
                Me.tableCCClientes.InitVars
            End If
        End If
        Me.tableCCProv = CType(MyBase.Tables("CCProv"),CCProvDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCCProv) Is Nothing) Then
                Me.tableCCProv.InitVars
            End If
        End If
        Me.tableVentas = CType(MyBase.Tables("Ventas"),VentasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVentas) Is Nothing) Then
                Me.tableVentas.InitVars
            End If
        End If
        Me.tableCompras = CType(MyBase.Tables("Compras"),ComprasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCompras) Is Nothing) Then
                Me.tableCompras.InitVars
            End If
        End If
        Me.tableResumenPorComprobantes = CType(MyBase.Tables("ResumenPorComprobantes"),ResumenPorComprobantesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResumenPorComprobantes) Is Nothing) Then
                Me.tableResumenPorComprobantes.InitVars
            End If
        End If
        Me.tableResumenPorCategoriaFiscal = CType(MyBase.Tables("ResumenPorCategoriaFiscal"),ResumenPorCategoriaFiscalDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResumenPorCategoriaFiscal) Is Nothing) Then
                Me.tableResumenPorCategoriaFiscal.InitVars
            End If
        End If
        Me.tableResumenPorRubro = CType(MyBase.Tables("ResumenPorRubro"),ResumenPorRubroDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResumenPorRubro) Is Nothing) Then
                Me.tableResumenPorRubro.InitVars
            End If
        End If
        Me.tableLibrosBancos = CType(MyBase.Tables("LibrosBancos"),LibrosBancosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLibrosBancos) Is Nothing) Then
                Me.tableLibrosBancos.InitVars
            End If
        End If
        Me.tableInfCobranzasRealizadasV = CType(MyBase.Tables("InfCobranzasRealizadasV"),InfCobranzasRealizadasVDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInfCobranzasRealizadasV) Is Nothing) Then
                Me.tableInfCobranzasRealizadasV.InitVars
            End If
        End If
        Me.tableInfCobranzasRealizadasCC = CType(MyBase.Tables("InfCobranzasRealizadasCC"),InfCobranzasRealizadasCCDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInfCobranzasRealizadasCC) Is Nothing) Then
                Me.tableInfCobranzasRealizadasCC.InitVars
            End If
        End If
        Me.tableInfVentasPorProductoCliente = CType(MyBase.Tables("InfVentasPorProductoCliente"),InfVentasPorProductoClienteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInfVentasPorProductoCliente) Is Nothing) Then
                Me.tableInfVentasPorProductoCliente.InitVars
            End If
        End If
        Me.tableInfResumenMovimDeProductos = CType(MyBase.Tables("InfResumenMovimDeProductos"),InfResumenMovimDeProductosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInfResumenMovimDeProductos) Is Nothing) Then
                Me.tableInfResumenMovimDeProductos.InitVars
            End If
        End If
        Me.tableConsultarMovimientosCaja = CType(MyBase.Tables("ConsultarMovimientosCaja"),ConsultarMovimientosCajaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConsultarMovimientosCaja) Is Nothing) Then
                Me.tableConsultarMovimientosCaja.InitVars
            End If
        End If
        Me.tableInfKilosCompMensualPorCliente = CType(MyBase.Tables("InfKilosCompMensualPorCliente"),InfKilosCompMensualPorClienteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInfKilosCompMensualPorCliente) Is Nothing) Then
                Me.tableInfKilosCompMensualPorCliente.InitVars
            End If
        End If
        Me.tableInfVentasPorSubRubroProducto = CType(MyBase.Tables("InfVentasPorSubRubroProducto"),InfVentasPorSubRubroProductoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInfVentasPorSubRubroProducto) Is Nothing) Then
                Me.tableInfVentasPorSubRubroProducto.InitVars
            End If
        End If
        Me.tableSueldosCategorias = CType(MyBase.Tables("SueldosCategorias"),SueldosCategoriasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSueldosCategorias) Is Nothing) Then
                Me.tableSueldosCategorias.InitVars
            End If
        End If
        Me.tablePosicionIVAVentas = CType(MyBase.Tables("PosicionIVAVentas"),PosicionIVAVentasDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePosicionIVAVentas) Is Nothing) Then
                Me.tablePosicionIVAVentas.InitVars
            End If
        End If
        Me.tablePosicionIVACompras = CType(MyBase.Tables("PosicionIVACompras"),PosicionIVAComprasDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePosicionIVACompras) Is Nothing) Then
                Me.tablePosicionIVACompras.InitVars
            End If
        End If
        Me.tableInfKilosCompMarcasPorCliente = CType(MyBase.Tables("InfKilosCompMarcasPorCliente"),InfKilosCompMarcasPorClienteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInfKilosCompMarcasPorCliente) Is Nothing) Then
                Me.tableInfKilosCompMarcasPorCliente.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DSReportes"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DSReportes.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableZonasGeograficas = New ZonasGeograficasDataTable()
        MyBase.Tables.Add(Me.tableZonasGeograficas)
        Me.tableCajas = New CajasDataTable()
        MyBase.Tables.Add(Me.tableCajas)
        Me.tableBancos = New BancosDataTable()
        MyBase.Tables.Add(Me.tableBancos)
        Me.tableStock = New StockDataTable()
        MyBase.Tables.Add(Me.tableStock)
        Me.tableCCClientes = New CCClientesDataTable()
        MyBase.Tables.Add(Me.tableCCClientes)
        Me.tableCCProv = New CCProvDataTable()
        MyBase.Tables.Add(Me.tableCCProv)
        Me.tableVentas = New VentasDataTable()
        MyBase.Tables.Add(Me.tableVentas)
        Me.tableCompras = New ComprasDataTable()
        MyBase.Tables.Add(Me.tableCompras)
        Me.tableResumenPorComprobantes = New ResumenPorComprobantesDataTable()
        MyBase.Tables.Add(Me.tableResumenPorComprobantes)
        Me.tableResumenPorCategoriaFiscal = New ResumenPorCategoriaFiscalDataTable()
        MyBase.Tables.Add(Me.tableResumenPorCategoriaFiscal)
        Me.tableResumenPorRubro = New ResumenPorRubroDataTable()
        MyBase.Tables.Add(Me.tableResumenPorRubro)
        Me.tableLibrosBancos = New LibrosBancosDataTable()
        MyBase.Tables.Add(Me.tableLibrosBancos)
        Me.tableInfCobranzasRealizadasV = New InfCobranzasRealizadasVDataTable()
        MyBase.Tables.Add(Me.tableInfCobranzasRealizadasV)
        Me.tableInfCobranzasRealizadasCC = New InfCobranzasRealizadasCCDataTable()
        MyBase.Tables.Add(Me.tableInfCobranzasRealizadasCC)
        Me.tableInfVentasPorProductoCliente = New InfVentasPorProductoClienteDataTable()
        MyBase.Tables.Add(Me.tableInfVentasPorProductoCliente)
        Me.tableInfResumenMovimDeProductos = New InfResumenMovimDeProductosDataTable()
        MyBase.Tables.Add(Me.tableInfResumenMovimDeProductos)
        Me.tableConsultarMovimientosCaja = New ConsultarMovimientosCajaDataTable()
        MyBase.Tables.Add(Me.tableConsultarMovimientosCaja)
        Me.tableInfKilosCompMensualPorCliente = New InfKilosCompMensualPorClienteDataTable()
        MyBase.Tables.Add(Me.tableInfKilosCompMensualPorCliente)
        Me.tableInfVentasPorSubRubroProducto = New InfVentasPorSubRubroProductoDataTable()
        MyBase.Tables.Add(Me.tableInfVentasPorSubRubroProducto)
        Me.tableSueldosCategorias = New SueldosCategoriasDataTable()
        MyBase.Tables.Add(Me.tableSueldosCategorias)
        Me.tablePosicionIVAVentas = New PosicionIVAVentasDataTable()
        MyBase.Tables.Add(Me.tablePosicionIVAVentas)
        Me.tablePosicionIVACompras = New PosicionIVAComprasDataTable()
        MyBase.Tables.Add(Me.tablePosicionIVACompras)
        Me.tableInfKilosCompMarcasPorCliente = New InfKilosCompMarcasPorClienteDataTable()
        MyBase.Tables.Add(Me.tableInfKilosCompMarcasPorCliente)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeZonasGeograficas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCajas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBancos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeStock() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCCClientes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCCProv() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVentas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCompras() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeResumenPorComprobantes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeResumenPorCategoriaFiscal() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeResumenPorRubro() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLibrosBancos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeInfCobranzasRealizadasV() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeInfCobranzasRealizadasCC() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeInfVentasPorProductoCliente() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeInfResumenMovimDeProductos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeConsultarMovimientosCaja() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeInfKilosCompMensualPorCliente() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeInfVentasPorSubRubroProducto() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSueldosCategorias() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePosicionIVAVentas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePosicionIVACompras() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeInfKilosCompMarcasPorCliente() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DSReportes = New DSReportes()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ZonasGeograficasDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIdZonaGeografica As Global.System.Data.DataColumn
        
        Private columnNombreZonaGeografica As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ZonasGeograficas"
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
        Public ReadOnly Property IdZonaGeograficaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdZonaGeografica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NombreZonaGeograficaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreZonaGeografica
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ZonasGeograficasRow
            Get
                Return CType(Me.Rows(index),ZonasGeograficasRow)
            End Get
        End Property
        
        Public Event ZonasGeograficasRowChanging As ZonasGeograficasRowChangeEventHandler
        
        Public Event ZonasGeograficasRowChanged As ZonasGeograficasRowChangeEventHandler
        
        Public Event ZonasGeograficasRowDeleting As ZonasGeograficasRowChangeEventHandler
        
        Public Event ZonasGeograficasRowDeleted As ZonasGeograficasRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddZonasGeograficasRow(ByVal row As ZonasGeograficasRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddZonasGeograficasRow(ByVal IdZonaGeografica As String, ByVal NombreZonaGeografica As String) As ZonasGeograficasRow
            Dim rowZonasGeograficasRow As ZonasGeograficasRow = CType(Me.NewRow,ZonasGeograficasRow)
            Dim columnValuesArray() As Object = New Object() {IdZonaGeografica, NombreZonaGeografica}
            rowZonasGeograficasRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowZonasGeograficasRow)
            Return rowZonasGeograficasRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ZonasGeograficasDataTable = CType(MyBase.Clone,ZonasGeograficasDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ZonasGeograficasDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIdZonaGeografica = MyBase.Columns("IdZonaGeografica")
            Me.columnNombreZonaGeografica = MyBase.Columns("NombreZonaGeografica")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIdZonaGeografica = New Global.System.Data.DataColumn("IdZonaGeografica", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdZonaGeografica)
            Me.columnNombreZonaGeografica = New Global.System.Data.DataColumn("NombreZonaGeografica", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreZonaGeografica)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewZonasGeograficasRow() As ZonasGeograficasRow
            Return CType(Me.NewRow,ZonasGeograficasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ZonasGeograficasRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ZonasGeograficasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ZonasGeograficasRowChangedEvent) Is Nothing) Then
                RaiseEvent ZonasGeograficasRowChanged(Me, New ZonasGeograficasRowChangeEvent(CType(e.Row,ZonasGeograficasRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ZonasGeograficasRowChangingEvent) Is Nothing) Then
                RaiseEvent ZonasGeograficasRowChanging(Me, New ZonasGeograficasRowChangeEvent(CType(e.Row,ZonasGeograficasRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ZonasGeograficasRowDeletedEvent) Is Nothing) Then
                RaiseEvent ZonasGeograficasRowDeleted(Me, New ZonasGeograficasRowChangeEvent(CType(e.Row,ZonasGeograficasRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ZonasGeograficasRowDeletingEvent) Is Nothing) Then
                RaiseEvent ZonasGeograficasRowDeleting(Me, New ZonasGeograficasRowChangeEvent(CType(e.Row,ZonasGeograficasRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveZonasGeograficasRow(ByVal row As ZonasGeograficasRow)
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
            attribute2.FixedValue = "ZonasGeograficasDataTable"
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
    Partial Public Class CajasDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnNombreSuc As Global.System.Data.DataColumn
        
        Private columnEfectivo As Global.System.Data.DataColumn
        
        Private columnDolares As Global.System.Data.DataColumn
        
        Private columnTickets As Global.System.Data.DataColumn
        
        Private columnTarjetas As Global.System.Data.DataColumn
        
        Private columnCheques As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Cajas"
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
        Public ReadOnly Property NombreSucColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreSuc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EfectivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEfectivo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DolaresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDolares
            End Get
        End Property
        
        Public Event CajasRowChanging As CajasRowChangeEventHandler
        
        Public Event CajasRowChanged As CajasRowChangeEventHandler
        
        Public Event CajasRowDeleting As CajasRowChangeEventHandler
        
        Public Event CajasRowDeleted As CajasRowChangeEventHandler
        
    End Class
    
End Class

Option Strict Off
Option Explicit On

Partial Public Class SistemaDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ListaDePreciosCostoDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnidproducto = New Global.System.Data.DataColumn("IdProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnidproducto.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "idproducto")
            Me.columnidproducto.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "idproductoColumn")
            Me.columnidproducto.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnidproducto")
            Me.columnidproducto.ExtendedProperties.Add("Generator_UserColumnName", "IdProducto")
            Me.Columns.Add(Me.columnidproducto)
            Me.columnnombreproducto = New Global.System.Data.DataColumn("NombreProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnnombreproducto.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "nombreproducto")
            Me.columnnombreproducto.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "nombreproductoColumn")
            Me.columnnombreproducto.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnnombreproducto")
            Me.columnnombreproducto.ExtendedProperties.Add("Generator_UserColumnName", "NombreProducto")
            Me.Columns.Add(Me.columnnombreproducto)
            Me.columntamano = New Global.System.Data.DataColumn("Tamano", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columntamano.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "tamano")
            Me.columntamano.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "tamanoColumn")
            Me.columntamano.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columntamano")
            Me.columntamano.ExtendedProperties.Add("Generator_UserColumnName", "Tamano")
            Me.Columns.Add(Me.columntamano)
            Me.columnidunidaddemedida = New Global.System.Data.DataColumn("IdUnidadDeMedida", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.columnidunidaddemedida.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "idunidaddemedida")
            Me.columnidunidaddemedida.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "idunidaddemedidaColumn")
            Me.columnidunidaddemedida.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnidunidaddemedida")
            Me.columnidunidaddemedida.ExtendedProperties.Add("Generator_UserColumnName", "IdUnidadDeMedida")
            Me.Columns.Add(Me.columnidunidaddemedida)
            Me.columnidmarca = New Global.System.Data.DataColumn("IdMarca", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.columnidmarca.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "idmarca")
            Me.columnidmarca.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "idmarcaColumn")
            Me.columnidmarca.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnidmarca")
            Me.columnidmarca.ExtendedProperties.Add("Generator_UserColumnName", "IdMarca")
            Me.Columns.Add(Me.columnidmarca)
            Me.columnidrubro = New Global.System.Data.DataColumn("IdRubro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.columnidrubro.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "idrubro")
            Me.columnidrubro.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "idrubroColumn")
            Me.columnidrubro.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnidrubro")
            Me.columnidrubro.ExtendedProperties.Add("Generator_UserColumnName", "IdRubro")
            Me.Columns.Add(Me.columnidrubro)
            Me.columnIdTipoImpuesto = New Global.System.Data.DataColumn("IdTipoImpuesto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIdTipoImpuesto)
            Me.columnAlicuota = New Global.System.Data.DataColumn("Alicuota", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAlicuota)
            Me.columnpreciofabrica = New Global.System.Data.DataColumn("PrecioFabrica", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnpreciofabrica.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "preciofabrica")
            Me.columnpreciofabrica.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "preciofabricaColumn")
            Me.columnpreciofabrica.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnpreciofabrica")
            Me.columnpreciofabrica.ExtendedProperties.Add("Generator_UserColumnName", "PrecioFabrica")
            Me.Columns.Add(Me.columnpreciofabrica)
            Me.columnpreciocosto = New Global.System.Data.DataColumn("PrecioCosto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnpreciocosto.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "preciocosto")
            Me.columnpreciocosto.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "preciocostoColumn")
            Me.columnpreciocosto.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnpreciocosto")
            Me.columnpreciocosto.ExtendedProperties.Add("Generator_UserColumnName", "PrecioCosto")
            Me.Columns.Add(Me.columnpreciocosto)
            Me.columnprecioventa = New Global.System.Data.DataColumn("PrecioVenta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnprecioventa.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "precioventa")
            Me.columnprecioventa.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "precioventaColumn")
            Me.columnprecioventa.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnprecioventa")
            Me.columnprecioventa.ExtendedProperties.Add("Generator_UserColumnName", "PrecioVenta")
            Me.Columns.Add(Me.columnprecioventa)
            Me.columnfechaactualizacion = New Global.System.Data.DataColumn("FechaActualizacion", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.columnfechaactualizacion.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "fechaactualizacion")
            Me.columnfechaactualizacion.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "fechaactualizacionColumn")
            Me.columnfechaactualizacion.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnfechaactualizacion")
            Me.columnfechaactualizacion.ExtendedProperties.Add("Generator_UserColumnName", "FechaActualizacion")
            Me.Columns.Add(Me.columnfechaactualizacion)
            Me.columnnombrerubro = New Global.System.Data.DataColumn("NombreRubro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnnombrerubro.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "nombrerubro")
            Me.columnnombrerubro.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "nombrerubroColumn")
            Me.columnnombrerubro.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnnombrerubro")
            Me.columnnombrerubro.ExtendedProperties.Add("Generator_UserColumnName", "NombreRubro")
            Me.Columns.Add(Me.columnnombrerubro)
            Me.columnnombremarca = New Global.System.Data.DataColumn("NombreMarca", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnnombremarca.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "nombremarca")
            Me.columnnombremarca.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "nombremarcaColumn")
            Me.columnnombremarca.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnnombremarca")
            Me.columnnombremarca.ExtendedProperties.Add("Generator_UserColumnName", "NombreMarca")
            Me.Columns.Add(Me.columnnombremarca)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewListaDePreciosCostoRow() As ListaDePreciosCostoRow
            Return CType(Me.NewRow,ListaDePreciosCostoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ListaDePreciosCostoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ListaDePreciosCostoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ListaDePreciosCostoRowChanged(Me, New ListaDePreciosCostoRowChangeEvent(CType(e.Row,ListaDePreciosCostoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ListaDePreciosCostoRowChanging(Me, New ListaDePreciosCostoRowChangeEvent(CType(e.Row,ListaDePreciosCostoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ListaDePreciosCostoRowDeleted(Me, New ListaDePreciosCostoRowChangeEvent(CType(e.Row,ListaDePreciosCostoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ListaDePreciosCostoRowDeleting(Me, New ListaDePreciosCostoRowChangeEvent(CType(e.Row,ListaDePreciosCostoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveListaDePreciosCostoRow(ByVal row As ListaDePreciosCostoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As SistemaDataSet = New SistemaDataSet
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
            attribute2.FixedValue = "ListaDePreciosCostoDataTable"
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
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ProductosDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIdProducto As Global.System.Data.DataColumn
        
        Private columnNombreProducto As Global.System.Data.DataColumn
        
        Private columnTamano As Global.System.Data.DataColumn
        
        Private columnIdUnidadDeMedida As Global.System.Data.DataColumn
        
        Private columnStock As Global.System.Data.DataColumn
        
        Private columnIdMarca As Global.System.Data.DataColumn
        
        Private columnNombreMarca As Global.System.Data.DataColumn
        
        Private columnIdRubro As Global.System.Data.DataColumn
        
        Private columnNombreRubro As Global.System.Data.DataColumn
        
        Private columnMesesGarantia As Global.System.Data.DataColumn
        
        Private columnEsNoGravado As Global.System.Data.DataColumn
        
        Private columnAfectaStock As Global.System.Data.DataColumn
        
        Private columnLote As Global.System.Data.DataColumn
        
        Private columnNroSerie As Global.System.Data.DataColumn
        
        Private columnIdTipoImpuesto As Global.System.Data.DataColumn
        
        Private columnAlicuota As Global.System.Data.DataColumn
        
        Private columnActivo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Productos"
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
        Public ReadOnly Property IdProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NombreProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TamanoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTamano
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdUnidadDeMedidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdUnidadDeMedida
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StockColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStock
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdMarcaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdMarca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NombreMarcaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreMarca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdRubroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdRubro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NombreRubroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreRubro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MesesGarantiaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMesesGarantia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EsNoGravadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEsNoGravado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AfectaStockColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAfectaStock
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NroSerieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNroSerie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdTipoImpuestoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdTipoImpuesto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AlicuotaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlicuota
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ActivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActivo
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ProductosRow
            Get
                Return CType(Me.Rows(index),ProductosRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ProductosRowChanging As ProductosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ProductosRowChanged As ProductosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ProductosRowDeleting As ProductosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ProductosRowDeleted As ProductosRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddProductosRow(ByVal row As ProductosRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddProductosRow( _
                    ByVal IdProducto As String,  _
                    ByVal NombreProducto As String,  _
                    ByVal Tamano As String,  _
                    ByVal IdUnidadDeMedida As Integer,  _
                    ByVal Stock As Integer,  _
                    ByVal parentMarcasRowByFK_Productos_Marcas As MarcasRow,  _
                    ByVal NombreMarca As String,  _
                    ByVal parentRubrosRowByFK_Productos_TiposDeProductos As RubrosRow,  _
                    ByVal NombreRubro As String,  _
                    ByVal MesesGarantia As Integer,  _
                    ByVal EsNoGravado As Boolean,  _
                    ByVal AfectaStock As Boolean,  _
                    ByVal Lote As Boolean,  _
                    ByVal NroSerie As Boolean,  _
                    ByVal IdTipoImpuesto As String,  _
                    ByVal Alicuota As Decimal,  _
                    ByVal Activo As Boolean) As ProductosRow
            Dim rowProductosRow As ProductosRow = CType(Me.NewRow,ProductosRow)
            Dim columnValuesArray() As Object = New Object() {IdProducto, NombreProducto, Tamano, IdUnidadDeMedida, Stock, Nothing, NombreMarca, Nothing, NombreRubro, MesesGarantia, EsNoGravado, AfectaStock, Lote, NroSerie, IdTipoImpuesto, Alicuota, Activo}
            If (Not (parentMarcasRowByFK_Productos_Marcas) Is Nothing) Then
                columnValuesArray(5) = parentMarcasRowByFK_Productos_Marcas(0)
            End If
            If (Not (parentRubrosRowByFK_Productos_TiposDeProductos) Is Nothing) Then
                columnValuesArray(7) = parentRubrosRowByFK_Productos_TiposDeProductos(0)
            End If
            rowProductosRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowProductosRow)
            Return rowProductosRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIdProducto(ByVal IdProducto As String) As ProductosRow
            Return CType(Me.Rows.Find(New Object() {IdProducto}),ProductosRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ProductosDataTable = CType(MyBase.Clone,ProductosDataTable)
            cln.InitVars
            Return cln
        End Function
        
    End Class
    
End Class

Option Strict Off
Option Explicit On

Partial Public Class SistemaDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ListaDePreciosCostoDataTable
        Inherits Global.System.Data.TypedTableBase(Of ListaDePreciosCostoRow)
        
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
        
        Private columnNombreSubRubro As Global.System.Data.DataColumn
        
        Private columnEmbalaje As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ListaDePreciosCostoRowChanging As ListaDePreciosCostoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ListaDePreciosCostoRowChanged As ListaDePreciosCostoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ListaDePreciosCostoRowDeleting As ListaDePreciosCostoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event ListaDePreciosCostoRowDeleted As ListaDePreciosCostoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddListaDePreciosCostoRow(ByVal row As ListaDePreciosCostoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddListaDePreciosCostoRow( _
                    ByVal idproducto As String,  _
                    ByVal nombreproducto As String,  _
                    ByVal tamano As String,  _
                    ByVal idunidaddemedida As Integer,  _
                    ByVal idmarca As Integer,  _
                    ByVal idrubro As Integer,  _
                    ByVal IdTipoImpuesto As String,  _
                    ByVal Alicuota As Decimal,  _
                    ByVal preciofabrica As Decimal,  _
                    ByVal preciocosto As Decimal,  _
                    ByVal precioventa As Decimal,  _
                    ByVal fechaactualizacion As Date,  _
                    ByVal nombrerubro As String,  _
                    ByVal nombremarca As String,  _
                    ByVal NombreSubRubro As String,  _
                    ByVal Embalaje As Integer) As ListaDePreciosCostoRow
            Dim rowListaDePreciosCostoRow As ListaDePreciosCostoRow = CType(Me.NewRow,ListaDePreciosCostoRow)
            Dim columnValuesArray() As Object = New Object() {idproducto, nombreproducto, tamano, idunidaddemedida, idmarca, idrubro, IdTipoImpuesto, Alicuota, preciofabrica, preciocosto, precioventa, fechaactualizacion, nombrerubro, nombremarca, NombreSubRubro, Embalaje}
            rowListaDePreciosCostoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowListaDePreciosCostoRow)
            Return rowListaDePreciosCostoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ListaDePreciosCostoDataTable = CType(MyBase.Clone,ListaDePreciosCostoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ListaDePreciosCostoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnidproducto = MyBase.Columns("IdProducto")
            Me.columnnombreproducto = MyBase.Columns("NombreProducto")
            Me.columntamano = MyBase.Columns("Tamano")
            Me.columnidunidaddemedida = MyBase.Columns("IdUnidadDeMedida")
            Me.columnidmarca = MyBase.Columns("IdMarca")
            Me.columnidrubro = MyBase.Columns("IdRubro")
            Me.columnIdTipoImpuesto = MyBase.Columns("IdTipoImpuesto")
            Me.columnAlicuota = MyBase.Columns("Alicuota")
            Me.columnpreciofabrica = MyBase.Columns("PrecioFabrica")
            Me.columnpreciocosto = MyBase.Columns("PrecioCosto")
            Me.columnprecioventa = MyBase.Columns("PrecioVenta")
            Me.columnfechaactualizacion = MyBase.Columns("FechaActualizacion")
            Me.columnnombrerubro = MyBase.Columns("NombreRubro")
            Me.columnnombremarca = MyBase.Columns("NombreMarca")
            Me.columnNombreSubRubro = MyBase.Columns("NombreSubRubro")
            Me.columnEmbalaje = MyBase.Columns("Embalaje")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnidproducto = New Global.System.Data.DataColumn("IdProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnidproducto.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "idproducto")
            Me.columnidproducto.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "idproductoColumn")
            Me.columnidproducto.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnidproducto")
            Me.columnidproducto.ExtendedProperties.Add("Generator_UserColumnName", "IdProducto")
            MyBase.Columns.Add(Me.columnidproducto)
            Me.columnnombreproducto = New Global.System.Data.DataColumn("NombreProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnnombreproducto.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "nombreproducto")
            Me.columnnombreproducto.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "nombreproductoColumn")
            Me.columnnombreproducto.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnnombreproducto")
            Me.columnnombreproducto.ExtendedProperties.Add("Generator_UserColumnName", "NombreProducto")
            MyBase.Columns.Add(Me.columnnombreproducto)
            Me.columntamano = New Global.System.Data.DataColumn("Tamano", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columntamano.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "tamano")
            Me.columntamano.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "tamanoColumn")
            Me.columntamano.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columntamano")
            Me.columntamano.ExtendedProperties.Add("Generator_UserColumnName", "Tamano")
            MyBase.Columns.Add(Me.columntamano)
            Me.columnidunidaddemedida = New Global.System.Data.DataColumn("IdUnidadDeMedida", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.columnidunidaddemedida.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "idunidaddemedida")
            Me.columnidunidaddemedida.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "idunidaddemedidaColumn")
            Me.columnidunidaddemedida.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnidunidaddemedida")
            Me.columnidunidaddemedida.ExtendedProperties.Add("Generator_UserColumnName", "IdUnidadDeMedida")
            MyBase.Columns.Add(Me.columnidunidaddemedida)
            Me.columnidmarca = New Global.System.Data.DataColumn("IdMarca", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.columnidmarca.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "idmarca")
            Me.columnidmarca.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "idmarcaColumn")
            Me.columnidmarca.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnidmarca")
            Me.columnidmarca.ExtendedProperties.Add("Generator_UserColumnName", "IdMarca")
            MyBase.Columns.Add(Me.columnidmarca)
            Me.columnidrubro = New Global.System.Data.DataColumn("IdRubro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.columnidrubro.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "idrubro")
            Me.columnidrubro.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "idrubroColumn")
            Me.columnidrubro.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnidrubro")
            Me.columnidrubro.ExtendedProperties.Add("Generator_UserColumnName", "IdRubro")
            MyBase.Columns.Add(Me.columnidrubro)
            Me.columnIdTipoImpuesto = New Global.System.Data.DataColumn("IdTipoImpuesto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdTipoImpuesto)
            Me.columnAlicuota = New Global.System.Data.DataColumn("Alicuota", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlicuota)
            Me.columnpreciofabrica = New Global.System.Data.DataColumn("PrecioFabrica", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnpreciofabrica.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "preciofabrica")
            Me.columnpreciofabrica.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "preciofabricaColumn")
            Me.columnpreciofabrica.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnpreciofabrica")
            Me.columnpreciofabrica.ExtendedProperties.Add("Generator_UserColumnName", "PrecioFabrica")
            MyBase.Columns.Add(Me.columnpreciofabrica)
            Me.columnpreciocosto = New Global.System.Data.DataColumn("PrecioCosto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnpreciocosto.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "preciocosto")
            Me.columnpreciocosto.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "preciocostoColumn")
            Me.columnpreciocosto.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnpreciocosto")
            Me.columnpreciocosto.ExtendedProperties.Add("Generator_UserColumnName", "PrecioCosto")
            MyBase.Columns.Add(Me.columnpreciocosto)
            Me.columnprecioventa = New Global.System.Data.DataColumn("PrecioVenta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnprecioventa.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "precioventa")
            Me.columnprecioventa.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "precioventaColumn")
            Me.columnprecioventa.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnprecioventa")
            Me.columnprecioventa.ExtendedProperties.Add("Generator_UserColumnName", "PrecioVenta")
            MyBase.Columns.Add(Me.columnprecioventa)
            Me.columnfechaactualizacion = New Global.System.Data.DataColumn("FechaActualizacion", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.columnfechaactualizacion.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "fechaactualizacion")
            Me.columnfechaactualizacion.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "fechaactualizacionColumn")
            Me.columnfechaactualizacion.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnfechaactualizacion")
            Me.columnfechaactualizacion.ExtendedProperties.Add("Generator_UserColumnName", "FechaActualizacion")
            MyBase.Columns.Add(Me.columnfechaactualizacion)
            Me.columnnombrerubro = New Global.System.Data.DataColumn("NombreRubro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnnombrerubro.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "nombrerubro")
            Me.columnnombrerubro.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "nombrerubroColumn")
            Me.columnnombrerubro.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnnombrerubro")
            Me.columnnombrerubro.ExtendedProperties.Add("Generator_UserColumnName", "NombreRubro")
            MyBase.Columns.Add(Me.columnnombrerubro)
            Me.columnnombremarca = New Global.System.Data.DataColumn("NombreMarca", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnnombremarca.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "nombremarca")
            Me.columnnombremarca.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "nombremarcaColumn")
            Me.columnnombremarca.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnnombremarca")
            Me.columnnombremarca.ExtendedProperties.Add("Generator_UserColumnName", "NombreMarca")
            MyBase.Columns.Add(Me.columnnombremarca)
            Me.columnNombreSubRubro = New Global.System.Data.DataColumn("NombreSubRubro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreSubRubro)
            Me.columnEmbalaje = New Global.System.Data.DataColumn("Embalaje", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmbalaje)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewListaDePreciosCostoRow() As ListaDePreciosCostoRow
            Return CType(Me.NewRow,ListaDePreciosCostoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ListaDePreciosCostoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ListaDePreciosCostoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ListaDePreciosCostoRowChangedEvent) Is Nothing) Then
                RaiseEvent ListaDePreciosCostoRowChanged(Me, New ListaDePreciosCostoRowChangeEvent(CType(e.Row,ListaDePreciosCostoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ListaDePreciosCostoRowChangingEvent) Is Nothing) Then
                RaiseEvent ListaDePreciosCostoRowChanging(Me, New ListaDePreciosCostoRowChangeEvent(CType(e.Row,ListaDePreciosCostoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ListaDePreciosCostoRowDeletedEvent) Is Nothing) Then
                RaiseEvent ListaDePreciosCostoRowDeleted(Me, New ListaDePreciosCostoRowChangeEvent(CType(e.Row,ListaDePreciosCostoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ListaDePreciosCostoRowDeletingEvent) Is Nothing) Then
                RaiseEvent ListaDePreciosCostoRowDeleting(Me, New ListaDePreciosCostoRowChangeEvent(CType(e.Row,ListaDePreciosCostoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveListaDePreciosCostoRow(ByVal row As ListaDePreciosCostoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property IdTipoImpuestoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdTipoImpuesto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AlicuotaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlicuota
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property preciofabricaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpreciofabrica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property preciocostoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpreciocosto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property precioventaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioventa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property fechaactualizacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaactualizacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property nombrerubroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombrerubro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property nombremarcaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombremarca
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NombreSubRubroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreSubRubro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EmbalajeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmbalaje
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ListaDePreciosCostoRow
            Get
                Return CType(Me.Rows(index),ListaDePreciosCostoRow)
            End Get
        End Property
    End Class
    
End Class

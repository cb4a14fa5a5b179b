Partial Public Class SistemaDataSet
    Inherits Global.System.Data.DataSet
    Partial Public Class VentasProductosRow
        Inherits Global.System.Data.DataRow

        Private tableVentasProductos As VentasProductosDataTable


        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsIdTipoImpuestoNull() As Boolean
            Return Me.IsNull(Me.tableVentasProductos.IdTipoImpuestoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetIdTipoImpuestoNull()
            Me(Me.tableVentasProductos.IdTipoImpuestoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsAlicuotaImpuestoNull() As Boolean
            Return Me.IsNull(Me.tableVentasProductos.AlicuotaImpuestoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetAlicuotaImpuestoNull()
            Me(Me.tableVentasProductos.AlicuotaImpuestoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsImporteImpuestoNull() As Boolean
            Return Me.IsNull(Me.tableVentasProductos.ImporteImpuestoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetImporteImpuestoNull()
            Me(Me.tableVentasProductos.ImporteImpuestoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ListadoDeStockRow
        Inherits Global.System.Data.DataRow

        Private tableListadoDeStock As ListadoDeStockDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableListadoDeStock = CType(Me.Table, ListadoDeStockDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property IdProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoDeStock.IdProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdProducto' in table 'ListadoDeStock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoDeStock.IdProductoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NombreProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoDeStock.NombreProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreProducto' in table 'ListadoDeStock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoDeStock.NombreProductoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Tamano() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoDeStock.TamanoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tamano' in table 'ListadoDeStock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoDeStock.TamanoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property IdUnidadDeMedida() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListadoDeStock.IdUnidadDeMedidaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdUnidadDeMedida' in table 'ListadoDeStock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoDeStock.IdUnidadDeMedidaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property IdMarca() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListadoDeStock.IdMarcaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdMarca' in table 'ListadoDeStock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoDeStock.IdMarcaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property IdRubro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListadoDeStock.IdRubroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdRubro' in table 'ListadoDeStock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoDeStock.IdRubroColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Stock() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListadoDeStock.StockColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Stock' in table 'ListadoDeStock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoDeStock.StockColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property PrecioVenta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListadoDeStock.PrecioVentaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrecioVenta' in table 'ListadoDeStock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoDeStock.PrecioVentaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NombreRubro() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoDeStock.NombreRubroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreRubro' in table 'ListadoDeStock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoDeStock.NombreRubroColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NombreMarca() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoDeStock.NombreMarcaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreMarca' in table 'ListadoDeStock' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoDeStock.NombreMarcaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsIdProductoNull() As Boolean
            Return Me.IsNull(Me.tableListadoDeStock.IdProductoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetIdProductoNull()
            Me(Me.tableListadoDeStock.IdProductoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsNombreProductoNull() As Boolean
            Return Me.IsNull(Me.tableListadoDeStock.NombreProductoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetNombreProductoNull()
            Me(Me.tableListadoDeStock.NombreProductoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsTamanoNull() As Boolean
            Return Me.IsNull(Me.tableListadoDeStock.TamanoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetTamanoNull()
            Me(Me.tableListadoDeStock.TamanoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsIdUnidadDeMedidaNull() As Boolean
            Return Me.IsNull(Me.tableListadoDeStock.IdUnidadDeMedidaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetIdUnidadDeMedidaNull()
            Me(Me.tableListadoDeStock.IdUnidadDeMedidaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsIdMarcaNull() As Boolean
            Return Me.IsNull(Me.tableListadoDeStock.IdMarcaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetIdMarcaNull()
            Me(Me.tableListadoDeStock.IdMarcaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsIdRubroNull() As Boolean
            Return Me.IsNull(Me.tableListadoDeStock.IdRubroColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetIdRubroNull()
            Me(Me.tableListadoDeStock.IdRubroColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsStockNull() As Boolean
            Return Me.IsNull(Me.tableListadoDeStock.StockColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetStockNull()
            Me(Me.tableListadoDeStock.StockColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsPrecioVentaNull() As Boolean
            Return Me.IsNull(Me.tableListadoDeStock.PrecioVentaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetPrecioVentaNull()
            Me(Me.tableListadoDeStock.PrecioVentaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsNombreRubroNull() As Boolean
            Return Me.IsNull(Me.tableListadoDeStock.NombreRubroColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetNombreRubroNull()
            Me(Me.tableListadoDeStock.NombreRubroColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsNombreMarcaNull() As Boolean
            Return Me.IsNull(Me.tableListadoDeStock.NombreMarcaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetNombreMarcaNull()
            Me(Me.tableListadoDeStock.NombreMarcaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ComprasRow
        Inherits Global.System.Data.DataRow

        Private tableCompras As ComprasDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCompras = CType(Me.Table, ComprasDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property IdSucursal() As Integer
            Get
                Return CType(Me(Me.tableCompras.IdSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableCompras.IdSucursalColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property IdTipoComprobante() As String
            Get
                Return CType(Me(Me.tableCompras.IdTipoComprobanteColumn),String)
            End Get
            Set
                Me(Me.tableCompras.IdTipoComprobanteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Letra() As String
            Get
                Return CType(Me(Me.tableCompras.LetraColumn),String)
            End Get
            Set
                Me(Me.tableCompras.LetraColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property CentroEmisor() As Integer
            Get
                Return CType(Me(Me.tableCompras.CentroEmisorColumn),Integer)
            End Get
            Set
                Me(Me.tableCompras.CentroEmisorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NumeroComprobante() As Long
            Get
                Return CType(Me(Me.tableCompras.NumeroComprobanteColumn),Long)
            End Get
            Set
                Me(Me.tableCompras.NumeroComprobanteColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Fecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCompras.FechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fecha' in table 'Compras' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompras.FechaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TipoDocComprador() As String
            Get
                Try 
                    Return CType(Me(Me.tableCompras.TipoDocCompradorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoDocComprador' in table 'Compras' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompras.TipoDocCompradorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NroDocComprador() As String
            Get
                Try 
                    Return CType(Me(Me.tableCompras.NroDocCompradorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NroDocComprador' in table 'Compras' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompras.NroDocCompradorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property TipoDocProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableCompras.TipoDocProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoDocProveedor' in table 'Compras' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompras.TipoDocProveedorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NroDocProveedor() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCompras.NroDocProveedorColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NroDocProveedor' in table 'Compras' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompras.NroDocProveedorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NombreProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableCompras.NombreProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreProveedor' in table 'Compras' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompras.NombreProveedorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property IdCategoriaFiscal() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCompras.IdCategoriaFiscalColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdCategoriaFiscal' in table 'Compras' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompras.IdCategoriaFiscalColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NombreCategoriaFiscal() As String
            Get
                Try 
                    Return CType(Me(Me.tableCompras.NombreCategoriaFiscalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreCategoriaFiscal' in table 'Compras' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompras.NombreCategoriaFiscalColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property IdFormasPago() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCompras.IdFormasPagoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdFormasPago' in table 'Compras' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompras.IdFormasPagoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property FormaDePago() As String
            Get
                Try 
                    Return CType(Me(Me.tableCompras.FormaDePagoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FormaDePago' in table 'Compras' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompras.FormaDePagoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property Neto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCompras.NetoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Neto' in table 'Compras' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompras.NetoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NetoNoGravado() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCompras.NetoNoGravadoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NetoNoGravado' in table 'Compras' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompras.NetoNoGravadoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property DescuentoRecargo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableCompras.DescuentoRecargoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescuentoRecargo' in table 'Compras' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCompras.DescuentoRecargoColumn) = value
            End Set
        End Property

    End Class

End Class

Option Strict Off
Option Explicit On

Partial Public Class DSReportes
    Inherits Global.System.Data.DataSet
    
    Partial Public Class InfCobranzasRealizadasCCRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreClienteNull()
            Me(Me.tableInfCobranzasRealizadasCC.NombreClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImporteNetoNull() As Boolean
            Return Me.IsNull(Me.tableInfCobranzasRealizadasCC.ImporteNetoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImporteNetoNull()
            Me(Me.tableInfCobranzasRealizadasCC.ImporteNetoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImporteTotalNull() As Boolean
            Return Me.IsNull(Me.tableInfCobranzasRealizadasCC.ImporteTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImporteTotalNull()
            Me(Me.tableInfCobranzasRealizadasCC.ImporteTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKilosNull() As Boolean
            Return Me.IsNull(Me.tableInfCobranzasRealizadasCC.KilosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKilosNull()
            Me(Me.tableInfCobranzasRealizadasCC.KilosColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class InfVentasPorProductoClienteRow
        Inherits Global.System.Data.DataRow
        
        Private tableInfVentasPorProductoCliente As InfVentasPorProductoClienteDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInfVentasPorProductoCliente = CType(Me.Table,InfVentasPorProductoClienteDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdSucursal() As Integer
            Get
                Return CType(Me(Me.tableInfVentasPorProductoCliente.IdSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableInfVentasPorProductoCliente.IdSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdProducto() As String
            Get
                Return CType(Me(Me.tableInfVentasPorProductoCliente.IdProductoColumn),String)
            End Get
            Set
                Me(Me.tableInfVentasPorProductoCliente.IdProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfVentasPorProductoCliente.NombreProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreProducto' de la tabla 'InfVentasPorProductoCliente' es"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfVentasPorProductoCliente.NombreProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoDocCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfVentasPorProductoCliente.TipoDocClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TipoDocCliente' de la tabla 'InfVentasPorProductoCliente' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfVentasPorProductoCliente.TipoDocClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NroDocCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfVentasPorProductoCliente.NroDocClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NroDocCliente' de la tabla 'InfVentasPorProductoCliente' es "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfVentasPorProductoCliente.NroDocClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfVentasPorProductoCliente.NombreClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreCliente' de la tabla 'InfVentasPorProductoCliente' es "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfVentasPorProductoCliente.NombreClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImporteNeto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfVentasPorProductoCliente.ImporteNetoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImporteNeto' de la tabla 'InfVentasPorProductoCliente' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfVentasPorProductoCliente.ImporteNetoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Kilos() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfVentasPorProductoCliente.KilosColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Kilos' de la tabla 'InfVentasPorProductoCliente' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableInfVentasPorProductoCliente.KilosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cantidad() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfVentasPorProductoCliente.CantidadColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Cantidad' de la tabla 'InfVentasPorProductoCliente' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfVentasPorProductoCliente.CantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreProductoNull() As Boolean
            Return Me.IsNull(Me.tableInfVentasPorProductoCliente.NombreProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreProductoNull()
            Me(Me.tableInfVentasPorProductoCliente.NombreProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoDocClienteNull() As Boolean
            Return Me.IsNull(Me.tableInfVentasPorProductoCliente.TipoDocClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoDocClienteNull()
            Me(Me.tableInfVentasPorProductoCliente.TipoDocClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNroDocClienteNull() As Boolean
            Return Me.IsNull(Me.tableInfVentasPorProductoCliente.NroDocClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNroDocClienteNull()
            Me(Me.tableInfVentasPorProductoCliente.NroDocClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreClienteNull() As Boolean
            Return Me.IsNull(Me.tableInfVentasPorProductoCliente.NombreClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreClienteNull()
            Me(Me.tableInfVentasPorProductoCliente.NombreClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImporteNetoNull() As Boolean
            Return Me.IsNull(Me.tableInfVentasPorProductoCliente.ImporteNetoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImporteNetoNull()
            Me(Me.tableInfVentasPorProductoCliente.ImporteNetoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKilosNull() As Boolean
            Return Me.IsNull(Me.tableInfVentasPorProductoCliente.KilosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKilosNull()
            Me(Me.tableInfVentasPorProductoCliente.KilosColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCantidadNull() As Boolean
            Return Me.IsNull(Me.tableInfVentasPorProductoCliente.CantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCantidadNull()
            Me(Me.tableInfVentasPorProductoCliente.CantidadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class InfResumenMovimDeProductosRow
        Inherits Global.System.Data.DataRow
        
        Private tableInfResumenMovimDeProductos As InfResumenMovimDeProductosDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInfResumenMovimDeProductos = CType(Me.Table,InfResumenMovimDeProductosDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdSucursal() As Integer
            Get
                Return CType(Me(Me.tableInfResumenMovimDeProductos.IdSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableInfResumenMovimDeProductos.IdSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreMarca() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfResumenMovimDeProductos.NombreMarcaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreMarca' de la tabla 'InfResumenMovimDeProductos' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfResumenMovimDeProductos.NombreMarcaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreRubro() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfResumenMovimDeProductos.NombreRubroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreRubro' de la tabla 'InfResumenMovimDeProductos' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfResumenMovimDeProductos.NombreRubroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdProducto() As String
            Get
                Return CType(Me(Me.tableInfResumenMovimDeProductos.IdProductoColumn),String)
            End Get
            Set
                Me(Me.tableInfResumenMovimDeProductos.IdProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfResumenMovimDeProductos.NombreProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreProducto' de la tabla 'InfResumenMovimDeProductos' es"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfResumenMovimDeProductos.NombreProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImporteNeto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfResumenMovimDeProductos.ImporteNetoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImporteNeto' de la tabla 'InfResumenMovimDeProductos' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfResumenMovimDeProductos.ImporteNetoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cantidad() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfResumenMovimDeProductos.CantidadColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Cantidad' de la tabla 'InfResumenMovimDeProductos' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfResumenMovimDeProductos.CantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Kilos() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfResumenMovimDeProductos.KilosColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Kilos' de la tabla 'InfResumenMovimDeProductos' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableInfResumenMovimDeProductos.KilosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Stock() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfResumenMovimDeProductos.StockColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Stock' de la tabla 'InfResumenMovimDeProductos' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableInfResumenMovimDeProductos.StockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreMarcaNull() As Boolean
            Return Me.IsNull(Me.tableInfResumenMovimDeProductos.NombreMarcaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreMarcaNull()
            Me(Me.tableInfResumenMovimDeProductos.NombreMarcaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreRubroNull() As Boolean
            Return Me.IsNull(Me.tableInfResumenMovimDeProductos.NombreRubroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreRubroNull()
            Me(Me.tableInfResumenMovimDeProductos.NombreRubroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreProductoNull() As Boolean
            Return Me.IsNull(Me.tableInfResumenMovimDeProductos.NombreProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreProductoNull()
            Me(Me.tableInfResumenMovimDeProductos.NombreProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImporteNetoNull() As Boolean
            Return Me.IsNull(Me.tableInfResumenMovimDeProductos.ImporteNetoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImporteNetoNull()
            Me(Me.tableInfResumenMovimDeProductos.ImporteNetoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCantidadNull() As Boolean
            Return Me.IsNull(Me.tableInfResumenMovimDeProductos.CantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCantidadNull()
            Me(Me.tableInfResumenMovimDeProductos.CantidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKilosNull() As Boolean
            Return Me.IsNull(Me.tableInfResumenMovimDeProductos.KilosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKilosNull()
            Me(Me.tableInfResumenMovimDeProductos.KilosColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStockNull() As Boolean
            Return Me.IsNull(Me.tableInfResumenMovimDeProductos.StockColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStockNull()
            Me(Me.tableInfResumenMovimDeProductos.StockColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ConsultarMovimientosCajaRow
        Inherits Global.System.Data.DataRow
        
        Private tableConsultarMovimientosCaja As ConsultarMovimientosCajaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableConsultarMovimientosCaja = CType(Me.Table,ConsultarMovimientosCajaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdSucursal() As Integer
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.IdSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.IdSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumeroPlanilla() As Integer
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.NumeroPlanillaColumn),Integer)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.NumeroPlanillaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumeroMovimiento() As Integer
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.NumeroMovimientoColumn),Integer)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.NumeroMovimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FechaPlanilla() As Date
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.FechaPlanillaColumn),Date)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.FechaPlanillaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FechaMovimiento() As Date
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.FechaMovimientoColumn),Date)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.FechaMovimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdCuentaCaja() As Integer
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.IdCuentaCajaColumn),Integer)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.IdCuentaCajaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdTipoMovimiento() As String
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.IdTipoMovimientoColumn),String)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.IdTipoMovimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImportePesos() As Decimal
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.ImportePesosColumn),Decimal)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.ImportePesosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImporteCheques() As Decimal
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.ImporteChequesColumn),Decimal)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.ImporteChequesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImporteTarjetas() As Decimal
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.ImporteTarjetasColumn),Decimal)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.ImporteTarjetasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImporteTickets() As Decimal
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.ImporteTicketsColumn),Decimal)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.ImporteTicketsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImporteDolares() As Decimal
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.ImporteDolaresColumn),Decimal)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.ImporteDolaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImporteEuros() As Decimal
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.ImporteEurosColumn),Decimal)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.ImporteEurosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Observacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableConsultarMovimientosCaja.ObservacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Observacion' de la tabla 'ConsultarMovimientosCaja' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.ObservacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EsModificable() As Boolean
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.EsModificableColumn),Boolean)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.EsModificableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsObservacionNull() As Boolean
            Return Me.IsNull(Me.tableConsultarMovimientosCaja.ObservacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetObservacionNull()
            Me(Me.tableConsultarMovimientosCaja.ObservacionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class InfKilosCompMensualPorClienteRow
        Inherits Global.System.Data.DataRow
        
        Private tableInfKilosCompMensualPorCliente As InfKilosCompMensualPorClienteDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInfKilosCompMensualPorCliente = CType(Me.Table,InfKilosCompMensualPorClienteDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoDocCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.TipoDocClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TipoDocCliente' de la tabla 'InfKilosCompMensualPorClient"& _ 
                            "e' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.TipoDocClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NroDocCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.NroDocClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NroDocCliente' de la tabla 'InfKilosCompMensualPorCliente'"& _ 
                            " es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.NroDocClienteColumn) = value
            End Set
        End Property
        
    End Class
    
End Class

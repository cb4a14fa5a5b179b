Option Strict Off
Option Explicit On

Partial Public Class DSReportes
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LibrosBancosRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdLocalidadCheque() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLibrosBancos.IdLocalidadChequeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IdLocalidadCheque' de la tabla 'LibrosBancos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLibrosBancos.IdLocalidadChequeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DescCheque() As String
            Get
                Try 
                    Return CType(Me(Me.tableLibrosBancos.DescChequeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DescCheque' de la tabla 'LibrosBancos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLibrosBancos.DescChequeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreCuentaBancoNull() As Boolean
            Return Me.IsNull(Me.tableLibrosBancos.NombreCuentaBancoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreCuentaBancoNull()
            Me(Me.tableLibrosBancos.NombreCuentaBancoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsObservacionNull() As Boolean
            Return Me.IsNull(Me.tableLibrosBancos.ObservacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetObservacionNull()
            Me(Me.tableLibrosBancos.ObservacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumeroChequeNull() As Boolean
            Return Me.IsNull(Me.tableLibrosBancos.NumeroChequeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumeroChequeNull()
            Me(Me.tableLibrosBancos.NumeroChequeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIdBancoChequeNull() As Boolean
            Return Me.IsNull(Me.tableLibrosBancos.IdBancoChequeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIdBancoChequeNull()
            Me(Me.tableLibrosBancos.IdBancoChequeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIdBancoSucursalChequeNull() As Boolean
            Return Me.IsNull(Me.tableLibrosBancos.IdBancoSucursalChequeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIdBancoSucursalChequeNull()
            Me(Me.tableLibrosBancos.IdBancoSucursalChequeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIdLocalidadChequeNull() As Boolean
            Return Me.IsNull(Me.tableLibrosBancos.IdLocalidadChequeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIdLocalidadChequeNull()
            Me(Me.tableLibrosBancos.IdLocalidadChequeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescChequeNull() As Boolean
            Return Me.IsNull(Me.tableLibrosBancos.DescChequeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescChequeNull()
            Me(Me.tableLibrosBancos.DescChequeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class InfCobranzasRealizadasVRow
        Inherits Global.System.Data.DataRow
        
        Private tableInfCobranzasRealizadasV As InfCobranzasRealizadasVDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInfCobranzasRealizadasV = CType(Me.Table,InfCobranzasRealizadasVDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdSucursal() As Integer
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasV.IdSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasV.IdSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoDocVendedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfCobranzasRealizadasV.TipoDocVendedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TipoDocVendedor' de la tabla 'InfCobranzasRealizadasV' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasV.TipoDocVendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NroDocVendedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfCobranzasRealizadasV.NroDocVendedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NroDocVendedor' de la tabla 'InfCobranzasRealizadasV' es "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasV.NroDocVendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreVendedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfCobranzasRealizadasV.NombreVendedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreVendedor' de la tabla 'InfCobranzasRealizadasV' es"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasV.NombreVendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdTipoComprobante() As String
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasV.IdTipoComprobanteColumn),String)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasV.IdTipoComprobanteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Letra() As String
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasV.LetraColumn),String)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasV.LetraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CentroEmisor() As Integer
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasV.CentroEmisorColumn),Integer)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasV.CentroEmisorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumeroComprobante() As Long
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasV.NumeroComprobanteColumn),Long)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasV.NumeroComprobanteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableInfCobranzasRealizadasV.FechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Fecha' de la tabla 'InfCobranzasRealizadasV' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasV.FechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoDocCliente() As String
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasV.TipoDocClienteColumn),String)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasV.TipoDocClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NroDocCliente() As String
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasV.NroDocClienteColumn),String)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasV.NroDocClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfCobranzasRealizadasV.NombreClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreCliente' de la tabla 'InfCobranzasRealizadasV' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasV.NombreClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImporteNeto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfCobranzasRealizadasV.ImporteNetoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImporteNeto' de la tabla 'InfCobranzasRealizadasV' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasV.ImporteNetoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImporteTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfCobranzasRealizadasV.ImporteTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImporteTotal' de la tabla 'InfCobranzasRealizadasV' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasV.ImporteTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Kilos() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfCobranzasRealizadasV.KilosColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Kilos' de la tabla 'InfCobranzasRealizadasV' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasV.KilosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoDocVendedorNull() As Boolean
            Return Me.IsNull(Me.tableInfCobranzasRealizadasV.TipoDocVendedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoDocVendedorNull()
            Me(Me.tableInfCobranzasRealizadasV.TipoDocVendedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNroDocVendedorNull() As Boolean
            Return Me.IsNull(Me.tableInfCobranzasRealizadasV.NroDocVendedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNroDocVendedorNull()
            Me(Me.tableInfCobranzasRealizadasV.NroDocVendedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreVendedorNull() As Boolean
            Return Me.IsNull(Me.tableInfCobranzasRealizadasV.NombreVendedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreVendedorNull()
            Me(Me.tableInfCobranzasRealizadasV.NombreVendedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFechaNull() As Boolean
            Return Me.IsNull(Me.tableInfCobranzasRealizadasV.FechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFechaNull()
            Me(Me.tableInfCobranzasRealizadasV.FechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreClienteNull() As Boolean
            Return Me.IsNull(Me.tableInfCobranzasRealizadasV.NombreClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreClienteNull()
            Me(Me.tableInfCobranzasRealizadasV.NombreClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImporteNetoNull() As Boolean
            Return Me.IsNull(Me.tableInfCobranzasRealizadasV.ImporteNetoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImporteNetoNull()
            Me(Me.tableInfCobranzasRealizadasV.ImporteNetoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImporteTotalNull() As Boolean
            Return Me.IsNull(Me.tableInfCobranzasRealizadasV.ImporteTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImporteTotalNull()
            Me(Me.tableInfCobranzasRealizadasV.ImporteTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKilosNull() As Boolean
            Return Me.IsNull(Me.tableInfCobranzasRealizadasV.KilosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKilosNull()
            Me(Me.tableInfCobranzasRealizadasV.KilosColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class InfCobranzasRealizadasCCRow
        Inherits Global.System.Data.DataRow
        
        Private tableInfCobranzasRealizadasCC As InfCobranzasRealizadasCCDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInfCobranzasRealizadasCC = CType(Me.Table,InfCobranzasRealizadasCCDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdSucursal() As Integer
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasCC.IdSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.IdSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoDocVendedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfCobranzasRealizadasCC.TipoDocVendedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TipoDocVendedor' de la tabla 'InfCobranzasRealizadasCC' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.TipoDocVendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NroDocVendedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfCobranzasRealizadasCC.NroDocVendedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NroDocVendedor' de la tabla 'InfCobranzasRealizadasCC' es "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.NroDocVendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreVendedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfCobranzasRealizadasCC.NombreVendedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreVendedor' de la tabla 'InfCobranzasRealizadasCC' es"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.NombreVendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdTipoComprobante() As String
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasCC.IdTipoComprobanteColumn),String)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.IdTipoComprobanteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Letra() As String
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasCC.LetraColumn),String)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.LetraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CentroEmisor() As Integer
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasCC.CentroEmisorColumn),Integer)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.CentroEmisorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumeroComprobante() As Long
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasCC.NumeroComprobanteColumn),Long)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.NumeroComprobanteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableInfCobranzasRealizadasCC.FechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Fecha' de la tabla 'InfCobranzasRealizadasCC' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.FechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoDocCliente() As String
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasCC.TipoDocClienteColumn),String)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.TipoDocClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NroDocCliente() As String
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasCC.NroDocClienteColumn),String)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.NroDocClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfCobranzasRealizadasCC.NombreClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreCliente' de la tabla 'InfCobranzasRealizadasCC' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.NombreClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImporteNeto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfCobranzasRealizadasCC.ImporteNetoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImporteNeto' de la tabla 'InfCobranzasRealizadasCC' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.ImporteNetoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImporteTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfCobranzasRealizadasCC.ImporteTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImporteTotal' de la tabla 'InfCobranzasRealizadasCC' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.ImporteTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Kilos() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfCobranzasRealizadasCC.KilosColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Kilos' de la tabla 'InfCobranzasRealizadasCC' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.KilosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdTipoComprobante2() As String
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasCC.IdTipoComprobante2Column),String)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.IdTipoComprobante2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Letra2() As String
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasCC.Letra2Column),String)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.Letra2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CentroEmisor2() As Integer
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasCC.CentroEmisor2Column),Integer)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.CentroEmisor2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumeroComprobante2() As Long
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasCC.NumeroComprobante2Column),Long)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.NumeroComprobante2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CuotaNumero2() As Integer
            Get
                Return CType(Me(Me.tableInfCobranzasRealizadasCC.CuotaNumero2Column),Integer)
            End Get
            Set
                Me(Me.tableInfCobranzasRealizadasCC.CuotaNumero2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoDocVendedorNull() As Boolean
            Return Me.IsNull(Me.tableInfCobranzasRealizadasCC.TipoDocVendedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoDocVendedorNull()
            Me(Me.tableInfCobranzasRealizadasCC.TipoDocVendedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNroDocVendedorNull() As Boolean
            Return Me.IsNull(Me.tableInfCobranzasRealizadasCC.NroDocVendedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNroDocVendedorNull()
            Me(Me.tableInfCobranzasRealizadasCC.NroDocVendedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreVendedorNull() As Boolean
            Return Me.IsNull(Me.tableInfCobranzasRealizadasCC.NombreVendedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreVendedorNull()
            Me(Me.tableInfCobranzasRealizadasCC.NombreVendedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFechaNull() As Boolean
            Return Me.IsNull(Me.tableInfCobranzasRealizadasCC.FechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFechaNull()
            Me(Me.tableInfCobranzasRealizadasCC.FechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreClienteNull() As Boolean
            Return Me.IsNull(Me.tableInfCobranzasRealizadasCC.NombreClienteColumn)
        End Function
        
    End Class
    
End Class

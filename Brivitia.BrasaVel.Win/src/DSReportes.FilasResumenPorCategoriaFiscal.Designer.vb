Option Strict Off
Option Explicit On

Partial Public Class DSReportes
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ResumenPorComprobantesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResumenPorComprobantes.TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Total' de la tabla 'ResumenPorComprobantes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenPorComprobantes.TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescripcionNull() As Boolean
            Return Me.IsNull(Me.tableResumenPorComprobantes.DescripcionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescripcionNull()
            Me(Me.tableResumenPorComprobantes.DescripcionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLetraNull() As Boolean
            Return Me.IsNull(Me.tableResumenPorComprobantes.LetraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLetraNull()
            Me(Me.tableResumenPorComprobantes.LetraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNetoNoGravadoNull() As Boolean
            Return Me.IsNull(Me.tableResumenPorComprobantes.NetoNoGravadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNetoNoGravadoNull()
            Me(Me.tableResumenPorComprobantes.NetoNoGravadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNetoNull() As Boolean
            Return Me.IsNull(Me.tableResumenPorComprobantes.NetoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNetoNull()
            Me(Me.tableResumenPorComprobantes.NetoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIva210Null() As Boolean
            Return Me.IsNull(Me.tableResumenPorComprobantes.Iva210Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIva210Null()
            Me(Me.tableResumenPorComprobantes.Iva210Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIva105Null() As Boolean
            Return Me.IsNull(Me.tableResumenPorComprobantes.Iva105Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIva105Null()
            Me(Me.tableResumenPorComprobantes.Iva105Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIva270Null() As Boolean
            Return Me.IsNull(Me.tableResumenPorComprobantes.Iva270Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIva270Null()
            Me(Me.tableResumenPorComprobantes.Iva270Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableResumenPorComprobantes.TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNull()
            Me(Me.tableResumenPorComprobantes.TotalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ResumenPorCategoriaFiscalRow
        Inherits Global.System.Data.DataRow
        
        Private tableResumenPorCategoriaFiscal As ResumenPorCategoriaFiscalDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResumenPorCategoriaFiscal = CType(Me.Table,ResumenPorCategoriaFiscalDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreCategoriaFiscal() As String
            Get
                Try 
                    Return CType(Me(Me.tableResumenPorCategoriaFiscal.NombreCategoriaFiscalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreCategoriaFiscal' de la tabla 'ResumenPorCategoriaFi"& _ 
                            "scal' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenPorCategoriaFiscal.NombreCategoriaFiscalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalNetoNoGravado() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResumenPorCategoriaFiscal.TotalNetoNoGravadoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotalNetoNoGravado' de la tabla 'ResumenPorCategoriaFiscal"& _ 
                            "' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenPorCategoriaFiscal.TotalNetoNoGravadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalNeto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResumenPorCategoriaFiscal.TotalNetoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotalNeto' de la tabla 'ResumenPorCategoriaFiscal' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenPorCategoriaFiscal.TotalNetoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalIva210() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResumenPorCategoriaFiscal.TotalIva210Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotalIva210' de la tabla 'ResumenPorCategoriaFiscal' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenPorCategoriaFiscal.TotalIva210Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalIva105() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResumenPorCategoriaFiscal.TotalIva105Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotalIva105' de la tabla 'ResumenPorCategoriaFiscal' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenPorCategoriaFiscal.TotalIva105Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalIva270() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResumenPorCategoriaFiscal.TotalIva270Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotalIva270' de la tabla 'ResumenPorCategoriaFiscal' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenPorCategoriaFiscal.TotalIva270Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalIvaInscripto() As String
            Get
                Try 
                    Return CType(Me(Me.tableResumenPorCategoriaFiscal.TotalIvaInscriptoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotalIvaInscripto' de la tabla 'ResumenPorCategoriaFiscal"& _ 
                            "' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenPorCategoriaFiscal.TotalIvaInscriptoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResumenPorCategoriaFiscal.TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Total' de la tabla 'ResumenPorCategoriaFiscal' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenPorCategoriaFiscal.TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreCategoriaFiscalNull() As Boolean
            Return Me.IsNull(Me.tableResumenPorCategoriaFiscal.NombreCategoriaFiscalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreCategoriaFiscalNull()
            Me(Me.tableResumenPorCategoriaFiscal.NombreCategoriaFiscalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNetoNoGravadoNull() As Boolean
            Return Me.IsNull(Me.tableResumenPorCategoriaFiscal.TotalNetoNoGravadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNetoNoGravadoNull()
            Me(Me.tableResumenPorCategoriaFiscal.TotalNetoNoGravadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNetoNull() As Boolean
            Return Me.IsNull(Me.tableResumenPorCategoriaFiscal.TotalNetoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNetoNull()
            Me(Me.tableResumenPorCategoriaFiscal.TotalNetoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalIva210Null() As Boolean
            Return Me.IsNull(Me.tableResumenPorCategoriaFiscal.TotalIva210Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalIva210Null()
            Me(Me.tableResumenPorCategoriaFiscal.TotalIva210Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalIva105Null() As Boolean
            Return Me.IsNull(Me.tableResumenPorCategoriaFiscal.TotalIva105Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalIva105Null()
            Me(Me.tableResumenPorCategoriaFiscal.TotalIva105Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalIva270Null() As Boolean
            Return Me.IsNull(Me.tableResumenPorCategoriaFiscal.TotalIva270Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalIva270Null()
            Me(Me.tableResumenPorCategoriaFiscal.TotalIva270Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalIvaInscriptoNull() As Boolean
            Return Me.IsNull(Me.tableResumenPorCategoriaFiscal.TotalIvaInscriptoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalIvaInscriptoNull()
            Me(Me.tableResumenPorCategoriaFiscal.TotalIvaInscriptoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableResumenPorCategoriaFiscal.TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNull()
            Me(Me.tableResumenPorCategoriaFiscal.TotalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ResumenPorRubroRow
        Inherits Global.System.Data.DataRow
        
        Private tableResumenPorRubro As ResumenPorRubroDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResumenPorRubro = CType(Me.Table,ResumenPorRubroDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreRubro() As String
            Get
                Try 
                    Return CType(Me(Me.tableResumenPorRubro.NombreRubroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreRubro' de la tabla 'ResumenPorRubro' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenPorRubro.NombreRubroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalNetoNoGravado() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResumenPorRubro.TotalNetoNoGravadoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotalNetoNoGravado' de la tabla 'ResumenPorRubro' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenPorRubro.TotalNetoNoGravadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalNeto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResumenPorRubro.TotalNetoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotalNeto' de la tabla 'ResumenPorRubro' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenPorRubro.TotalNetoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalIva210() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResumenPorRubro.TotalIva210Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotalIva210' de la tabla 'ResumenPorRubro' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenPorRubro.TotalIva210Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalIva105() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResumenPorRubro.TotalIva105Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotalIva105' de la tabla 'ResumenPorRubro' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenPorRubro.TotalIva105Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalIva270() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResumenPorRubro.TotalIva270Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TotalIva270' de la tabla 'ResumenPorRubro' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenPorRubro.TotalIva270Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableResumenPorRubro.TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Total' de la tabla 'ResumenPorRubro' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResumenPorRubro.TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreRubroNull() As Boolean
            Return Me.IsNull(Me.tableResumenPorRubro.NombreRubroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreRubroNull()
            Me(Me.tableResumenPorRubro.NombreRubroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNetoNoGravadoNull() As Boolean
            Return Me.IsNull(Me.tableResumenPorRubro.TotalNetoNoGravadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNetoNoGravadoNull()
            Me(Me.tableResumenPorRubro.TotalNetoNoGravadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNetoNull() As Boolean
            Return Me.IsNull(Me.tableResumenPorRubro.TotalNetoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNetoNull()
            Me(Me.tableResumenPorRubro.TotalNetoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalIva210Null() As Boolean
            Return Me.IsNull(Me.tableResumenPorRubro.TotalIva210Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalIva210Null()
            Me(Me.tableResumenPorRubro.TotalIva210Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalIva105Null() As Boolean
            Return Me.IsNull(Me.tableResumenPorRubro.TotalIva105Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalIva105Null()
            Me(Me.tableResumenPorRubro.TotalIva105Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalIva270Null() As Boolean
            Return Me.IsNull(Me.tableResumenPorRubro.TotalIva270Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalIva270Null()
            Me(Me.tableResumenPorRubro.TotalIva270Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableResumenPorRubro.TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNull()
            Me(Me.tableResumenPorRubro.TotalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class LibrosBancosRow
        Inherits Global.System.Data.DataRow
        
        Private tableLibrosBancos As LibrosBancosDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLibrosBancos = CType(Me.Table,LibrosBancosDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdSucursal() As Integer
            Get
                Return CType(Me(Me.tableLibrosBancos.IdSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableLibrosBancos.IdSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdCuentaBancaria() As Integer
            Get
                Return CType(Me(Me.tableLibrosBancos.IdCuentaBancariaColumn),Integer)
            End Get
            Set
                Me(Me.tableLibrosBancos.IdCuentaBancariaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumeroMovimiento() As Integer
            Get
                Return CType(Me(Me.tableLibrosBancos.NumeroMovimientoColumn),Integer)
            End Get
            Set
                Me(Me.tableLibrosBancos.NumeroMovimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdCuentaBanco() As Integer
            Get
                Return CType(Me(Me.tableLibrosBancos.IdCuentaBancoColumn),Integer)
            End Get
            Set
                Me(Me.tableLibrosBancos.IdCuentaBancoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreCuentaBanco() As String
            Get
                Try 
                    Return CType(Me(Me.tableLibrosBancos.NombreCuentaBancoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreCuentaBanco' de la tabla 'LibrosBancos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLibrosBancos.NombreCuentaBancoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdTipoMovimiento() As String
            Get
                Return CType(Me(Me.tableLibrosBancos.IdTipoMovimientoColumn),String)
            End Get
            Set
                Me(Me.tableLibrosBancos.IdTipoMovimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Importe() As Decimal
            Get
                Return CType(Me(Me.tableLibrosBancos.ImporteColumn),Decimal)
            End Get
            Set
                Me(Me.tableLibrosBancos.ImporteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FechaMovimiento() As Date
            Get
                Return CType(Me(Me.tableLibrosBancos.FechaMovimientoColumn),Date)
            End Get
            Set
                Me(Me.tableLibrosBancos.FechaMovimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FechaAplicado() As Date
            Get
                Return CType(Me(Me.tableLibrosBancos.FechaAplicadoColumn),Date)
            End Get
            Set
                Me(Me.tableLibrosBancos.FechaAplicadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Conciliado() As Boolean
            Get
                Return CType(Me(Me.tableLibrosBancos.ConciliadoColumn),Boolean)
            End Get
            Set
                Me(Me.tableLibrosBancos.ConciliadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Observacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableLibrosBancos.ObservacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Observacion' de la tabla 'LibrosBancos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLibrosBancos.ObservacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumeroCheque() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLibrosBancos.NumeroChequeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NumeroCheque' de la tabla 'LibrosBancos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLibrosBancos.NumeroChequeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdBancoCheque() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLibrosBancos.IdBancoChequeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IdBancoCheque' de la tabla 'LibrosBancos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLibrosBancos.IdBancoChequeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdBancoSucursalCheque() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLibrosBancos.IdBancoSucursalChequeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IdBancoSucursalCheque' de la tabla 'LibrosBancos' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableLibrosBancos.IdBancoSucursalChequeColumn) = value
            End Set
        End Property
        
    End Class
    
End Class

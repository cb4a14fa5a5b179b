Option Strict Off
Option Explicit On

Partial Public Class DSReportes
    Inherits Global.System.Data.DataSet
    
    Partial Public Class InfKilosCompMensualPorClienteRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.NombreClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreCliente' de la tabla 'InfKilosCompMensualPorCliente' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.NombreClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mes1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mes1' de la tabla 'InfKilosCompMensualPorCliente' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mes2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mes2' de la tabla 'InfKilosCompMensualPorCliente' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mes3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mes3' de la tabla 'InfKilosCompMensualPorCliente' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mes4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mes4' de la tabla 'InfKilosCompMensualPorCliente' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mes5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mes5' de la tabla 'InfKilosCompMensualPorCliente' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mes6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mes6' de la tabla 'InfKilosCompMensualPorCliente' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mes7() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes7Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mes7' de la tabla 'InfKilosCompMensualPorCliente' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mes8() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes8Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mes8' de la tabla 'InfKilosCompMensualPorCliente' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mes9() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes9Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mes9' de la tabla 'InfKilosCompMensualPorCliente' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mes10() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes10Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mes10' de la tabla 'InfKilosCompMensualPorCliente' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mes11() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes11Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mes11' de la tabla 'InfKilosCompMensualPorCliente' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mes12() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes12Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mes12' de la tabla 'InfKilosCompMensualPorCliente' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Total' de la tabla 'InfKilosCompMensualPorCliente' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoDocClienteNull() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.TipoDocClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoDocClienteNull()
            Me(Me.tableInfKilosCompMensualPorCliente.TipoDocClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNroDocClienteNull() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.NroDocClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNroDocClienteNull()
            Me(Me.tableInfKilosCompMensualPorCliente.NroDocClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreClienteNull() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.NombreClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreClienteNull()
            Me(Me.tableInfKilosCompMensualPorCliente.NombreClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMes1Null() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.Mes1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMes1Null()
            Me(Me.tableInfKilosCompMensualPorCliente.Mes1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMes2Null() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.Mes2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMes2Null()
            Me(Me.tableInfKilosCompMensualPorCliente.Mes2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMes3Null() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.Mes3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMes3Null()
            Me(Me.tableInfKilosCompMensualPorCliente.Mes3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMes4Null() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.Mes4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMes4Null()
            Me(Me.tableInfKilosCompMensualPorCliente.Mes4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMes5Null() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.Mes5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMes5Null()
            Me(Me.tableInfKilosCompMensualPorCliente.Mes5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMes6Null() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.Mes6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMes6Null()
            Me(Me.tableInfKilosCompMensualPorCliente.Mes6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMes7Null() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.Mes7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMes7Null()
            Me(Me.tableInfKilosCompMensualPorCliente.Mes7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMes8Null() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.Mes8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMes8Null()
            Me(Me.tableInfKilosCompMensualPorCliente.Mes8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMes9Null() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.Mes9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMes9Null()
            Me(Me.tableInfKilosCompMensualPorCliente.Mes9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMes10Null() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.Mes10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMes10Null()
            Me(Me.tableInfKilosCompMensualPorCliente.Mes10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMes11Null() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.Mes11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMes11Null()
            Me(Me.tableInfKilosCompMensualPorCliente.Mes11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMes12Null() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.Mes12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMes12Null()
            Me(Me.tableInfKilosCompMensualPorCliente.Mes12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNull()
            Me(Me.tableInfKilosCompMensualPorCliente.TotalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class InfVentasPorSubRubroProductoRow
        Inherits Global.System.Data.DataRow
        
        Private tableInfVentasPorSubRubroProducto As InfVentasPorSubRubroProductoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInfVentasPorSubRubroProducto = CType(Me.Table,InfVentasPorSubRubroProductoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdSucursal() As Integer
            Get
                Return CType(Me(Me.tableInfVentasPorSubRubroProducto.IdSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableInfVentasPorSubRubroProducto.IdSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdSubRubro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableInfVentasPorSubRubroProducto.IdSubRubroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IdSubRubro' de la tabla 'InfVentasPorSubRubroProducto' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfVentasPorSubRubroProducto.IdSubRubroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreSubRubro() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfVentasPorSubRubroProducto.NombreSubRubroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreSubRubro' de la tabla 'InfVentasPorSubRubroProducto'"& _ 
                            " es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfVentasPorSubRubroProducto.NombreSubRubroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IdProducto() As String
            Get
                Return CType(Me(Me.tableInfVentasPorSubRubroProducto.IdProductoColumn),String)
            End Get
            Set
                Me(Me.tableInfVentasPorSubRubroProducto.IdProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfVentasPorSubRubroProducto.NombreProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreProducto' de la tabla 'InfVentasPorSubRubroProducto'"& _ 
                            " es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfVentasPorSubRubroProducto.NombreProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImporteNeto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfVentasPorSubRubroProducto.ImporteNetoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImporteNeto' de la tabla 'InfVentasPorSubRubroProducto' es "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfVentasPorSubRubroProducto.ImporteNetoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Kilos() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfVentasPorSubRubroProducto.KilosColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Kilos' de la tabla 'InfVentasPorSubRubroProducto' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfVentasPorSubRubroProducto.KilosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cantidad() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfVentasPorSubRubroProducto.CantidadColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Cantidad' de la tabla 'InfVentasPorSubRubroProducto' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfVentasPorSubRubroProducto.CantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIdSubRubroNull() As Boolean
            Return Me.IsNull(Me.tableInfVentasPorSubRubroProducto.IdSubRubroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIdSubRubroNull()
            Me(Me.tableInfVentasPorSubRubroProducto.IdSubRubroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreSubRubroNull() As Boolean
            Return Me.IsNull(Me.tableInfVentasPorSubRubroProducto.NombreSubRubroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreSubRubroNull()
            Me(Me.tableInfVentasPorSubRubroProducto.NombreSubRubroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreProductoNull() As Boolean
            Return Me.IsNull(Me.tableInfVentasPorSubRubroProducto.NombreProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreProductoNull()
            Me(Me.tableInfVentasPorSubRubroProducto.NombreProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImporteNetoNull() As Boolean
            Return Me.IsNull(Me.tableInfVentasPorSubRubroProducto.ImporteNetoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImporteNetoNull()
            Me(Me.tableInfVentasPorSubRubroProducto.ImporteNetoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKilosNull() As Boolean
            Return Me.IsNull(Me.tableInfVentasPorSubRubroProducto.KilosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKilosNull()
            Me(Me.tableInfVentasPorSubRubroProducto.KilosColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCantidadNull() As Boolean
            Return Me.IsNull(Me.tableInfVentasPorSubRubroProducto.CantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCantidadNull()
            Me(Me.tableInfVentasPorSubRubroProducto.CantidadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SueldosCategoriasRow
        Inherits Global.System.Data.DataRow
        
        Private tableSueldosCategorias As SueldosCategoriasDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSueldosCategorias = CType(Me.Table,SueldosCategoriasDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property idCategoria() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSueldosCategorias.idCategoriaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'idCategoria' de la tabla 'SueldosCategorias' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSueldosCategorias.idCategoriaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreCategoria() As String
            Get
                Try 
                    Return CType(Me(Me.tableSueldosCategorias.NombreCategoriaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreCategoria' de la tabla 'SueldosCategorias' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableSueldosCategorias.NombreCategoriaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsidCategoriaNull() As Boolean
            Return Me.IsNull(Me.tableSueldosCategorias.idCategoriaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetidCategoriaNull()
            Me(Me.tableSueldosCategorias.idCategoriaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreCategoriaNull() As Boolean
            Return Me.IsNull(Me.tableSueldosCategorias.NombreCategoriaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreCategoriaNull()
            Me(Me.tableSueldosCategorias.NombreCategoriaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PosicionIVAVentasRow
        Inherits Global.System.Data.DataRow
        
        Private tablePosicionIVAVentas As PosicionIVAVentasDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePosicionIVAVentas = CType(Me.Table,PosicionIVAVentasDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreSucursal() As String
            Get
                Try 
                    Return CType(Me(Me.tablePosicionIVAVentas.NombreSucursalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreSucursal' de la tabla 'PosicionIVAVentas' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePosicionIVAVentas.NombreSucursalColumn) = value
            End Set
        End Property
        
    End Class
    
End Class

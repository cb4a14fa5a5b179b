Partial Public Class DSReportes
    Inherits Global.System.Data.DataSet
    
    Partial Public Class InfResumenMovimDeProductosRow
        Inherits Global.System.Data.DataRow
        
        Private tableInfResumenMovimDeProductos As InfResumenMovimDeProductosDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKilosNull() As Boolean
            Return Me.IsNull(Me.tableInfResumenMovimDeProductos.KilosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKilosNull()
            Me(Me.tableInfResumenMovimDeProductos.KilosColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsStockNull() As Boolean
            Return Me.IsNull(Me.tableInfResumenMovimDeProductos.StockColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetStockNull()
            Me(Me.tableInfResumenMovimDeProductos.StockColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ConsultarMovimientosCajaRow
        Inherits Global.System.Data.DataRow
        
        Private tableConsultarMovimientosCaja As ConsultarMovimientosCajaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableConsultarMovimientosCaja = CType(Me.Table,ConsultarMovimientosCajaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdSucursal() As Integer
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.IdSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.IdSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumeroPlanilla() As Integer
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.NumeroPlanillaColumn),Integer)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.NumeroPlanillaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumeroMovimiento() As Integer
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.NumeroMovimientoColumn),Integer)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.NumeroMovimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FechaPlanilla() As Date
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.FechaPlanillaColumn),Date)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.FechaPlanillaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FechaMovimiento() As Date
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.FechaMovimientoColumn),Date)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.FechaMovimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdCuentaCaja() As Integer
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.IdCuentaCajaColumn),Integer)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.IdCuentaCajaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdTipoMovimiento() As String
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.IdTipoMovimientoColumn),String)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.IdTipoMovimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ImportePesos() As Decimal
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.ImportePesosColumn),Decimal)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.ImportePesosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ImporteCheques() As Decimal
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.ImporteChequesColumn),Decimal)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.ImporteChequesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ImporteTarjetas() As Decimal
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.ImporteTarjetasColumn),Decimal)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.ImporteTarjetasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ImporteTickets() As Decimal
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.ImporteTicketsColumn),Decimal)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.ImporteTicketsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ImporteDolares() As Decimal
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.ImporteDolaresColumn),Decimal)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.ImporteDolaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ImporteEuros() As Decimal
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.ImporteEurosColumn),Decimal)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.ImporteEurosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Observacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableConsultarMovimientosCaja.ObservacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Observacion' in table 'ConsultarMovimientosCaja' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.ObservacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EsModificable() As Boolean
            Get
                Return CType(Me(Me.tableConsultarMovimientosCaja.EsModificableColumn),Boolean)
            End Get
            Set
                Me(Me.tableConsultarMovimientosCaja.EsModificableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsObservacionNull() As Boolean
            Return Me.IsNull(Me.tableConsultarMovimientosCaja.ObservacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetObservacionNull()
            Me(Me.tableConsultarMovimientosCaja.ObservacionColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class InfKilosCompMensualPorClienteRow
        Inherits Global.System.Data.DataRow
        
        Private tableInfKilosCompMensualPorCliente As InfKilosCompMensualPorClienteDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInfKilosCompMensualPorCliente = CType(Me.Table,InfKilosCompMensualPorClienteDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipoDocCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.TipoDocClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TipoDocCliente' in table 'InfKilosCompMensualPorCliente' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.TipoDocClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NroDocCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.NroDocClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NroDocCliente' in table 'InfKilosCompMensualPorCliente' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.NroDocClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NombreCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.NombreClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreCliente' in table 'InfKilosCompMensualPorCliente' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.NombreClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IdLocalidad() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.IdLocalidadColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IdLocalidad' in table 'InfKilosCompMensualPorCliente' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.IdLocalidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NombreLocalidad() As String
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.NombreLocalidadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreLocalidad' in table 'InfKilosCompMensualPorCliente' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.NombreLocalidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mes1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mes1' in table 'InfKilosCompMensualPorCliente' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mes2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mes2' in table 'InfKilosCompMensualPorCliente' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mes3() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes3Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mes3' in table 'InfKilosCompMensualPorCliente' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mes4() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes4Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mes4' in table 'InfKilosCompMensualPorCliente' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mes5() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes5Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mes5' in table 'InfKilosCompMensualPorCliente' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mes6() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes6Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mes6' in table 'InfKilosCompMensualPorCliente' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mes7() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes7Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mes7' in table 'InfKilosCompMensualPorCliente' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mes8() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes8Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mes8' in table 'InfKilosCompMensualPorCliente' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mes9() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes9Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mes9' in table 'InfKilosCompMensualPorCliente' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mes10() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes10Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mes10' in table 'InfKilosCompMensualPorCliente' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mes11() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes11Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mes11' in table 'InfKilosCompMensualPorCliente' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mes12() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.Mes12Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Mes12' in table 'InfKilosCompMensualPorCliente' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.Mes12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total' in table 'InfKilosCompMensualPorCliente' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Promedio() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableInfKilosCompMensualPorCliente.PromedioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Promedio' in table 'InfKilosCompMensualPorCliente' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableInfKilosCompMensualPorCliente.PromedioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTipoDocClienteNull() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.TipoDocClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTipoDocClienteNull()
            Me(Me.tableInfKilosCompMensualPorCliente.TipoDocClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNroDocClienteNull() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.NroDocClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNroDocClienteNull()
            Me(Me.tableInfKilosCompMensualPorCliente.NroDocClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNombreClienteNull() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.NombreClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNombreClienteNull()
            Me(Me.tableInfKilosCompMensualPorCliente.NombreClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIdLocalidadNull() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.IdLocalidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIdLocalidadNull()
            Me(Me.tableInfKilosCompMensualPorCliente.IdLocalidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNombreLocalidadNull() As Boolean
            Return Me.IsNull(Me.tableInfKilosCompMensualPorCliente.NombreLocalidadColumn)
        End Function
        
    End Class
    
End Class

''' <summary>
''' The row events of DSReportes's tables: their handler delegates and, where the generated pieces lack
''' them, their argument classes.
''' </summary>
Partial Public Class DSReportes

    ''' <summary>
    ''' Every delegate here has the same two parameters, the sender and an argument typed for one
    ''' table. Because the argument types differ, a handler written for one table cannot be attached
    ''' where another table's delegate is expected.
    ''' </summary>
    Public Delegate Sub BancosRowChangeEventHandler(ByVal sender As Object, ByVal e As BancosRowChangeEvent)

    ''' <summary>
    ''' The names pair up as table + RowChangeEventHandler and table + RowChangeEvent. Renaming a
    ''' table's argument class means changing the parameter type of its delegate too.
    ''' </summary>
    Public Delegate Sub CCClientesRowChangeEventHandler(ByVal sender As Object, ByVal e As CCClientesRowChangeEvent)

    Public Delegate Sub CCProvRowChangeEventHandler(ByVal sender As Object, ByVal e As CCProvRowChangeEvent)

    Public Delegate Sub CajasRowChangeEventHandler(ByVal sender As Object, ByVal e As CajasRowChangeEvent)

    Public Delegate Sub ComprasRowChangeEventHandler(ByVal sender As Object, ByVal e As ComprasRowChangeEvent)

    Public Delegate Sub ConsultarMovimientosCajaRowChangeEventHandler(ByVal sender As Object, ByVal e As ConsultarMovimientosCajaRowChangeEvent)

    Public Delegate Sub InfCobranzasRealizadasCCRowChangeEventHandler(ByVal sender As Object, ByVal e As InfCobranzasRealizadasCCRowChangeEvent)

    Public Delegate Sub InfCobranzasRealizadasVRowChangeEventHandler(ByVal sender As Object, ByVal e As InfCobranzasRealizadasVRowChangeEvent)

    Public Delegate Sub InfKilosCompMarcasPorClienteRowChangeEventHandler(ByVal sender As Object, ByVal e As InfKilosCompMarcasPorClienteRowChangeEvent)

    Public Delegate Sub InfKilosCompMensualPorClienteRowChangeEventHandler(ByVal sender As Object, ByVal e As InfKilosCompMensualPorClienteRowChangeEvent)

    Public Delegate Sub InfResumenMovimDeProductosRowChangeEventHandler(ByVal sender As Object, ByVal e As InfResumenMovimDeProductosRowChangeEvent)

    Public Delegate Sub InfVentasPorProductoClienteRowChangeEventHandler(ByVal sender As Object, ByVal e As InfVentasPorProductoClienteRowChangeEvent)

    Public Delegate Sub InfVentasPorSubRubroProductoRowChangeEventHandler(ByVal sender As Object, ByVal e As InfVentasPorSubRubroProductoRowChangeEvent)

    Public Delegate Sub LibrosBancosRowChangeEventHandler(ByVal sender As Object, ByVal e As LibrosBancosRowChangeEvent)

    ''' <summary>
    ''' The IVA compras and IVA ventas tables have separate delegates. A handler that should react
    ''' to both needs one method per delegate, or a method whose parameter type both argument
    ''' classes can convert to.
    ''' </summary>
    Public Delegate Sub PosicionIVAComprasRowChangeEventHandler(ByVal sender As Object, ByVal e As PosicionIVAComprasRowChangeEvent)

    Public Delegate Sub PosicionIVAVentasRowChangeEventHandler(ByVal sender As Object, ByVal e As PosicionIVAVentasRowChangeEvent)

    Public Delegate Sub ResumenPorCategoriaFiscalRowChangeEventHandler(ByVal sender As Object, ByVal e As ResumenPorCategoriaFiscalRowChangeEvent)

    Public Delegate Sub ResumenPorComprobantesRowChangeEventHandler(ByVal sender As Object, ByVal e As ResumenPorComprobantesRowChangeEvent)

    Public Delegate Sub ResumenPorRubroRowChangeEventHandler(ByVal sender As Object, ByVal e As ResumenPorRubroRowChangeEvent)

    Public Delegate Sub StockRowChangeEventHandler(ByVal sender As Object, ByVal e As StockRowChangeEvent)

    Public Delegate Sub SueldosCategoriasRowChangeEventHandler(ByVal sender As Object, ByVal e As SueldosCategoriasRowChangeEvent)

    ''' <summary>
    ''' Its parameter type is VentasRowChangeEvent, declared further down in this class.
    ''' </summary>
    Public Delegate Sub VentasRowChangeEventHandler(ByVal sender As Object, ByVal e As VentasRowChangeEvent)

    Public Delegate Sub ZonasGeograficasRowChangeEventHandler(ByVal sender As Object, ByVal e As ZonasGeograficasRowChangeEvent)

    ''' <summary>
    ''' The class adds nothing but a constructor. It lets CCClientesRowChangeEventHandler name a
    ''' concrete argument type bound to the CCClientes row type.
    ''' </summary>
    Public Class CCClientesRowChangeEvent
        Inherits TypedRowChangeEvent(Of CCClientesRow)
        ''' <summary>
        ''' The row and the DataRowAction go to the base unchanged. The action tells what happened
        ''' to the row, e.g. Add for a new row, Change for an edited one, Delete for a removed one.
        ''' </summary>
        Public Sub New(ByVal row As CCClientesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class CCProvRowChangeEvent
        Inherits TypedRowChangeEvent(Of CCProvRow)
        Public Sub New(ByVal row As CCProvRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class ComprasRowChangeEvent
        Inherits TypedRowChangeEvent(Of ComprasRow)
        Public Sub New(ByVal row As ComprasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' The type argument fixes the row type, so only a ConsultarMovimientosCajaRow can be passed to
    ''' this constructor. A row of another table fails to compile.
    ''' </summary>
    Public Class ConsultarMovimientosCajaRowChangeEvent
        Inherits TypedRowChangeEvent(Of ConsultarMovimientosCajaRow)
        Public Sub New(ByVal row As ConsultarMovimientosCajaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class InfCobranzasRealizadasCCRowChangeEvent
        Inherits TypedRowChangeEvent(Of InfCobranzasRealizadasCCRow)
        Public Sub New(ByVal row As InfCobranzasRealizadasCCRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class InfCobranzasRealizadasVRowChangeEvent
        Inherits TypedRowChangeEvent(Of InfCobranzasRealizadasVRow)
        Public Sub New(ByVal row As InfCobranzasRealizadasVRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class InfKilosCompMarcasPorClienteRowChangeEvent
        Inherits TypedRowChangeEvent(Of InfKilosCompMarcasPorClienteRow)
        Public Sub New(ByVal row As InfKilosCompMarcasPorClienteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class InfKilosCompMensualPorClienteRowChangeEvent
        Inherits TypedRowChangeEvent(Of InfKilosCompMensualPorClienteRow)
        Public Sub New(ByVal row As InfKilosCompMensualPorClienteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' Like the other argument classes, it has no fields or overrides of its own. Anything a
    ''' handler reads comes from the TypedRowChangeEvent base.
    ''' </summary>
    Public Class InfResumenMovimDeProductosRowChangeEvent
        Inherits TypedRowChangeEvent(Of InfResumenMovimDeProductosRow)
        Public Sub New(ByVal row As InfResumenMovimDeProductosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class InfVentasPorProductoClienteRowChangeEvent
        Inherits TypedRowChangeEvent(Of InfVentasPorProductoClienteRow)
        Public Sub New(ByVal row As InfVentasPorProductoClienteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class InfVentasPorSubRubroProductoRowChangeEvent
        Inherits TypedRowChangeEvent(Of InfVentasPorSubRubroProductoRow)
        Public Sub New(ByVal row As InfVentasPorSubRubroProductoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class LibrosBancosRowChangeEvent
        Inherits TypedRowChangeEvent(Of LibrosBancosRow)
        Public Sub New(ByVal row As LibrosBancosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' IVA compras and IVA ventas each have their own argument class, even though both constructors
    ''' do the same thing, because each is bound to a different row type.
    ''' </summary>
    Public Class PosicionIVAComprasRowChangeEvent
        Inherits TypedRowChangeEvent(Of PosicionIVAComprasRow)
        Public Sub New(ByVal row As PosicionIVAComprasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class PosicionIVAVentasRowChangeEvent
        Inherits TypedRowChangeEvent(Of PosicionIVAVentasRow)
        Public Sub New(ByVal row As PosicionIVAVentasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class ResumenPorCategoriaFiscalRowChangeEvent
        Inherits TypedRowChangeEvent(Of ResumenPorCategoriaFiscalRow)
        Public Sub New(ByVal row As ResumenPorCategoriaFiscalRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class ResumenPorComprobantesRowChangeEvent
        Inherits TypedRowChangeEvent(Of ResumenPorComprobantesRow)
        Public Sub New(ByVal row As ResumenPorComprobantesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Class ResumenPorRubroRowChangeEvent
        Inherits TypedRowChangeEvent(Of ResumenPorRubroRow)
        Public Sub New(ByVal row As ResumenPorRubroRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' The generic base is closed over SueldosCategoriasRow. The action passed in is kept as given,
    ''' with no check of which DataRowAction values fit.
    ''' </summary>
    Public Class SueldosCategoriasRowChangeEvent
        Inherits TypedRowChangeEvent(Of SueldosCategoriasRow)
        Public Sub New(ByVal row As SueldosCategoriasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    ''' <summary>
    ''' It pairs with VentasRowChangeEventHandler. Both names carry the table name Ventas, and must
    ''' stay in step if that table is renamed.
    ''' </summary>
    Public Class VentasRowChangeEvent
        Inherits TypedRowChangeEvent(Of VentasRow)
        ''' <summary>
        ''' It only forwards to the base constructor. A new table's argument class can follow the
        ''' same pattern, a constructor with the row and action, and one delegate above.
        ''' </summary>
        Public Sub New(ByVal row As VentasRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

End Class

Imports Brivitia.Datos
Imports Brivitia.SqlServer.SqlParametrizado

''' <summary>
''' The lines of each member charge of a settlement: one per category or activity, with the people
''' it counts and its price (table LiquidacionesDetallesClientes).
''' </summary>
Public Class LiquidacionesDetallesClientes
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Item orders the lines within a charge, and LiquidacionesDetallesClientes_GA sorts by charge
    ''' and then Item. IdActividad 0 marks the membership-fee line, which is the split
    ''' GetCargosUltimaLiquidacion uses for Cuota and Adicionales. Importe is stored as passed; it
    ''' is not computed here from cantidad and precio.
    ''' </summary>
    Public Sub LiquidacionesDetallesClientes_I(ByVal periodo As Integer, ByVal idSucursal As Integer, ByVal item As Integer, ByVal idLiquidacionCargo As Integer,
                                               ByVal idCliente As Long, ByVal idCategoria As Integer, ByVal idActividad As Integer, ByVal idFacturarA As Long,
                                               ByVal titular As String, ByVal idCategoriaSocio As Integer, ByVal categoriaActividad As String, ByVal actividad As String,
                                               ByVal importe As Decimal, ByVal cantidad As Decimal, ByVal cantidadPersonas As Decimal, ByVal precio As Decimal, ByVal observacion As String)
        ' The parameter names do not match the column names: @nombreCategoria fills
        ' CategoriaActividad and @nombreActividad fills Actividad.
        EjecutarConParametros(_da, "INSERT INTO LiquidacionesDetallesClientes (PeriodoLiquidacion, IdSucursal, Item, IdLiquidacionCargo, IdCliente, IdCategoria, IdActividad," &
                                   " IdFacturarA, Titular, IdCategoriaSocio, CategoriaActividad, Actividad, Importe, Cantidad, CantidadPersonas, Precio, Observacion)" &
                                   " VALUES (@periodo, @sucursal, @item, @cargo, @cliente, @categoria, @actividad, @facturarA, @titular, @categoriaSocio, @nombreCategoria," &
                                   " @nombreActividad, @importe, @cantidad, @personas, @precio, @observacion)",
                              "@periodo", periodo, "@sucursal", idSucursal, "@item", item, "@cargo", idLiquidacionCargo, "@cliente", idCliente, "@categoria", idCategoria,
                              "@actividad", idActividad, "@facturarA", idFacturarA, "@titular", titular, "@categoriaSocio", idCategoriaSocio, "@nombreCategoria", categoriaActividad,
                              "@nombreActividad", actividad, "@importe", importe, "@cantidad", cantidad, "@personas", cantidadPersonas, "@precio", precio, "@observacion", observacion)
    End Sub

    Public Sub LiquidacionesDetallesClientes_D(ByVal periodo As Integer, ByVal idSucursal As Integer)
        ' Deletes every line of the period and branch, whatever its charge, so it pairs with
        ' LiquidacionesCargos_D for the same keys.
        EjecutarConParametros(_da, "DELETE FROM LiquidacionesDetallesClientes WHERE PeriodoLiquidacion = @periodo AND IdSucursal = @sucursal", "@periodo", periodo, "@sucursal", idSucursal)
    End Sub

    Public Function LiquidacionesDetallesClientes_GA(ByVal periodo As Integer, ByVal idSucursal As Integer) As DataTable
        ' Returns the same rows as the full overload, but without the product join, so
        ' IdCategoriaActividad and IdProducto are absent.
        Return LiquidacionesDetallesClientes_GA(periodo, False, idSucursal)
    End Function

    ''' <summary>
    ''' The lines of the period. With conProductos each line also carries IdProducto, the product its
    ''' activity category is invoiced with, and IdCategoriaActividad, the category it was charged for.
    ''' </summary>
    Public Function LiquidacionesDetallesClientes_GA(ByVal periodo As Integer, ByVal conProductos As Boolean, ByVal idSucursal As Integer) As DataTable
        ' The two If pieces must switch on together, because the extra columns use the CA alias
        ' that exists only when its join is added. Both joins are LEFT joins, so a line with no
        ' matching member or category still appears, with NULL in those columns. The category
        ' match needs both IdCategoria and IdActividad to agree, and IdCategoriaActividad is
        ' simply D.IdCategoria under another name.
        Dim sql As String = "SELECT D.*, C.CodigoCliente AS CodigoSocio, C.NombreCliente AS NombreSocio" &
                            If(conProductos, ", D.IdCategoria AS IdCategoriaActividad, CA.IdProducto", "") &
                            " FROM LiquidacionesDetallesClientes D LEFT JOIN Clientes C ON C.IdCliente = D.IdCliente" &
                            If(conProductos, " LEFT JOIN CategoriasActividades CA ON CA.IdCategoriaActividad = D.IdCategoria AND CA.IdActividad = D.IdActividad", "") &
                            " WHERE D.PeriodoLiquidacion = @periodo AND D.IdSucursal = @sucursal ORDER BY D.IdLiquidacionCargo, D.Item"
        ' Only period and branch are bound as parameters. The conProductos choice is built into
        ' the SQL text, never from caller data.
        Return ConsultarConParametros(_da, sql, "@periodo", periodo, "@sucursal", idSucursal)
    End Function

End Class

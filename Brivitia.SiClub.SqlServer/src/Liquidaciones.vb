Imports Brivitia.Datos
Imports Brivitia.SqlServer.SqlParametrizado

''' <summary>
''' Settlement periods of monthly charges per branch (table Liquidaciones): totals of the run and,
''' once invoiced, the billing date and VAT totals.
''' </summary>
Public Class Liquidaciones
    Inherits Brivitia.SqlServer.Comunes

    ''' <summary>
    ''' Hands da to the base class; every method below passes the inherited _da to its query, so all
    ''' of them run on that same data access.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Writes the run's totals as a new row. The billing date and VAT columns are left out here and
    ''' are filled later by Liquidaciones_U_DatosFacturacion. The insert does not look for an
    ''' existing row of the same period and branch, so to replace a period, delete it first with
    ''' Liquidaciones_D.
    ''' </summary>
    Public Sub Liquidaciones_I(ByVal periodo As Integer, ByVal idSucursal As Integer, ByVal fecha As Date, ByVal totalExpensas As Decimal, ByVal totalAlquiler As Decimal,
                               ByVal totalServicios As Decimal, ByVal totalTasaMunicipal As Decimal, ByVal totalGastosAdmin As Decimal, ByVal totalAlquilerAnterior As Decimal,
                               ByVal totalGastosOperativos As Decimal, ByVal totalLiquidacion As Decimal)
        ' After the SQL text, the arguments are name/value pairs. Each name must match an @ token
        ' in the text, and each name is followed directly by its value.
        EjecutarConParametros(_da, "INSERT INTO Liquidaciones (PeriodoLiquidacion, IdSucursal, FechaLiquidacion, TotalExpensas, TotalAlquiler, TotalServicios, TotalTasaMunicipal," &
                                   " TotalGastosAdmin, TotalAlquilerAnterior, TotalGastosOperativos, TotalLiquidacion)" &
                                   " VALUES (@periodo, @sucursal, @fecha, @expensas, @alquiler, @servicios, @tasa, @admin, @alquilerAnterior, @operativos, @total)",
                              "@periodo", periodo, "@sucursal", idSucursal, "@fecha", fecha, "@expensas", totalExpensas, "@alquiler", totalAlquiler, "@servicios", totalServicios,
                              "@tasa", totalTasaMunicipal, "@admin", totalGastosAdmin, "@alquilerAnterior", totalAlquilerAnterior, "@operativos", totalGastosOperativos, "@total", totalLiquidacion)
    End Sub

    ''' <summary>
    ''' Removes only the header row. The charges and their lines live in LiquidacionesCargos and
    ''' LiquidacionesDetallesClientes, and each of those has its own delete keyed by the same period
    ''' and branch.
    ''' </summary>
    Public Sub Liquidaciones_D(ByVal periodo As Integer, ByVal idSucursal As Integer)
        EjecutarConParametros(_da, "DELETE FROM Liquidaciones WHERE PeriodoLiquidacion = @periodo AND IdSucursal = @sucursal", "@periodo", periodo, "@sucursal", idSucursal)
    End Sub

    Public Function Liquidaciones_G1(ByVal periodo As Integer, ByVal idSucursal As Integer) As DataTable
        ' Returns every column of the header of one period and branch. The table is empty when
        ' that period has not been settled in the branch.
        Return ConsultarConParametros(_da, "SELECT * FROM Liquidaciones WHERE PeriodoLiquidacion = @periodo AND IdSucursal = @sucursal", "@periodo", periodo, "@sucursal", idSucursal)
    End Function

    ''' <summary>
    ''' Stamps the billing date and VAT totals of the period; a date of Nothing clears them. The kind
    ''' of settlement is the same for every SiClub period.
    ''' </summary>
    Public Sub Liquidaciones_U_DatosFacturacion(ByVal periodo As Integer, ByVal idSucursal As Integer, ByVal fecha As Date,
                                                ByVal totalGastosNoGravado As Decimal, ByVal totalGastosIVA105 As Decimal, ByVal totalGastosNeto105 As Decimal,
                                                ByVal totalGastosIVA210 As Decimal, ByVal totalGastosNeto210 As Decimal, ByVal totalGastosIVA270 As Decimal,
                                                ByVal totalGastosNeto270 As Decimal, ByVal tipo As Nullable(Of Brivitia.Entidades.Liquidacion.TipoLiquidacion))
        ' A Date cannot hold null, so the test fecha = Nothing matches the default Date value.
        ' That value is bound as Nothing instead of as a date. The VAT and net totals are written
        ' exactly as passed, even when the date is being cleared.
        EjecutarConParametros(_da, "UPDATE Liquidaciones SET FechaFacturado = @fecha, TotalGastosNoGravado = @noGravado, TotalGastosIVA105 = @iva105, TotalGastosNeto105 = @neto105," &
                                   " TotalGastosIVA210 = @iva210, TotalGastosNeto210 = @neto210, TotalGastosIVA270 = @iva270, TotalGastosNeto270 = @neto270" &
                                   " WHERE PeriodoLiquidacion = @periodo AND IdSucursal = @sucursal",
                              "@fecha", If(fecha = Nothing, Nothing, CObj(fecha)), "@noGravado", totalGastosNoGravado, "@iva105", totalGastosIVA105, "@neto105", totalGastosNeto105,
                              "@iva210", totalGastosIVA210, "@neto210", totalGastosNeto210, "@iva270", totalGastosIVA270, "@neto270", totalGastosNeto270,
                              "@periodo", periodo, "@sucursal", idSucursal)
    End Sub

    ''' <summary>The last period settled in the branch, 0 when there is none.</summary>
    Public Function GetUltimaLiquidacion(ByVal idSucursal As Integer) As Integer
        ' MAX over no matching rows still returns one row holding NULL, so Rows(0) always exists
        ' and only its value needs checking.
        Dim dt As DataTable = ConsultarConParametros(_da, "SELECT MAX(PeriodoLiquidacion) AS Maximo FROM Liquidaciones WHERE IdSucursal = @sucursal", "@sucursal", idSucursal)
        ' If the branch has rows for periods 5 and 7, this returns 7. If it has none, MAX yields
        ' NULL, which arrives as DBNull and becomes 0.
        Return If(IsDBNull(dt.Rows(0)("Maximo")), 0, CInt(dt.Rows(0)("Maximo")))
    End Function

    ''' <summary>The last period settled in any branch, 0 when there is none.</summary>
    Public Function GetUltimoPeriodoLiquidacion() As Integer
        ' Unlike GetUltimaLiquidacion, there is no branch filter here. The maximum that
        ' GetCodigoMaximo reads is narrowed to Integer with CInt.
        Return CInt(GetCodigoMaximo("PeriodoLiquidacion", "Liquidaciones"))
    End Function

    ''' <summary>The charges of the period with what invoicing needs (amounts and the invoice already issued, if any).</summary>
    Public Function GetLiquidacionParaFacturar(ByVal periodo As Integer, ByVal idSucursal As Integer) As DataTable
        ' The inner join leaves out any charge whose IdCliente has no row in Clientes. LC.*
        ' includes the invoice columns that LiquidacionesCargos.ActualizarComprobante writes, so
        ' invoicing can see which charges already carry an invoice. Rows are sorted by member
        ' name.
        Return ConsultarConParametros(_da, "SELECT LC.*, C.CodigoCliente, C.NombreCliente FROM LiquidacionesCargos LC INNER JOIN Clientes C ON C.IdCliente = LC.IdCliente" &
                                           " WHERE LC.PeriodoLiquidacion = @periodo AND LC.IdSucursal = @sucursal ORDER BY C.NombreCliente",
                                      "@periodo", periodo, "@sucursal", idSucursal)
    End Function

    ''' <summary>The charges of a stored period, one row per member charge, with its amount as importe.</summary>
    Public Function GetCargosUltimaLiquidacion(ByVal idSucursal As Integer, ByVal periodo As Integer) As DataTable
        ' The parameters come in the order branch, then period, the reverse of the other methods.
        ' Cuota sums the detail lines with IdActividad = 0 and Adicionales sums those with any
        ' other IdActividad, each matched on period, branch and charge; ISNULL gives 0 when there
        ' are no such lines. For example, lines of 1000 (activity 0), 300 and 200 give Cuota 1000
        ' and Adicionales 500. The importe column is the stored ImporteTotal, not Cuota plus
        ' Adicionales, so the two can differ.
        Return ConsultarConParametros(_da, "SELECT LC.IdLiquidacionCargo, LC.IdCliente, C.CodigoCliente AS CodigoSocio, C.NombreCliente AS NombreSocio, LC.Categoria AS Descripcion," &
                                           " ISNULL((SELECT SUM(D.Importe) FROM LiquidacionesDetallesClientes D WHERE D.PeriodoLiquidacion = LC.PeriodoLiquidacion AND D.IdSucursal = LC.IdSucursal" &
                                           " AND D.IdLiquidacionCargo = LC.IdLiquidacionCargo AND D.IdActividad = 0), 0) AS Cuota," &
                                           " ISNULL((SELECT SUM(D.Importe) FROM LiquidacionesDetallesClientes D WHERE D.PeriodoLiquidacion = LC.PeriodoLiquidacion AND D.IdSucursal = LC.IdSucursal" &
                                           " AND D.IdLiquidacionCargo = LC.IdLiquidacionCargo AND D.IdActividad <> 0), 0) AS Adicionales," &
                                           " LC.ImporteTotal AS importe, LC.IdTipoComprobante, LC.Letra, LC.CentroEmisor, LC.NumeroComprobante" &
                                           " FROM LiquidacionesCargos LC INNER JOIN Clientes C ON C.IdCliente = LC.IdCliente" &
                                           " WHERE LC.PeriodoLiquidacion = @periodo AND LC.IdSucursal = @sucursal ORDER BY C.NombreCliente",
                                      "@periodo", periodo, "@sucursal", idSucursal)
    End Function

End Class

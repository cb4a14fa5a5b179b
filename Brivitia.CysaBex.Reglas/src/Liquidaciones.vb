Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Rules of the settlement periods of the complex (table Liquidaciones): the period's charges
''' (Cargos) with their current-account vouchers, the invoices of those charges, and the investors'
''' earnings per share. Periods are yyyyMM integers.
''' </summary>
Public Class Liquidaciones
    Inherits Brivitia.Reglas.Base

    ''' <summary>What GetPagoInversionistaPorAccion answers: the per-share table and whether it was already stored.</summary>
    Public Class GetPagoInversionistaPorAccionResult
        Public Property Datos As DataTable
        Public Property Existe As Boolean
    End Class

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "Liquidaciones"
        da = accesoDatos
    End Sub

#Region "Lectura"

    ''' <summary>The latest period settled of the kind (rent or expenses), or of any kind; 0 when none is.</summary>
    Public Function GetUltimoPeriodoLiquidacion(Optional ByVal tipo As Liquidacion.TipoLiquidacion? = Nothing) As Integer
        Return EjecutaConConexion(Function() New SqlServer.Liquidaciones(da).GetUltimoPeriodoLiquidacion(tipo))
    End Function

    ''' <summary>The settlement of the period; an empty one (all zero, no dates) when the period was never settled.</summary>
    Public Function GetUno(ByVal periodo As Integer) As Liquidacion
        Return EjecutaConConexion(Function() _GetUno(periodo))
    End Function

    Friend Function _GetUno(ByVal periodo As Integer) As Liquidacion
        Dim liq As New Liquidacion
        Dim dt As DataTable = New SqlServer.Liquidaciones(da).Liquidaciones_G1(periodo)
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            With liq
                .PeriodoLiquidacion = CInt(dr("PeriodoLiquidacion"))
                .FechaLiquidacion = Fecha(dr("FechaLiquidacion"))
                .TotalExpensas = Importe(dr("TotalExpensas"))
                .TotalExpensaAdicionalEslora = Importe(dr("TotalExpensaAdicionalEslora"))
                .TotalExpensaAdicionalAlturaTotal = Importe(dr("TotalExpensaAdicionalAlturaTotal"))
                .TotalAlquiler = Importe(dr("TotalAlquiler"))
                .TotalServicios = Importe(dr("TotalServicios"))
                .TotalGastosAdmin = Importe(dr("TotalGastosAdmin"))
                .TotalGastosIntermAlq = Importe(dr("TotalGastosIntermAlq"))
                .TotalLiquidacion = Importe(dr("TotalLiquidacion"))
                .FechaFacturado = Fecha(dr("FechaFacturado"))
                .FechaFacturadoExpensas = Fecha(dr("FechaFacturadoExpensas"))
                .TotalAlquilerAnterior = Importe(dr("TotalAlquilerAnterior"))
                .TotalAlquilerAnteriorCalculos = Importe(dr("TotalAlquilerAnteriorCalculos"))
                .TotalGastosOperativos = Importe(dr("TotalGastosOperativos"))
                .CantAcciones = Importe(dr("CantAcciones"))
                .CantAccionesExpensas = Importe(dr("CantAccionesExpensas"))
                .CantAccionesAlquileres = Importe(dr("CantAccionesAlquileres"))
                .CantAccionesInversionistas = Importe(dr("CantAccionesInversionistas"))
                .FechaPagoGanancias = Fecha(dr("FechaPagoGanancias"))
                .ImporteGananciasAdicPorAccion = Importe(dr("ImporteGananciasAdicPorAccion"))
                .ImporteAdicionalPorAccionOtros = Importe(dr("ImporteAdicionalPorAccionOtros"))
                .TotalGastosNoGravado = Importe(dr("TotalGastosNoGravado"))
                .TotalGastosIVA105 = Importe(dr("TotalGastosIVA105"))
                .TotalGastosNeto105 = Importe(dr("TotalGastosNeto105"))
                .TotalGastosIVA210 = Importe(dr("TotalGastosIVA210"))
                .TotalGastosNeto210 = Importe(dr("TotalGastosNeto210"))
                .TotalGastosIVA270 = Importe(dr("TotalGastosIVA270"))
                .TotalGastosNeto270 = Importe(dr("TotalGastosNeto270"))
                .ProcesoAlquileres = Not IsDBNull(dr("ProcesoAlquileres")) AndAlso CBool(dr("ProcesoAlquileres"))
                .ProcesoExpensas = Not IsDBNull(dr("ProcesoExpensas")) AndAlso CBool(dr("ProcesoExpensas"))
            End With
        End If
        Return liq
    End Function

    ''' <summary>One row when the period (of the kind, when given) was settled already.</summary>
    Public Function GetFechaLiqExiste(ByVal periodo As Integer, ByVal tipo As Liquidacion.TipoLiquidacion?) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Liquidaciones(da).GetFechaLiqExiste(periodo, tipo))
    End Function

    ''' <summary>The stored charges of a settled period (of the kind, when given).</summary>
    Public Function GetLiquidacion(ByVal periodo As Integer, ByVal tipo As Liquidacion.TipoLiquidacion?) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Liquidaciones(da).GetLiquidacion(periodo, tipo))
    End Function

    ''' <summary>
    ''' The charges that the period would settle, one row per rack of its holder with charges when the
    ''' charges are calculated by rack (CAMA, the rack's own rent replacing its category's inside its
    ''' period), else one row per boat of its paying holder and one per
    ''' investor: rent only or expenses only when they are settled apart (the expenses from the
    ''' period's snapshot when tomaFoto, taken then when the period has none yet), both otherwise. The boat's own rent
    ''' replaces the category's inside its period, and the rent and expenses discounts of the boat
    ''' apply inside theirs (the category's rent discount always). The operating expenses are kept
    ''' with the settlement when it is saved (GrabarLiquidacionYCargos).
    ''' </summary>
    Public Function GetNuevaLiquidacion(ByVal periodo As Integer, ByVal tipo As Liquidacion.TipoLiquidacion?, ByVal totalGastosOperativos As Decimal,
                                        ByVal tomaFoto As Boolean) As DataTable
        Return EjecutaConConexion(
            Function()
                Dim sql As New SqlServer.Liquidaciones(da)
                Dim hasta As Date = PrimerDia(periodo).AddMonths(1).AddSeconds(-1)
                Dim dt As DataTable
                If Publicos.CargosCalcularPor() = Parametro.CargosCalcularPor.CAMA.ToString() Then
                    dt = sql.GetNuevaLiquidacionPorCama(hasta)
                ElseIf tipo.HasValue AndAlso tipo.Value = Liquidacion.TipoLiquidacion.Expensas Then
                    If tomaFoto Then EjecutaConTransaccion(Sub() TomarFoto(periodo))
                    dt = sql.GetLiquidacionExpensas(hasta, periodo, tomaFoto)
                ElseIf tipo.HasValue AndAlso tipo.Value = Liquidacion.TipoLiquidacion.Alquiler Then
                    dt = sql.GetLiquidacionAlquiler(hasta, periodo, tipo)
                Else
                    dt = sql.GetNuevaLiquidacion(hasta, periodo, tipo)
                End If
                AplicarDescuentos(dt, periodo)
                If Not (tipo.HasValue AndAlso tipo.Value = Liquidacion.TipoLiquidacion.Alquiler) Then SumarAdicionales(dt)
                Return dt
            End Function)
    End Function

    ''' <summary>
    ''' The add-ons enter the expenses of the charges, at quantity times amount: a boat's or rack's charge takes
    ''' those of its rack (AdicionalesCamas), the first charge of a client those of the client
    ''' (AdicionalesClientes); kept apart in ImporteTotalAdicionales and inside the total.
    ''' </summary>
    Private Sub SumarAdicionales(ByVal dt As DataTable)
        Dim porCama As DataTable = New SqlServer.AdicionalesCamas(da).AdicionalesCamas_GA(True)
        Dim porCliente As DataTable = New SqlServer.AdicionalesClientes(da).AdicionalesClientes_GA(False)
        dt.Columns.Add("ImporteTotalAdicionales", GetType(Decimal))
        Dim clientes As New HashSet(Of Long)
        For Each dr As DataRow In dt.Rows
            Dim adicionales As Decimal = 0D
            If dr("EsInversionista").ToString() <> "S" Then
                adicionales = porCama.Select(If(dt.Columns.Contains("IdCama"), "IdCama = " & CLng(Importe(dr("IdCama"))), "IdEmbarcacion = " & CLng(Importe(dr("IdEmbarcacion"))))).GroupBy(Function(a) a("IdAdicionalLiquidacion")) _
                                     .Sum(Function(g) Importe(g.First()("Importe")))
                If clientes.Add(CLng(Importe(dr("IdCliente")))) Then
                    adicionales += porCliente.Select("IdCliente = " & CLng(Importe(dr("IdCliente")))).Sum(Function(a) Importe(a("Importe")))
                End If
            End If
            dr("ImporteTotalAdicionales") = adicionales
            dr("ImporteTotal") = Importe(dr("ImporteTotal")) + adicionales
        Next
        dt.AcceptChanges()
    End Sub

    ''' <summary>The tables whose rows a settlement's snapshot copies (into Liquidaciones + the name).</summary>
    Private Shared ReadOnly TablasFoto As String() = {"Clientes", "Embarcaciones", "EmbarcacionesClientes", "Acciones", "AccionesClientes", "Categorias",
                                                      "CategoriasAcciones", "CategoriasEmbarcaciones"}

    ''' <summary>The expenses settlement's snapshot ('E') of the period, of each table that does not hold it yet.</summary>
    Private Sub TomarFoto(ByVal periodo As Integer)
        Dim clientes As New Clientes(da)
        For Each tabla As String In TablasFoto
            If Not clientes.LiquidacionesTablas_Existe(tabla, periodo, "'E'") Then clientes.GrabarLiquidacionesTablas(tabla, periodo, "E")
        Next
    End Sub

    Private Shared Sub AplicarDescuentos(ByVal dt As DataTable, ByVal periodo As Integer)
        For Each col As String In {"ImporteExpensas", "ImporteAlquiler", "ImporteTotal"}
            dt.Columns(col).ReadOnly = False
        Next
        For Each dr As DataRow In dt.Rows
            If dr("EsInversionista").ToString() = "S" Then Continue For
            Dim cortesia As Boolean = Not IsDBNull(dr("UtilizaCamaDeCortesia")) AndAlso CBool(dr("UtilizaCamaDeCortesia"))
            Dim alquiler As Decimal = Importe(dr("ImporteAlquiler"))
            Dim expensas As Decimal = Importe(dr("ImporteExpensas"))
            If Not cortesia AndAlso Importe(dr("pagaAlquiler")) <> 0 AndAlso Importe(dr("ImporteAlquilerEmbarcacion")) > 0 _
                AndAlso EnPeriodo(periodo, dr("PeriodoDesdeImpAlquiler"), dr("PeriodoHastaImpAlquiler")) Then
                alquiler = Importe(dr("ImporteAlquilerEmbarcacion"))
            End If
            alquiler -= Decimal.Round(alquiler * Importe(dr("PorcDescCategoria")) / 100D, 2)
            If EnPeriodo(periodo, dr("PeriodoDesdeDescAlquiler"), dr("PeriodoHastaDescAlquiler")) Then
                alquiler -= Decimal.Round(alquiler * Importe(dr("PorcDescEmbarcacion")) / 100D, 2)
            End If
            If EnPeriodo(periodo, dr("PeriodoDesdeDescExpensas"), dr("PeriodoHastaDescExpensas")) Then
                expensas -= Decimal.Round(expensas * Importe(dr("PorcDescExpensas")) / 100D, 2)
            End If
            dr("ImporteTotal") = Importe(dr("ImporteTotal")) - Importe(dr("ImporteAlquiler")) - Importe(dr("ImporteExpensas")) + alquiler + expensas
            dr("ImporteAlquiler") = alquiler
            dr("ImporteExpensas") = expensas
        Next
        dt.AcceptChanges()
    End Sub

    Private Shared Function EnPeriodo(ByVal periodo As Integer, ByVal desde As Object, ByVal hasta As Object) As Boolean
        Return Importe(desde) > 0 AndAlso periodo >= Importe(desde) AndAlso (Importe(hasta) = 0 OrElse periodo <= Importe(hasta))
    End Function

    Public Function GetLiquidacionParaFacturar(ByVal periodo As Integer) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Liquidaciones(da).GetLiquidacionParaFacturar(periodo))
    End Function

    Public Function TotalesIVAs(ByVal periodo As Integer) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Liquidaciones(da).TotalesIVAs(periodo))
    End Function

    Public Function TotalesNetos(ByVal periodo As Integer) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Liquidaciones(da).TotalesNetos(periodo))
    End Function

    ''' <summary>The latest period settled, of any kind; 0 when none is.</summary>
    Public Function GetUltimaLiquidacion() As Integer
        Return EjecutaConConexion(Function() New SqlServer.Liquidaciones(da).GetUltimaLiquidacion())
    End Function

    ''' <summary>The period's charges to print, narrowed by whichever client, category or boat category is given (from the snapshot with tomaFoto).</summary>
    Public Function GetLiquidacionImprimir(ByVal periodo As Integer, ByVal codigoCliente As Long, ByVal idCategoriaCliente As Integer, ByVal idCategoriaEmbarcacion As Integer,
                                           ByVal tomaFoto As Boolean, ByVal idAreaComun As String, ByVal incluirIVA As Boolean) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Liquidaciones(da).GetLiquidacionImprimir(periodo, codigoCliente, idCategoriaCliente, idCategoriaEmbarcacion,
                                                                                                   tomaFoto, idAreaComun, incluirIVA))
    End Function

    ''' <summary>
    ''' The period's purchases settled per nave (the SQL's rows per nave and VAT rate) as one row per nave, as the invoicing
    ''' screen's grid reads it: the untaxed amount and each rate's net with its VAT, and each part's share (Porc) of the
    ''' nave's total; a rate other than 0, 10.5, 21 or 27 is left out, as the screen leaves it out of its boxes.
    ''' </summary>
    Public Function TotalesNetosMultiNave(ByVal periodo As Integer) As DataTable
        Dim porTasa As DataTable = EjecutaConConexion(Function() New SqlServer.Liquidaciones(da).TotalesNetosMultiNave(periodo))
        Dim dt As New DataTable()
        dt.Columns.Add("IdNave", porTasa.Columns("IdNave").DataType)
        dt.Columns.Add("NombreNave", GetType(String))
        For Each col As String In {"NoGravado", "PorcNG", "IVA210", "Neto210", "Porc210", "IVA105", "Neto105", "Porc105", "IVA270", "Neto270", "Porc270"}
            dt.Columns.Add(col, GetType(Decimal)).DefaultValue = 0D
        Next
        dt.PrimaryKey = {dt.Columns("IdNave")}
        For Each r As DataRow In porTasa.Rows
            Dim tasa As Decimal = Importe(r("IVA"))
            Dim neto As String = If(tasa = 0D, "NoGravado", "Neto" & (tasa * 10D).ToString("0"))
            If IsDBNull(r("IVA")) OrElse Not dt.Columns.Contains(neto) Then Continue For
            Dim nave As DataRow = If(dt.Rows.Find(r("IdNave")), dt.Rows.Add(r("IdNave"), r("NombreNave")))
            nave(neto) = Importe(nave(neto)) + Importe(r("ImporteNeto"))
            If tasa <> 0D Then nave(neto.Replace("Neto", "IVA")) = Decimal.Round(Importe(nave(neto)) * tasa / 100D, 2)
        Next
        For Each nave As DataRow In dt.Rows
            Dim total As Decimal = Importe(nave("NoGravado")) + Importe(nave("Neto105")) + Importe(nave("Neto210")) + Importe(nave("Neto270"))
            If total = 0D Then Continue For
            nave("PorcNG") = Math.Round(Importe(nave("NoGravado")) / total * 100D, 2)
            For Each tasa As String In {"105", "210", "270"}
                nave("Porc" & tasa) = Math.Round(Importe(nave("Neto" & tasa)) / total * 100D, 2)
            Next
        Next
        dt.AcceptChanges()
        Return dt
    End Function

    Public Function GetLiquidacionParaInversionistas(ByVal periodo As Integer, ByVal tomaFoto As Boolean) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Liquidaciones(da).GetLiquidacionParaInversionistas(periodo, tomaFoto))
    End Function

    Public Function GetLiquidacionParaPropietarios(ByVal periodo As Integer) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Liquidaciones(da).GetLiquidacionParaPropietarios(periodo))
    End Function

    Public Function GetLiquidacionParaPropietariosTotales(ByVal periodo As Integer) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Liquidaciones(da).GetLiquidacionParaPropietariosTotales(periodo))
    End Function

    ''' <summary>
    ''' Whether the period's snapshot of the clients of the kind exists ('A', 'E' or 'U'; of any kind
    ''' when tipo is Nothing).
    ''' </summary>
    Public Function ExisteFoto(ByVal periodo As Integer, Optional ByVal tipo As Liquidacion.TipoLiquidacion? = Nothing) As Boolean
        Return EjecutaConConexion(Function() _ExisteFoto(periodo, tipo))
    End Function

    Private Function _ExisteFoto(ByVal periodo As Integer, ByVal tipo As Liquidacion.TipoLiquidacion?) As Boolean
        Return New SqlServer.LiquidacionesTablas(da).LiquidacionesTablas_Existe("Clientes", periodo, If(tipo.HasValue, "'" & Letra(tipo) & "'", String.Empty))
    End Function

#End Region

#Region "Liquidación"

    ''' <summary>
    ''' Saves the period's settlement from the rows that GetNuevaLiquidacion gave (as the screen left
    ''' them), in one transaction: the header with its totals (added to the other kind's when rent
    ''' and expenses are settled apart), one charge per row, the services settled, and the current
    ''' accounts: a RECUPERO voucher for the expenses, add-ons and administrative costs and an ALQUILER one
    ''' for the rent (dated the 1st of the next month, due the 15th) and a SERVICIO one for the
    ''' services (dated the 1st of the period, due its last day), letter X, each charge pointing at
    ''' its vouchers.
    ''' </summary>
    Public Sub GrabarLiquidacionYCargos(ByVal periodo As Integer, ByVal dtCargos As DataTable, ByVal totalGastosOperativos As Decimal,
                                        ByVal totalAlquilerAnteriorCalculos As Decimal, ByVal pagoAdicionalPorAccion As Decimal,
                                        ByVal pagoAdicionalPorAccionOtros As Decimal, ByVal tipo As Liquidacion.TipoLiquidacion?)
        EjecutaConTransaccion(Sub() _GrabarLiquidacionYCargos(periodo, dtCargos, totalGastosOperativos, totalAlquilerAnteriorCalculos,
                                                              pagoAdicionalPorAccion, pagoAdicionalPorAccionOtros, tipo))
    End Sub

    Private Sub _GrabarLiquidacionYCargos(ByVal periodo As Integer, ByVal dtCargos As DataTable, ByVal totalGastosOperativos As Decimal,
                                          ByVal totalAlquilerAnteriorCalculos As Decimal, ByVal pagoAdicionalPorAccion As Decimal,
                                          ByVal pagoAdicionalPorAccionOtros As Decimal, ByVal tipo As Liquidacion.TipoLiquidacion?)
        Dim sqlLiq As New SqlServer.Liquidaciones(da)
        Dim filas As List(Of DataRow) = dtCargos.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).ToList()
        Dim totales As New Liquidacion
        For Each r As DataRow In filas
            totales.TotalExpensas += Importe(r("ImporteExpensas"))
            totales.TotalExpensaAdicionalEslora += Importe(r("ImporteExpensaAdicionalEslora"))
            totales.TotalExpensaAdicionalAlturaTotal += Importe(r("ImporteExpensaAdicionalAlturaTotal"))
            totales.TotalAlquiler += Importe(r("ImporteAlquiler"))
            totales.TotalServicios += Importe(r("ImporteServicios"))
            totales.TotalGastosAdmin += Importe(r("ImporteGastosAdmin"))
            totales.TotalGastosIntermAlq += Importe(r("ImporteGastosIntermAlq"))
            totales.TotalLiquidacion += Importe(r("ImporteTotal"))
            Dim acciones As Decimal = Importe(r("CantAcciones"))
            totales.CantAcciones += acciones
            If r("EsInversionista").ToString() = "S" Then
                totales.CantAccionesInversionistas += acciones
            ElseIf Importe(r("ImporteAlquiler")) > 0 Then
                totales.CantAccionesAlquileres += acciones
            Else
                totales.CantAccionesExpensas += acciones
            End If
        Next
        Dim procesoAlquileres As Boolean = Not tipo.HasValue OrElse tipo.Value = Liquidacion.TipoLiquidacion.Alquiler
        Dim procesoExpensas As Boolean = Not tipo.HasValue OrElse tipo.Value = Liquidacion.TipoLiquidacion.Expensas

        If sqlLiq.GetFechaLiqExiste(periodo, Nothing).Rows.Count = 0 Then
            Dim anterior As Liquidacion = _GetUno(CInt(PrimerDia(periodo).AddMonths(-1).ToString("yyyyMM")))
            sqlLiq.Liquidaciones_I(periodo, Now, totales.TotalExpensas, totales.TotalExpensaAdicionalEslora, totales.TotalExpensaAdicionalAlturaTotal, totales.TotalAlquiler,
                                   totales.TotalServicios, totales.TotalGastosAdmin, totales.TotalGastosIntermAlq, totales.TotalLiquidacion, anterior.TotalAlquiler,
                                   totalAlquilerAnteriorCalculos, totalGastosOperativos, CInt(totales.CantAcciones), CInt(totales.CantAccionesExpensas),
                                   CInt(totales.CantAccionesAlquileres), CInt(totales.CantAccionesInversionistas), pagoAdicionalPorAccion, pagoAdicionalPorAccionOtros,
                                   procesoAlquileres, procesoExpensas)
        Else
            Dim guardada As Liquidacion = _GetUno(periodo)
            sqlLiq.Liquidaciones_U(periodo, guardada.TotalExpensas + totales.TotalExpensas, guardada.TotalExpensaAdicionalEslora + totales.TotalExpensaAdicionalEslora,
                                   guardada.TotalExpensaAdicionalAlturaTotal + totales.TotalExpensaAdicionalAlturaTotal, guardada.TotalAlquiler + totales.TotalAlquiler,
                                   guardada.TotalServicios + totales.TotalServicios, guardada.TotalGastosAdmin + totales.TotalGastosAdmin, guardada.TotalGastosIntermAlq + totales.TotalGastosIntermAlq,
                                   guardada.TotalLiquidacion + totales.TotalLiquidacion, guardada.TotalAlquilerAnterior, totalAlquilerAnteriorCalculos, totalGastosOperativos,
                                   CInt(guardada.CantAcciones + totales.CantAcciones), CInt(guardada.CantAccionesExpensas + totales.CantAccionesExpensas),
                                   CInt(guardada.CantAccionesAlquileres + totales.CantAccionesAlquileres), CInt(guardada.CantAccionesInversionistas + totales.CantAccionesInversionistas),
                                   pagoAdicionalPorAccion, pagoAdicionalPorAccionOtros, guardada.ProcesoAlquileres OrElse procesoAlquileres, guardada.ProcesoExpensas OrElse procesoExpensas)
        End If

        Dim sqlCargos As New SqlServer.Cargos(da)
        Dim sqlServicios As New SqlServer.MovimientosServicios(da)
        Dim numeros As New Brivitia.Reglas.VentasNumeros(da)
        Dim numerosSql As New Brivitia.SqlServer.VentasNumeros(da)
        Dim idSucursal As Integer = Brivitia.Entidades.Usuario.Actual.Sucursal.Id
        Dim inicio As Date = PrimerDia(periodo)
        Dim fechaCargo As Date = inicio.AddMonths(1)
        Dim vencimiento As New Date(fechaCargo.Year, fechaCargo.Month, 15)
        Dim letraLiquidacion As String = Letra(tipo)

        For Each r As DataRow In filas
            Dim idCliente As Long = CLng(Importe(r("IdCliente")))
            Dim idEmbarcacion As Long = CLng(Importe(r("IdEmbarcacion")))
            Dim idCargo As Integer = CInt(sqlCargos.GetProximoCodigoCargos())
            Dim largoAccion As Decimal? = If(Texto(r, "LargoAccion") = String.Empty, CType(Nothing, Decimal?), Importe(r("LargoAccion")))
            Dim adicionales As Decimal = Columna(r, "ImporteTotalAdicionales")
            sqlCargos.Cargos_I(periodo, idEmbarcacion, Texto(r, "NombreCategoriaEmbarcacion"), idCliente, Texto(r, "NombreCategoria"),
                               CInt(Importe(r("CantAcciones"))), Importe(r("ImporteExpensas")), Importe(r("ImporteExpensaAdicionalEslora")),
                               Importe(r("ImporteExpensaAdicionalAlturaTotal")), Importe(r("ImporteAlquiler")), Importe(r("ImporteServicios")),
                               Importe(r("ImporteGastosAdmin")), Importe(r("ImporteGastosIntermAlq")), Importe(r("ImporteTotal")),
                               vencimiento, Importe(r("ImporteTotal")), fechaCargo.AddMonths(1).AddDays(-1), Importe(r("ImporteTotal")), 0D,
                               Columna(r, "ImporteAlquilerExpensas"), CLng(Columna(r, "IdCama")), Texto(r, "CodigoCama"), adicionales, Nothing, letraLiquidacion, CInt(Importe(r("IdCategoria"))),
                               CInt(Importe(r("IdCategoriaEmbarcacion"))), CLng(Importe(r("CodigoCliente"))), Texto(r, "NombreCliente"),
                               CLng(Importe(r("CodigoEmbarcacion"))), Texto(r, "NombreEmbarcacion"), largoAccion)

            If Importe(r("ImporteExpensas")) + adicionales > 0 Then
                Dim numero As Long = numeros.GetProximoNumero(idSucursal, "RECUPERO", "X", 1S)
                Asentar(idSucursal, "RECUPERO", numero, idCliente, fechaCargo, vencimiento,
                        Importe(r("ImporteExpensas")) + Importe(r("ImporteGastosAdmin")) + Columna(r, "PorcentajeInteresDescubierto") + adicionales, periodo)
                numerosSql.VentasNumeros_U(idSucursal, "RECUPERO", "X", 1S, numero, Now)
                sqlCargos.ActualizarComprobante(idCargo, periodo, idCliente, idEmbarcacion, "Expensa", idSucursal, "RECUPERO", "X", 1, numero)
            End If
            If Importe(r("ImporteAlquiler")) > 0 Then
                Dim numero As Long = numeros.GetProximoNumero(idSucursal, "ALQUILER", "X", 1S)
                Asentar(idSucursal, "ALQUILER", numero, idCliente, fechaCargo, vencimiento, Importe(r("ImporteAlquiler")), 1)
                numerosSql.VentasNumeros_U(idSucursal, "ALQUILER", "X", 1S, numero, Now)
                sqlCargos.ActualizarComprobante(idCargo, periodo, idCliente, idEmbarcacion, "Alquiler", idSucursal, "ALQUILER", "X", 1, numero)
            End If
            If Importe(r("ImporteServicios")) > 0 Then
                Dim numero As Long = numeros.GetProximoNumero(idSucursal, "SERVICIO", "X", 1S)
                Asentar(idSucursal, "SERVICIO", numero, idCliente, inicio, fechaCargo.AddDays(-1), Importe(r("ImporteServicios")), 1)
                numerosSql.VentasNumeros_U(idSucursal, "SERVICIO", "X", 1S, numero, Now)
                sqlServicios.AsignarPeriodoLiquidacion(periodo, fechaCargo.AddSeconds(-1), idEmbarcacion)
            End If
        Next
    End Sub

    ''' <summary>A settlement voucher (letter X, issuing point 1) on the client's current account, with its one installment.</summary>
    Private Sub Asentar(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal numero As Long, ByVal idCliente As Long, ByVal fecha As Date,
                        ByVal vencimiento As Date, ByVal importe As Decimal, ByVal cuota As Integer)
        Dim cc As New Brivitia.Entidades.CuentaCorriente With {.IdSucursal = idSucursal, .Letra = "X", .CentroEmisor = 1S, .NumeroComprobante = numero, .Fecha = fecha,
                                                               .FechaVencimiento = vencimiento, .ImporteTotal = importe, .Saldo = importe, .ImportePesos = importe,
                                                               .CantidadCuotas = 1, .Observacion = String.Empty}
        cc.TipoComprobante.IdTipoComprobante = idTipoComprobante
        cc.Cliente.IdCliente = idCliente
        Dim pago As New Brivitia.Entidades.CuentaCorrientePago With {.IdSucursal = idSucursal, .Letra = "X", .CentroEmisor = 1S, .NumeroComprobante = numero, .Cuota = cuota,
                                                                     .FechaVencimiento = vencimiento, .ImporteCuota = importe, .SaldoCuota = importe, .CuentaCorriente = cc}
        pago.TipoComprobante.IdTipoComprobante = idTipoComprobante
        Call New Brivitia.Reglas.CuentasCorrientes(da).GrabaCtaCte(cc, pago, Brivitia.Entidades.Entidad.MetodoGrabacion.Nuevo, NombreEntidad)
    End Sub

    ''' <summary>
    ''' Deletes the period's settlement (of the kind, when rent and expenses are settled apart) in
    ''' one transaction: the current-account vouchers that it wrote, its charges, the detail of the
    ''' purchases it settled, the settling of its services, the expenses' snapshot, and the header (only
    ''' the kind's mark while the other kind stays settled).
    ''' </summary>
    Public Sub EliminarLiquidacionYCargos(ByVal periodo As Integer, ByVal tipo As Liquidacion.TipoLiquidacion?)
        EjecutaConTransaccion(
            Sub()
                Dim sqlCC As New SqlServer.CuentasCorrientes(da)
                Dim inicio As Date = PrimerDia(periodo)
                For Each fecha As Date In {inicio.AddMonths(1), inicio}
                    sqlCC.BorrarCuotasPorPeriodo(fecha)
                    sqlCC.BorrarCtaCtePorPeriodo(CInt(fecha.ToString("yyyyMMdd")))
                Next
                Call New SqlServer.Cargos(da).Cargos_D(periodo, tipo)
                Call New SqlServer.LiquidacionesDetalles(da).LiquidacionesDetalles_D(periodo, tipo)
                Call New SqlServer.MovimientosServicios(da).LiberarPeriodoLiquidacion(periodo)
                If tipo.HasValue AndAlso tipo.Value = Liquidacion.TipoLiquidacion.Expensas Then
                    For Each tabla As String In TablasFoto
                        Call New Clientes(da).EliminarLiquidacionesTablas(tabla, periodo, "'E'")
                    Next
                End If

                Dim sqlLiq As New SqlServer.Liquidaciones(da)
                Dim guardada As Liquidacion = _GetUno(periodo)
                Dim quedaAlquiler As Boolean = tipo.HasValue AndAlso tipo.Value = Liquidacion.TipoLiquidacion.Expensas AndAlso guardada.ProcesoAlquileres
                Dim quedaExpensas As Boolean = tipo.HasValue AndAlso tipo.Value = Liquidacion.TipoLiquidacion.Alquiler AndAlso guardada.ProcesoExpensas
                If quedaAlquiler OrElse quedaExpensas Then
                    sqlLiq.Liquidaciones_U(periodo, guardada.TotalExpensas, guardada.TotalExpensaAdicionalEslora, guardada.TotalExpensaAdicionalAlturaTotal, guardada.TotalAlquiler,
                                           guardada.TotalServicios, guardada.TotalGastosAdmin, guardada.TotalGastosIntermAlq, guardada.TotalLiquidacion, guardada.TotalAlquilerAnterior,
                                           guardada.TotalAlquilerAnteriorCalculos, guardada.TotalGastosOperativos, CInt(guardada.CantAcciones), CInt(guardada.CantAccionesExpensas),
                                           CInt(guardada.CantAccionesAlquileres), CInt(guardada.CantAccionesInversionistas), guardada.ImporteGananciasAdicPorAccion,
                                           guardada.ImporteAdicionalPorAccionOtros, quedaAlquiler, quedaExpensas)
                Else
                    sqlLiq.Liquidaciones_D(periodo)
                End If
            End Sub)
    End Sub

#End Region

#Region "Facturas de cargos"

    ''' <summary>
    ''' Invoices the period's charges (the rows of GetLiquidacionParaFacturar) in one transaction: for
    ''' a boat's charge an expenses invoice (expenses with the add-ons, their length and height surcharges, services,
    ''' administrative costs) and a rent invoice, for a charge without a boat (an investor's, or a rack's
    ''' of the per-rack settlement) one invoice of the investors' kind (expenses with the add-ons,
    ''' administrative costs, the rack's rent) that also replaces a rack's settlement vouchers; each of the kind, date and payment form of the parameters of the charges'
    ''' concepts. The settlement voucher that an invoice replaces leaves the current account, the
    ''' charge points at its invoice, and the period keeps the invoicing date and the VAT totals of
    ''' the expenses recovered. A part already invoiced is left as it is.
    ''' </summary>
    Public Sub GrabarFacturasDeCargos(ByVal periodo As Integer, ByVal totalGastosNoGravado As Decimal,
                                      ByVal totalGastosIVA105 As Decimal, ByVal totalGastosNeto105 As Decimal,
                                      ByVal totalGastosIVA210 As Decimal, ByVal totalGastosNeto210 As Decimal,
                                      ByVal totalGastosIVA270 As Decimal, ByVal totalGastosNeto270 As Decimal,
                                      ByVal dtCargos As DataTable, ByVal metodo As Brivitia.Entidades.Entidad.MetodoGrabacion, ByVal idFuncion As String,
                                      Optional ByVal dtRecupero As DataTable = Nothing)
        EjecutaConTransaccion(
            Sub()
                Dim sqlCargos As New SqlServer.Cargos(da)
                Dim sqlCC As New SqlServer.CuentasCorrientes(da)
                Dim tipoExpensas As String = Publicos.CargosConceptos.ExpensasTipoComprobantes
                Dim tipoAlquileres As String = Publicos.CargosConceptos.AlquileresTipoComprobantes
                Dim tipoInversionistas As String = Publicos.CargosConceptos.InversionistasTipoComprobantes
                For Each r As DataRow In dtCargos.Rows
                    Dim idCargo As Integer = CInt(Importe(r("IdCargo")))
                    Dim idCliente As Long = CLng(Importe(r("IdCliente")))
                    Dim idEmbarcacion As Long = CLng(Importe(r("IdEmbarcacion")))
                    Dim cliente As Cliente = New Clientes(da)._GetUno(idCliente)
                    If r("EsInversionista").ToString() = "S" Then
                        Dim comprobante As String = Texto(r, "IdTipoComprobanteInversionista")
                        If (comprobante = String.Empty OrElse Importe(r("IdCama")) > 0 AndAlso comprobante <> tipoInversionistas) AndAlso Importe(r("ImporteTotal")) <> 0 Then
                            Dim items As New List(Of Brivitia.Entidades.VentaProducto)
                            AgregarItem(items, Publicos.CargosConceptos.ExpensasImporteExpensas, Importe(r("ImporteExpensas")) + Importe(r("ImporteTotalAdicionales")))
                            AgregarItem(items, Publicos.CargosConceptos.ExpensasImporteGastosAdministrativos, Importe(r("ImporteGastosAdmin")))
                            AgregarItem(items, Publicos.CargosConceptos.AlquileresImporteAlquiler, Importe(r("ImporteAlquiler")))
                            QuitarComprobanteDeLiquidacion(sqlCC, r, "Inversionista")
                            QuitarComprobanteDeLiquidacion(sqlCC, r, "Alquiler")
                            Dim venta As Brivitia.Entidades.Venta = Facturar(cliente, Nothing, tipoInversionistas, periodo, Publicos.CargosConceptos.ExpensasFechaFactura,
                                                                             Publicos.CargosConceptos.InversionistasFormaPago, items, metodo, idFuncion)
                            sqlCargos.ActualizarComprobante(idCargo, periodo, idCliente, 0, "Expensa", venta.IdSucursal, venta.IdTipoComprobante,
                                                            venta.LetraComprobante, venta.CentroEmisor, venta.NumeroComprobante)
                            sqlCargos.ActualizarComprobante(idCargo, periodo, idCliente, 0, "Alquiler", 0, Nothing, Nothing, 0, 0)
                        End If
                        Continue For
                    End If

                    Dim embarcacion As Embarcacion = If(idEmbarcacion > 0, New Embarcaciones(da)._GetUno(idEmbarcacion, True), Nothing)
                    If Texto(r, "IdTipoComprobanteExpensa") <> tipoExpensas AndAlso Importe(r("ImporteVarios")) > 0 Then
                        Dim items As New List(Of Brivitia.Entidades.VentaProducto)
                        AgregarItem(items, Publicos.CargosConceptos.ExpensasImporteExpensas, Importe(r("ImporteExpensas")) + Importe(r("ImporteTotalAdicionales")))
                        AgregarItem(items, Publicos.CargosConceptos.ExpensasImporteExpensasAdicionalEslora, Importe(r("ImporteExpensaAdicionalEslora")))
                        AgregarItem(items, Publicos.CargosConceptos.ExpensasImporteExpensasAdicionalAlturaTotal, Importe(r("ImporteExpensaAdicionalAlturaTotal")))
                        AgregarItem(items, Publicos.CargosConceptos.ExpensasImporteServicios, Importe(r("ImporteServicios")))
                        Dim gastos As Decimal = Importe(r("ImporteGastosAdmin")) + Importe(r("ImporteGastosIntermAlq"))
                        If gastos <> 0 OrElse Publicos.CargosConceptos.GeneraItemGastosAdministrativosCero Then
                            items.Add(Item(Publicos.CargosConceptos.ExpensasImporteGastosAdministrativos, gastos))
                        End If
                        QuitarComprobanteDeLiquidacion(sqlCC, r, "Expensa")
                        Dim venta As Brivitia.Entidades.Venta = Facturar(cliente, embarcacion, tipoExpensas, periodo, Publicos.CargosConceptos.ExpensasFechaFactura,
                                                                         Publicos.CargosConceptos.ExpensasFormaPago, items, metodo, idFuncion)
                        sqlCargos.ActualizarComprobante(idCargo, periodo, idCliente, idEmbarcacion, "Expensa", venta.IdSucursal, venta.IdTipoComprobante,
                                                        venta.LetraComprobante, venta.CentroEmisor, venta.NumeroComprobante)
                    End If
                    If Texto(r, "IdTipoComprobanteAlquiler") <> tipoAlquileres AndAlso Importe(r("ImporteAlquiler")) > 0 Then
                        Dim items As New List(Of Brivitia.Entidades.VentaProducto) From {Item(Publicos.CargosConceptos.AlquileresImporteAlquiler, Importe(r("ImporteAlquiler")))}
                        QuitarComprobanteDeLiquidacion(sqlCC, r, "Alquiler")
                        Dim venta As Brivitia.Entidades.Venta = Facturar(cliente, embarcacion, tipoAlquileres, periodo, Publicos.CargosConceptos.AlquileresFechaFactura,
                                                                         Publicos.CargosConceptos.AlquileresFormaPago, items, metodo, idFuncion)
                        sqlCargos.ActualizarComprobante(idCargo, periodo, idCliente, idEmbarcacion, "Alquiler", venta.IdSucursal, venta.IdTipoComprobante,
                                                        venta.LetraComprobante, venta.CentroEmisor, venta.NumeroComprobante)
                    End If
                Next
                Call New SqlServer.Liquidaciones(da).Liquidaciones_U_DatosFacturacion(periodo, Now, totalGastosNoGravado, totalGastosIVA105, totalGastosNeto105,
                                                                                     totalGastosIVA210, totalGastosNeto210, totalGastosIVA270, totalGastosNeto270, Nothing)
            End Sub)
    End Sub

    ''' <summary>
    ''' Deletes the invoices of the period's charges (sale, its taxes and its current-account entry),
    ''' the charges point at no invoice again, and the period loses its invoicing date and VAT totals.
    ''' </summary>
    Public Sub EliminarFacturasDeCargos(ByVal periodo As Integer, ByVal metodo As Brivitia.Entidades.Entidad.MetodoGrabacion, ByVal idFuncion As String)
        EjecutaConTransaccion(
            Sub()
                Dim sqlCargos As New SqlServer.Cargos(da)
                Dim tipos As String() = {Publicos.CargosConceptos.ExpensasTipoComprobantes, Publicos.CargosConceptos.AlquileresTipoComprobantes,
                                         Publicos.CargosConceptos.InversionistasTipoComprobantes}
                For Each r As DataRow In New SqlServer.Liquidaciones(da).GetLiquidacionParaFacturar(periodo).Rows
                    Dim idCargo As Integer = CInt(Importe(r("IdCargo")))
                    Dim idEmbarcacion As Long = CLng(Importe(r("IdEmbarcacion")))
                    For Each parte As String In {"Expensa", "Alquiler", "Inversionista"}
                        Dim tipo As String = Texto(r, "IdTipoComprobante" & parte)
                        If Not tipos.Contains(tipo) Then Continue For
                        EliminarComprobante(r("IdSucursal"), tipo, r("Letra" & parte), r("CentroEmisor" & parte), r("NumeroComprobante" & parte))
                        sqlCargos.ActualizarComprobante(idCargo, periodo, CLng(Importe(r("IdCliente"))), idEmbarcacion, If(parte = "Alquiler", "Alquiler", "Expensa"),
                                                        0, Nothing, Nothing, 0, 0)
                    Next
                Next
                Call New SqlServer.Liquidaciones(da).Liquidaciones_U_DatosFacturacion(periodo, Date.MinValue, 0, 0, 0, 0, 0, 0, 0, Nothing)
            End Sub)
    End Sub

    ''' <summary>The settlement voucher of the charge's part (RECUPERO, ALQUILER) leaves the current account when its invoice replaces it.</summary>
    Private Sub QuitarComprobanteDeLiquidacion(ByVal sqlCC As SqlServer.CuentasCorrientes, ByVal r As DataRow, ByVal parte As String)
        Dim tipo As String = Texto(r, "IdTipoComprobante" & parte)
        If tipo = String.Empty Then Return
        sqlCC.Comprobante_D(CInt(Importe(r("IdSucursal"))), tipo, Texto(r, "Letra" & parte), CShort(Importe(r("CentroEmisor" & parte))),
                            CLng(Importe(r("NumeroComprobante" & parte))))
    End Sub

    Private Sub EliminarComprobante(ByVal idSucursal As Object, ByVal tipo As String, ByVal letra As Object, ByVal centro As Object, ByVal numero As Object)
        Call New SqlServer.CuentasCorrientes(da).Comprobante_D(CInt(Importe(idSucursal)), tipo, letra.ToString(), CShort(Importe(centro)), CLng(Importe(numero)))
        Call New Brivitia.SqlServer.Ventas(da).Ventas_D(CInt(Importe(idSucursal)), tipo, letra.ToString(), CShort(Importe(centro)), CLng(Importe(numero)))
    End Sub

    ''' <summary>A sale of the charges, through the sales rules on this transaction, dated as the parameter of its kind says.</summary>
    Private Function Facturar(ByVal cliente As Cliente, ByVal embarcacion As Embarcacion, ByVal idTipoComprobante As String, ByVal periodo As Integer,
                              ByVal fechaFactura As String, ByVal formaPago As Integer, ByVal items As List(Of Brivitia.Entidades.VentaProducto),
                              ByVal metodo As Brivitia.Entidades.Entidad.MetodoGrabacion, ByVal idFuncion As String) As Brivitia.Entidades.Venta
        Dim fecha As Date = FechaDeFactura(periodo, fechaFactura)
        Return New Ventas(da).GrabarComprobanteAutomatico(Brivitia.Entidades.Usuario.Actual.Sucursal.Id, idTipoComprobante, cliente, fecha, 1, formaPago,
                                                          "Período " & PrimerDia(periodo).ToString("MM/yyyy"), 1, cliente.Categoria, items,
                                                          New List(Of Brivitia.Entidades.VentaObservacion), metodo, idFuncion, embarcacion, Nothing)
    End Function

    Private Sub AgregarItem(ByVal items As List(Of Brivitia.Entidades.VentaProducto), ByVal idProducto As String, ByVal importe As Decimal)
        If importe <> 0 Then items.Add(Item(idProducto, importe))
    End Sub

    Private Function Item(ByVal idProducto As String, ByVal importe As Decimal) As Brivitia.Entidades.VentaProducto
        Dim producto As Brivitia.Entidades.Producto = New Brivitia.Reglas.Productos(da).GetUno(idProducto, False, False, AccionesSiNoExisteRegistro.Excepcion)
        Return New Brivitia.Entidades.VentaProducto With {.Producto = producto, .Cantidad = 1D, .PrecioLista = importe}
    End Function

    ''' <summary>The invoice date that a FechaFacturacionEnum name gives for the period.</summary>
    Friend Shared Function FechaDeFactura(ByVal periodo As Integer, ByVal cual As String) As Date
        Dim inicio As Date = PrimerDia(periodo)
        Select Case CType([Enum].Parse(GetType(Publicos.CargosConceptos.FechaFacturacionEnum), cual), Publicos.CargosConceptos.FechaFacturacionEnum)
            Case Publicos.CargosConceptos.FechaFacturacionEnum.PrimerDiaPeriodoActual : Return inicio
            Case Publicos.CargosConceptos.FechaFacturacionEnum.UltimoDiaPeriodoActual : Return inicio.AddMonths(1).AddDays(-1)
            Case Publicos.CargosConceptos.FechaFacturacionEnum.PrimerDiaPeriodoSiguiente : Return inicio.AddMonths(1)
            Case Publicos.CargosConceptos.FechaFacturacionEnum.UltimoDiaPeriodoSiguiente : Return inicio.AddMonths(2).AddDays(-1)
            Case Publicos.CargosConceptos.FechaFacturacionEnum.PrimerDiaPeriodoAnterior : Return inicio.AddMonths(-1)
            Case Publicos.CargosConceptos.FechaFacturacionEnum.UltimoDiaPeriodoAnterior : Return inicio.AddDays(-1)
            Case Else : Return Today
        End Select
    End Function

#End Region

#Region "Ganancias de inversionistas"

    ''' <summary>
    ''' The investors' payment per share of the period, one row per share size (Pies): the stored one
    ''' when the earnings were generated (Existe), else computed: the shares of each size among the
    ''' investors' charges (dtInversionistas, rows of GetLiquidacionParaInversionistas), the rent
    ''' collected less the operating expenses of the settlement shared among all of them by each
    ''' size's coefficient (NetoPorAccion, the proposed LiquidoPorAccion), and the expenses invoiced
    ''' per share of the size.
    ''' </summary>
    Public Function GetPagoInversionistaPorAccion(ByVal periodo As Integer, ByVal tomaFoto As Boolean, ByVal dtInversionistas As DataTable) As GetPagoInversionistaPorAccionResult
        Return EjecutaConConexion(
            Function()
                Dim guardados As DataTable = New SqlServer.LiquidacionesPagosPorAcciones(da).LiquidacionesPagosPorAcciones_GA(periodo)
                If guardados.Rows.Count > 0 Then Return New GetPagoInversionistaPorAccionResult With {.Datos = guardados, .Existe = True}

                Dim liq As Liquidacion = _GetUno(periodo)
                Dim dt As DataTable = guardados.Clone()
                For Each col As DataColumn In dt.Columns
                    If col.ColumnName <> LiquidacionPagoPorAccion.Columnas.PeriodoLiquidacion.ToString() Then col.DataType = GetType(Decimal)
                Next
                For Each tamanio As DataRow In New SqlServer.Liquidaciones(da).TotalAccionesPorTamanio(periodo, "E", tomaFoto).Rows
                    Dim pies As Decimal = Importe(tamanio(LiquidacionPagoPorAccion.Columnas.Pies.ToString()))
                    Dim deEsteTamanio = dtInversionistas.Rows.Cast(Of DataRow)().Where(Function(r) Not IsDBNull(r("LargoAccion")) AndAlso Importe(r("LargoAccion")) = pies).ToList()
                    Dim nueva As DataRow = dt.NewRow()
                    nueva(LiquidacionPagoPorAccion.Columnas.PeriodoLiquidacion.ToString()) = periodo
                    nueva(LiquidacionPagoPorAccion.Columnas.Pies.ToString()) = pies
                    nueva(LiquidacionPagoPorAccion.Columnas.CoeficienteDistribucionExpensas.ToString()) = Importe(tamanio(LiquidacionPagoPorAccion.Columnas.Coeficiente.ToString()))
                    nueva(LiquidacionPagoPorAccion.Columnas.CantidadAcciones.ToString()) = deEsteTamanio.Sum(Function(r) Importe(r("CantAcciones")))
                    nueva(LiquidacionPagoPorAccion.Columnas.ExpensasPorAccion.ToString()) = deEsteTamanio.Sum(Function(r) Importe(r("ImporteTotalExpensas")))
                    dt.Rows.Add(nueva)
                Next
                Dim ponderadas As Decimal = dt.Rows.Cast(Of DataRow)().Sum(Function(r) Importe(r(LiquidacionPagoPorAccion.Columnas.CantidadAcciones.ToString())) *
                                                                                      Importe(r(LiquidacionPagoPorAccion.Columnas.CoeficienteDistribucionExpensas.ToString())))
                Dim aDistribuir As Decimal = liq.TotalAlquilerAnteriorCalculos - liq.TotalGastosOperativos
                For Each r As DataRow In dt.Rows
                    Dim cantidad As Decimal = Importe(r(LiquidacionPagoPorAccion.Columnas.CantidadAcciones.ToString()))
                    Dim neto As Decimal = If(ponderadas = 0, 0D, aDistribuir * Importe(r(LiquidacionPagoPorAccion.Columnas.CoeficienteDistribucionExpensas.ToString())) / ponderadas)
                    Dim liquido As Decimal = Decimal.Round(neto, 2)
                    r(LiquidacionPagoPorAccion.Columnas.ExpensasPorAccion.ToString()) = If(cantidad = 0, 0D, Decimal.Round(Importe(r(LiquidacionPagoPorAccion.Columnas.ExpensasPorAccion.ToString())) / cantidad, 2))
                    r(LiquidacionPagoPorAccion.Columnas.NetoPorAccion.ToString()) = Decimal.Round(neto, 4)
                    r(LiquidacionPagoPorAccion.Columnas.LiquidoPorAccionCalculado.ToString()) = liquido
                    r(LiquidacionPagoPorAccion.Columnas.LiquidoPorAccion.ToString()) = liquido
                    r(LiquidacionPagoPorAccion.Columnas.LiquidoTotalPorPies.ToString()) = liquido * cantidad
                Next
                dt.AcceptChanges()
                Return New GetPagoInversionistaPorAccionResult With {.Datos = dt, .Existe = False}
            End Function)
    End Function

    ''' <summary>
    ''' Generates the period's earnings in one transaction: the per-share table as the screen left it,
    ''' and for each investor's charge not paid yet with an amount (ImporteTotalInversionista) a
    ''' voucher of the earnings' kind (concept and kind of the LIQUIDO parameters) for that amount
    ''' credited to the investor, the charge pointing at it; the period keeps the date of payment.
    ''' </summary>
    Public Sub GrabarGananciasAInversionistas(ByVal periodo As Integer, ByVal dtDetalle As DataTable, ByVal dtPagoPorAccion As DataTable,
                                              ByVal metodo As Brivitia.Entidades.Entidad.MetodoGrabacion, ByVal idFuncion As String)
        EjecutaConTransaccion(
            Sub()
                Dim sqlPagos As New SqlServer.LiquidacionesPagosPorAcciones(da)
                sqlPagos.LiquidacionesPagosPorAcciones_D(periodo, -1)
                For Each r As DataRow In dtPagoPorAccion.Rows
                    Dim valor = Function(col As LiquidacionPagoPorAccion.Columnas) Importe(r(col.ToString()))
                    sqlPagos.LiquidacionesPagosPorAcciones_I(periodo, valor(LiquidacionPagoPorAccion.Columnas.Pies), valor(LiquidacionPagoPorAccion.Columnas.CoeficienteDistribucionExpensas),
                                                             valor(LiquidacionPagoPorAccion.Columnas.CantidadAcciones), valor(LiquidacionPagoPorAccion.Columnas.ExpensasPorAccion),
                                                             valor(LiquidacionPagoPorAccion.Columnas.LiquidoPorAccion), valor(LiquidacionPagoPorAccion.Columnas.NetoPorAccion),
                                                             valor(LiquidacionPagoPorAccion.Columnas.LiquidoPorAccionCalculado), valor(LiquidacionPagoPorAccion.Columnas.LiquidoTotalPorPies))
                Next
                GrabarGanancias(periodo, dtDetalle, "ImporteTotalInversionista", metodo, idFuncion)
            End Sub)
    End Sub

    ''' <summary>
    ''' Generates the period's earnings of the racks' owners (the rows of GetLiquidacionParaPropietarios):
    ''' each owner's charge not paid yet gets a voucher of the earnings' kind for its share of the rent
    ''' (ImporteDistribuir), as the investors' earnings do.
    ''' </summary>
    Public Sub GrabarGananciasAPropietarios(ByVal periodo As Integer, ByVal dtDetalle As DataTable, ByVal metodo As Brivitia.Entidades.Entidad.MetodoGrabacion,
                                            ByVal idFuncion As String)
        EjecutaConTransaccion(Sub() GrabarGanancias(periodo, dtDetalle, "ImporteDistribuir", metodo, idFuncion))
    End Sub

    ''' <summary>A voucher of the earnings' kind credited for the amount of the column to each charge not paid yet, and the date of payment.</summary>
    Private Sub GrabarGanancias(ByVal periodo As Integer, ByVal dtDetalle As DataTable, ByVal columnaImporte As String,
                                ByVal metodo As Brivitia.Entidades.Entidad.MetodoGrabacion, ByVal idFuncion As String)
        Dim sqlCargos As New SqlServer.Cargos(da)
        For Each r As DataRow In dtDetalle.Rows
            Dim importeGanancia As Decimal = Importe(r(columnaImporte))
            If Texto(r, "IdTipoComprobanteInversionista") <> String.Empty OrElse importeGanancia = 0 Then Continue For
            Dim cliente As Cliente = New Clientes(da)._GetUno(CLng(Importe(r("IdCliente"))))
            Dim items As New List(Of Brivitia.Entidades.VentaProducto) From {Item(Publicos.CargosConceptos.LiquidoImporte, -importeGanancia)}
            Dim venta As Brivitia.Entidades.Venta = Facturar(cliente, Nothing, Publicos.CargosConceptos.LiquidoTipoComprobantes, periodo,
                                                             Publicos.CargosConceptos.LiquidoFechaFactura, Publicos.CargosConceptos.InversionistasFormaPago,
                                                             items, metodo, idFuncion)
            Dim mandato As Date = If(r.Table.Columns.Contains("FechaFirmaMandato"), Fecha(r("FechaFirmaMandato")), Date.MinValue)
            sqlCargos.ActualizarComprobanteGananciasInversionistas(periodo, CInt(Importe(r("IdCargo"))), "Inversionista", venta.IdSucursal, venta.IdTipoComprobante,
                                                                   venta.LetraComprobante, venta.CentroEmisor, venta.NumeroComprobante, mandato)
        Next
        Dim liq As Liquidacion = _GetUno(periodo)
        Call New SqlServer.Liquidaciones(da).Liquidaciones_U_PagoGanancias(periodo, Now, liq.ImporteGananciasAdicPorAccion, liq.ImporteAdicionalPorAccionOtros)
    End Sub

    ''' <summary>Deletes the period's earnings: the investors' vouchers, the per-share table and the date of payment.</summary>
    Public Sub EliminarGananciasAInversionistas(ByVal periodo As Integer, ByVal metodo As Brivitia.Entidades.Entidad.MetodoGrabacion, ByVal idFuncion As String)
        EjecutaConTransaccion(
            Sub()
                Dim sqlCargos As New SqlServer.Cargos(da)
                For Each r As DataRow In New SqlServer.Liquidaciones(da).GetLiquidacionParaInversionistas(periodo, False).Rows
                    Dim tipo As String = Texto(r, "IdTipoComprobanteInversionista")
                    If tipo = String.Empty Then Continue For
                    EliminarComprobante(r("IdSucursal"), tipo, r("LetraInversionista"), r("CentroEmisorInversionista"), r("NumeroComprobanteInversionista"))
                    sqlCargos.ActualizarComprobanteGananciasInversionistas(periodo, CInt(Importe(r("IdCargo"))), "Inversionista", 0, Nothing, Nothing, 0, 0, Nothing)
                Next
                Call New SqlServer.LiquidacionesPagosPorAcciones(da).LiquidacionesPagosPorAcciones_D(periodo, -1)
                Dim liq As Liquidacion = _GetUno(periodo)
                Call New SqlServer.Liquidaciones(da).Liquidaciones_U_PagoGanancias(periodo, Date.MinValue, liq.ImporteGananciasAdicPorAccion, liq.ImporteAdicionalPorAccionOtros)
            End Sub)
    End Sub

#End Region

#Region "Ayudantes"

    ''' <summary>The letter the settlement tables keep for the kind: 'A' rent, 'E' expenses, 'U' both together.</summary>
    Friend Shared Function Letra(ByVal tipo As Liquidacion.TipoLiquidacion?) As String
        If Not tipo.HasValue Then Return "U"
        Select Case tipo.Value
            Case Liquidacion.TipoLiquidacion.Alquiler : Return "A"
            Case Liquidacion.TipoLiquidacion.Expensas : Return "E"
            Case Else : Return "U"
        End Select
    End Function

    Friend Shared Function PrimerDia(ByVal periodo As Integer) As Date
        Return New Date(periodo \ 100, periodo Mod 100, 1)
    End Function

    Private Shared Function Importe(ByVal valor As Object) As Decimal
        If valor Is Nothing OrElse IsDBNull(valor) OrElse valor.ToString() = String.Empty Then Return 0D
        If TypeOf valor Is Boolean Then Return If(CBool(valor), 1D, 0D)
        Return CDec(valor)
    End Function

    Private Shared Function Fecha(ByVal valor As Object) As Date
        Return If(valor Is Nothing OrElse IsDBNull(valor), Date.MinValue, CDate(valor))
    End Function

    Private Shared Function Texto(ByVal r As DataRow, ByVal columna As String) As String
        Return If(r.Table.Columns.Contains(columna) AndAlso Not IsDBNull(r(columna)), r(columna).ToString(), String.Empty)
    End Function

    ''' <summary>The amount of a column that the row may not carry (0 when it does not).</summary>
    Private Shared Function Columna(ByVal r As DataRow, ByVal nombre As String) As Decimal
        Return If(r.Table.Columns.Contains(nombre), Importe(r(nombre)), 0D)
    End Function

#End Region

End Class

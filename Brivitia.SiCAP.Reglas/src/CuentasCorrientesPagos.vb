Imports System.Text
Imports Brivitia.Datos

''' <summary>
''' The owners' current accounts as SiCAP reads them: the shared installments (CuentasCorrientesPagos) with the
''' account statement that breaks each expense down into the lot's share, its extra charges and fines, and the
''' late-payment interest (extra charge 100) that the settlement billed in it.
''' </summary>
Public Class CuentasCorrientesPagos
    Inherits Brivitia.Reglas.CuentasCorrientesPagos

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New(accesoDatos)
    End Sub

    ''' <summary>
    ''' One row per installment of the branch's vouchers, by client and date. An expense (and a receipt applied to one)
    ''' names its lot, period and settlement total; an expense's amount is broken down into SaldoExpensas (the lot's
    ''' share), SaldoAdicionales (extra charges and fines) and SaldoIntereses (late-payment interest), and each *Prop column
    ''' is that part's share of the installment's unpaid balance. Filters left empty, 0 or Date.MinValue, TODOS or NO are
    ''' not applied; verCategoria and verVendedor (ACTUAL or MOVIMIENTO) take the client's current category and salesperson
    ''' or those recorded on the voucher. No voucher type of these programs is a minuta, so verMinutas selects nothing out.
    ''' </summary>
    Public Function GetDetalle(ByVal idSucursal As Integer, ByVal fechaDesde As Date, ByVal fechaHasta As Date, ByVal idVendedor As Integer,
                               ByVal idCliente As Long, ByVal idTipoComprobante As String, ByVal saldos As String, ByVal vencidos As String,
                               ByVal idZonaGeografica As String, ByVal idCategoria As Integer, ByVal grabanLibro As String, ByVal grupo As String,
                               ByVal excluirSaldosNegativos As String, ByVal excluirAnticipos As String, ByVal excluirPreComprobantes As String,
                               ByVal provincia As String, ByVal verCategoria As String, ByVal verVendedor As String, ByVal verMinutas As String,
                               ByVal idInmueble As Integer) As DataTable
        ' verCategoria chooses whether the category filter and the category name shown come from
        ' the voucher (CC) or from the client (C). Any value other than MOVIMIENTO, such as
        ' ACTUAL, takes the client's. Only one of these two fixed column names is ever
        ' concatenated into the SQL, so no caller text reaches the statement.
        Dim columnaCategoria As String = If(verCategoria = "MOVIMIENTO", "CC.IdCategoria", "C.IdCategoria")
        ' The same choice is made for the salesperson. It drives both the Empleados join and the
        ' idVendedor filter, so the name shown and the rows kept come from the same column.
        Dim columnaVendedor As String = If(verVendedor = "MOVIMIENTO", "CC.IdVendedor", "C.IdVendedor")
        ' pares is a flat list of name, value, name, value. @interes fixes 100 as the extra-charge
        ' id that counts as late-payment interest: it is kept out of SaldoAdicionales and summed
        ' into SaldoIntereses. Each filter below appends its own pair.
        Dim pares As New List(Of Object) From {"@sucursal", idSucursal, "@interes", 100}
        Dim sql As New StringBuilder
        With sql
            .AppendLine("SELECT D.*,")
            ' Each part is prorated by how much of the installment is still unpaid. For example,
            ' SaldoExpensas 800, ImporteCuota 1000 and SaldoCuota 250 give 800 * 250 / 1000 = 200.
            ' An installment amount of zero yields 0 instead of a division by zero.
            .AppendLine("       CASE WHEN D.ImporteCuota = 0 THEN 0 ELSE D.SaldoExpensas * D.SaldoCuota / D.ImporteCuota END AS SaldoExpensasProp,")
            .AppendLine("       CASE WHEN D.ImporteCuota = 0 THEN 0 ELSE D.SaldoAdicionales * D.SaldoCuota / D.ImporteCuota END AS SaldoAdicionalProp,")
            .AppendLine("       CASE WHEN D.ImporteCuota = 0 THEN 0 ELSE D.SaldoIntereses * D.SaldoCuota / D.ImporteCuota END AS SaldoInteresesProp")
            ' The inner query D builds one row per installment. The outer one only adds the
            ' prorated columns, so it can use the computed SaldoExpensas, SaldoAdicionales and
            ' SaldoIntereses by name.
            .AppendLine("  FROM (SELECT ISNULL(V.TipoDocEmpleado, '') AS TipoDocVendedor, ISNULL(V.NroDocEmpleado, 0) AS NroDocVendedor,")
            .AppendLine("               ISNULL(V.NombreEmpleado, '') AS NombreVendedor, CC.IdCliente, ISNULL(C.CodigoCliente, 0) AS CodigoCliente, C.NombreCliente,")
            .AppendLine("               ISNULL(E.IdInmueble, 0) AS IdInmueble, ISNULL(I.Direccion, '') AS Direccion, I.Superficie, E.CoefParticipacion,")
            .AppendLine("               L.TotalLiquidacion, E.PeriodoLiquidacion, CCP.IdTipoComprobante, CCP.Letra, CCP.CentroEmisor, CCP.NumeroComprobante,")
            .AppendLine("               CCP.Cuota AS CuotaNumero, CC.Fecha, CCP.FechaVencimiento, CCP.ImporteCuota, CCP.SaldoCuota,")
            ' Only an EXPENSA voucher's own row carries the breakdown. A receipt applied to an
            ' expense still joins E for its lot, period and total, but its three parts are 0.
            .AppendLine("               CASE WHEN CCP.IdTipoComprobante = 'EXPENSA' THEN ISNULL(E.ExpensasInmueble, 0) ELSE 0 END AS SaldoExpensas,")
            ' Extra charges are every ExpensasAdicionales row except id 100, plus the total of the
            ' fines linked through ExpensasInfracciones. ISNULL turns a missing sum into 0, so the
            ' addition never becomes NULL.
            .AppendLine("               CASE WHEN CCP.IdTipoComprobante = 'EXPENSA' THEN ISNULL((SELECT SUM(EA.ImporteAdicional) FROM ExpensasAdicionales EA")
            .AppendLine("                    WHERE EA.IdExpensa = E.IdExpensa AND EA.IdAdicional <> @interes), 0) + ISNULL((SELECT SUM(MI.ImporteTotal)")
            .AppendLine("                    FROM ExpensasInfracciones EI INNER JOIN MovimientosInfracciones MI ON MI.IdMovimientoInfraccion = EI.IdMovimientoInfraccion")
            .AppendLine("                    WHERE EI.IdExpensa = E.IdExpensa), 0) ELSE 0 END AS SaldoAdicionales,")
            .AppendLine("               CASE WHEN CCP.IdTipoComprobante = 'EXPENSA' THEN ISNULL((SELECT SUM(EA.ImporteAdicional) FROM ExpensasAdicionales EA")
            .AppendLine("                    WHERE EA.IdExpensa = E.IdExpensa AND EA.IdAdicional = @interes), 0) ELSE 0 END AS SaldoIntereses,")
            .AppendLine("               ISNULL(CC.Observacion, '') AS Observacion, ISNULL(CAT.NombreCategoria, '') AS NombreCategoria")
            .AppendLine("          FROM CuentasCorrientesPagos CCP")
            ' Installment and voucher are matched on the full five-part voucher key. The inner
            ' joins drop any installment whose voucher or client row is missing.
            .AppendLine("         INNER JOIN CuentasCorrientes CC ON CC.IdSucursal = CCP.IdSucursal AND CC.IdTipoComprobante = CCP.IdTipoComprobante")
            .AppendLine("                AND CC.Letra = CCP.Letra AND CC.CentroEmisor = CCP.CentroEmisor AND CC.NumeroComprobante = CCP.NumeroComprobante")
            .AppendLine("         INNER JOIN Clientes C ON C.IdCliente = CC.IdCliente")
            .AppendLine("          LEFT JOIN TiposComprobantes TC ON TC.IdTipoComprobante = CCP.IdTipoComprobante")
            .AppendLine("          LEFT JOIN Empleados V ON V.IdEmpleado = " & columnaVendedor)
            .AppendLine("          LEFT JOIN Categorias CAT ON CAT.IdCategoria = " & columnaCategoria)
            .AppendLine("          LEFT JOIN Localidades LOC ON LOC.IdLocalidad = C.IdLocalidad")
            ' The expense is found either through the voucher itself or, for an applied receipt,
            ' through its second voucher reference. For any other voucher, E and everything joined
            ' from it are NULL.
            .AppendLine("          LEFT JOIN Expensas E ON E.IdExpensa = CASE WHEN CCP.IdTipoComprobante = 'EXPENSA' THEN CCP.NumeroComprobante")
            .AppendLine("                                                   WHEN CCP.IdTipoComprobante2 = 'EXPENSA' THEN CCP.NumeroComprobante2 END")
            .AppendLine("          LEFT JOIN Inmuebles I ON I.IdInmueble = E.IdInmueble")
            ' Liquidaciones is joined by period alone, so TotalLiquidacion is the total of the
            ' settlement for the expense's period.
            .AppendLine("          LEFT JOIN Liquidaciones L ON L.PeriodoLiquidacion = E.PeriodoLiquidacion")
            .AppendLine("         WHERE CCP.IdSucursal = @sucursal")
        End With
        ' filtro appends an AND condition to the inner WHERE. When a parameter name is given, it
        ' also appends that name and its value to pares; fixed conditions pass Nothing and add no
        ' parameter.
        Dim filtro = Sub(condicion As String, parametro As String, valor As Object)
                         sql.AppendLine("           AND " & condicion)
                         If parametro IsNot Nothing Then pares.AddRange({parametro, valor})
                     End Sub
        ' The date range applies only when fechaDesde is set, and then both bounds apply. A
        ' fechaHasta given alone is ignored.
        If fechaDesde > Date.MinValue Then
            filtro("CC.Fecha >= @desde", "@desde", fechaDesde.Date)
            ' The upper bound is the day after fechaHasta, compared exclusively, so every voucher
            ' dated on fechaHasta is kept whatever its time of day.
            filtro("CC.Fecha < @hasta", "@hasta", fechaHasta.Date.AddDays(1))
        End If
        If idVendedor > 0 Then filtro(columnaVendedor & " = @vendedor", "@vendedor", idVendedor)
        If idCliente > 0 Then filtro("CC.IdCliente = @cliente", "@cliente", idCliente)
        If Not String.IsNullOrEmpty(idTipoComprobante) Then filtro("CCP.IdTipoComprobante = @tipo", "@tipo", idTipoComprobante)
        ' SOLOSALDO keeps installments with any nonzero balance, negative ones included.
        ' excluirSaldosNegativos, further down, removes the negative ones.
        If saldos = "SOLOSALDO" Then filtro("CCP.SaldoCuota <> 0", Nothing, Nothing)
        ' An installment due today does not count as overdue, because the comparison is strictly
        ' before today.
        If vencidos = "SOLOVENCIDOS" Then filtro("CCP.FechaVencimiento < @hoy", "@hoy", Date.Today)
        If Not String.IsNullOrEmpty(idZonaGeografica) Then filtro("C.IdZonaGeografica = @zona", "@zona", idZonaGeografica)
        If idCategoria > 0 Then filtro(columnaCategoria & " = @categoria", "@categoria", idCategoria)
        ' TC is a left join, so with SI or NO a voucher type missing from TiposComprobantes has
        ' NULL there and its rows are dropped. The same holds for the grupo, excluirAnticipos and
        ' excluirPreComprobantes filters.
        If grabanLibro = "SI" Then filtro("TC.GrabaLibro = 1", Nothing, Nothing)
        If grabanLibro = "NO" Then filtro("TC.GrabaLibro = 0", Nothing, Nothing)
        If Not String.IsNullOrEmpty(grupo) Then filtro("TC.Grupo = @grupo", "@grupo", grupo)
        If excluirSaldosNegativos = "SI" Then filtro("CCP.SaldoCuota >= 0", Nothing, Nothing)
        If excluirAnticipos = "SI" Then filtro("TC.EsAnticipo = 0", Nothing, Nothing)
        If excluirPreComprobantes = "SI" Then filtro("TC.EsPreElectronico = 0", Nothing, Nothing)
        If Not String.IsNullOrEmpty(provincia) Then filtro("LOC.IdProvincia = @provincia", "@provincia", provincia)
        ' This filters on the expense's lot, so when idInmueble is set only rows joined to an
        ' expense remain.
        If idInmueble > 0 Then filtro("E.IdInmueble = @inmueble", "@inmueble", idInmueble)
        ' Closes the inner query as D, after every filter has been added to its WHERE.
        sql.AppendLine("       ) D")
        ' Sorting by IdCliente after the name keeps two clients with the same name apart. Each
        ' client's installments then follow in date, voucher and installment order.
        sql.AppendLine(" ORDER BY D.NombreCliente, D.IdCliente, D.Fecha, D.NumeroComprobante, D.CuotaNumero")
        ' The statement runs through EjecutaConConexion on this rule's DataAccess, with pares
        ' passed as a flat name/value array.
        Return EjecutaConConexion(Function() Brivitia.SqlServer.ConsultarConParametros(da, sql.ToString(), pares.ToArray()))
    End Function

    ''' <summary>
    ''' The same statement by the client's account (IdClienteCtaCte): these programs keep each client's vouchers on its
    ''' own account, so it is GetDetalle's.
    ''' </summary>
    Public Function GetDetalleIdClienteCtaCte(ByVal idSucursal As Integer, ByVal fechaDesde As Date, ByVal fechaHasta As Date, ByVal idVendedor As Integer,
                                              ByVal idCliente As Long, ByVal idTipoComprobante As String, ByVal saldos As String, ByVal vencidos As String,
                                              ByVal idZonaGeografica As String, ByVal idCategoria As Integer, ByVal grabanLibro As String, ByVal grupo As String,
                                              ByVal excluirSaldosNegativos As String, ByVal excluirAnticipos As String, ByVal excluirPreComprobantes As String,
                                              ByVal provincia As String, ByVal verCategoria As String, ByVal verVendedor As String, ByVal verMinutas As String,
                                              ByVal idInmueble As Integer) As DataTable
        ' Forwards every argument unchanged, so both methods return the same rows.
        Return GetDetalle(idSucursal, fechaDesde, fechaHasta, idVendedor, idCliente, idTipoComprobante, saldos, vencidos, idZonaGeografica, idCategoria,
                          grabanLibro, grupo, excluirSaldosNegativos, excluirAnticipos, excluirPreComprobantes, provincia, verCategoria, verVendedor,
                          verMinutas, idInmueble)
    End Function

End Class

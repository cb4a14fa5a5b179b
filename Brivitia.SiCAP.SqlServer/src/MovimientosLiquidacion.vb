Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The queries read ComprasLiquidaciones. A row counts as pending while PeriodoLiquidacion is NULL,
''' and as settled once it holds a period in yyyyMM form such as 202403, which is how
''' GetComparativoMensual parses it.
''' </summary>
Public Class MovimientosLiquidacion
    Inherits Brivitia.SqlServer.Comunes

#Region "Constructores"

    Sub New(ByVal da As DataAccess)
        MyBase.new(da)

    End Sub

#End Region

#Region "Métodos Públicos"

    ''' <summary>
    ''' Inserts one movement. The twelve listed columns are matched by position, with Orden before
    ''' IdConcepto in both lists.
    ''' </summary>
    Public Sub MovimientosLiquidaciones_I(ByVal IdSucursal As Integer,
                             ByVal IdTipoComprobante As String,
                             ByVal Letra As String,
                             ByVal CentroEmisor As Integer,
                             ByVal NumeroComprobante As Long,
                             ByVal idProveedor As Long,
                             ByVal IdConcepto As Integer,
                             ByVal Orden As Long,
                             ByVal ImporteALiquidar As Decimal,
                             ByVal Liquidado As Boolean
                             )
        Dim stb As New Text.StringBuilder("")
        With stb
            .AppendLine("INSERT INTO MovimientosLiquidaciones ")
            .AppendLine("           (IdSucursal")
            .AppendLine("           ,IdTipoComprobante")
            .AppendLine("           ,Letra")
            .AppendLine("           ,CentroEmisor")
            .AppendLine("           ,NumeroComprobante")
            .AppendLine("           ,idProveedor")
            .AppendLine("           ,Orden")
            .AppendLine("           ,IdConcepto")
            .AppendLine("           ,ImporteALiquidar")
            .AppendLine("           ,FechaLiquidacion")
            .AppendLine("           ,Liquidado")
            .AppendLine("           ,PeriodoLiquidacion")
            .AppendLine(") VALUES ")
            ' Numbers are joined with &, so VB converts them to text, and integers carry no
            ' decimal separator. The Decimal amount uses invariant culture, so 1500.75 stays
            ' "1500.75".
            .Append(" ( " & IdSucursal & "")
            .Append(" , '" & Replace(IdTipoComprobante, "'", "''") & "'")
            .Append(" , '" & Replace(Letra, "'", "''") & "'")
            .Append(" , " & CentroEmisor)
            .Append(" , " & NumeroComprobante)
            .Append(" , " & idProveedor)
            .Append(" , " & Orden)
            .Append(" , " & IdConcepto.ToString)
            .Append(" , " & ImporteALiquidar.ToString(System.Globalization.CultureInfo.InvariantCulture))
            ' FechaLiquidacion and PeriodoLiquidacion start as NULL. AppendLine ends this line,
            ' and the AppendFormat fragment continues on the next.
            .AppendLine(", NULL ")
            .AppendFormat(" ,{0}", GetStringFromBoolean(Liquidado))
            .Append(" , NULL")
            .Append(")")
        End With

        'Ejecuto la accion
        Execute(stb.ToString)

        ' Sincroniza_I receives the exact statement just executed, so both calls must keep using
        ' the same builder text.
        Sincroniza_I(stb.ToString, "MovimientosLiquidaciones")
    End Sub

    ''' <summary>
    ''' Totals pending movements (PeriodoLiquidacion NULL) per rubro, concept and provider. The
    ''' inner joins drop any movement whose concept, rubro or provider has no matching row. There is
    ''' no ORDER BY, so the row order is left to the server.
    ''' </summary>
    Public Function GetMovimientosLiquidaciones() As DataTable
        Dim stb As New Text.StringBuilder("")

        With stb
            .AppendLine(" SELECT R.IdRubroConcepto, ")
            .AppendLine(" R.NombreRubroConcepto Rubro, ")
            .AppendLine(" ML.IdConcepto, ")
            .AppendLine(" C.NombreConcepto Concepto, ")
            .AppendLine(" ML.idProveedor, ")
            .AppendLine(" P.NombreProveedor Proveedor, ")
            .AppendLine(" SUM(ML.ImporteALiquidar) Importe")
            .AppendLine(" FROM ComprasLiquidaciones ML ")
            .AppendLine(" INNER JOIN Conceptos C ON ML.IdConcepto = C.IdConcepto ")
            .AppendLine(" INNER JOIN RubrosConceptos R ON C.IdRubroConcepto = R.IdRubroConcepto ")
            .AppendLine(" INNER JOIN Proveedores P ON ML.idProveedor = P.idProveedor ")
            .AppendLine(" WHERE ML.PeriodoLiquidacion is null")
            .AppendLine(" GROUP BY R.IdRubroConcepto, R.NombreRubroConcepto, ML.IdConcepto, C.NombreConcepto , ML.idProveedor, P.NombreProveedor")
        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Gives the same totals as GetMovimientosLiquidaciones, but for one settled period such as
    ''' 202403.
    ''' </summary>
    Public Function GetUltimaLiquidacion(ByVal Periodo As Integer) As DataTable
        Dim stb As New Text.StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT R.IdRubroConcepto, ")
            .AppendLine(" R.NombreRubroConcepto Rubro, ")
            .AppendLine(" ML.IdConcepto, ")
            .AppendLine(" C.NombreConcepto Concepto, ")
            .AppendLine(" ML.idProveedor, ")
            .AppendLine(" P.NombreProveedor Proveedor, ")
            .AppendLine(" SUM(ML.ImporteALiquidar) Importe")
            .AppendLine(" FROM ComprasLiquidaciones ML ")
            .AppendLine(" INNER JOIN Conceptos C ON ML.IdConcepto = C.IdConcepto ")
            .AppendLine(" INNER JOIN RubrosConceptos R ON C.IdRubroConcepto = R.IdRubroConcepto ")
            .AppendLine(" INNER JOIN Proveedores P ON ML.idProveedor = P.idProveedor ")
            .AppendLine(" WHERE ML.PeriodoLiquidacion = " & Periodo.ToString)
            .AppendLine(" GROUP BY R.IdRubroConcepto, R.NombreRubroConcepto, ML.IdConcepto, C.NombreConcepto, ML.idProveedor, P.NombreProveedor ")
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Grouping uses the CASE expressions, so providers are split out only where the concept has
    ''' ImprimeProveedor 'True'. Take a concept with provider 5 at 100 and provider 7 at 50: it
    ''' gives two rows when the flag is 'True', and otherwise one row with a NULL provider and
    ''' Importe 150.
    ''' </summary>
    Public Function GetLiquidacion(ByVal Periodo As Integer) As DataTable

        Dim stb As New Text.StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT R.IdRubroConcepto ")
            .AppendLine("      ,R.NombreRubroConcepto Rubro")
            .AppendLine("      ,ML.IdConcepto")
            .AppendLine("      ,C.NombreConcepto Concepto")
            .AppendLine("      ,(CASE WHEN C.ImprimeProveedor='True' THEN ML.idProveedor ELSE NULL END) AS idProveedor")
            .AppendLine("      ,(CASE WHEN C.ImprimeProveedor='True' THEN P.NombreProveedor ELSE NULL END) AS Proveedor")
            .AppendLine("      ,C.ImprimeProveedor")
            .AppendLine("      ,SUM(ML.ImporteALiquidar) Importe")
            .AppendLine(" FROM ComprasLiquidaciones ML ")
            .AppendLine(" INNER JOIN Conceptos C ON ML.IdConcepto = C.IdConcepto ")
            .AppendLine(" INNER JOIN RubrosConceptos R ON C.IdRubroConcepto = R.IdRubroConcepto ")
            .AppendLine(" INNER JOIN Proveedores P ON ML.idProveedor = P.idProveedor ")
            .AppendLine(" WHERE ML.PeriodoLiquidacion = " & Periodo.ToString)
            .AppendLine(" GROUP BY R.IdRubroConcepto, R.NombreRubroConcepto, ML.IdConcepto, C.NombreConcepto ")
            ' GROUP BY repeats the full CASE expressions because SQL Server does not accept a
            ' select-list alias there.
            .AppendLine("       , (CASE WHEN C.ImprimeProveedor='True' THEN ML.idProveedor ELSE NULL END) ")
            .AppendLine("       , (CASE WHEN C.ImprimeProveedor='True' THEN P.NombreProveedor ELSE NULL END), C.ImprimeProveedor  ")
            .AppendLine(" ORDER BY R.NombreRubroConcepto, C.NombreConcepto")
        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Gives the same result as GetLiquidacion, summed over an inclusive period range. Both ends
    ''' are compared as numbers, so 202311 to 202402 covers 202311, 202312, 202401 and 202402. A
    ''' Desde greater than Hasta returns no rows.
    ''' </summary>
    Public Function GetLiquidacionInforme(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer) As DataTable

        Dim stb As New Text.StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT R.IdRubroConcepto ")
            .AppendLine("      ,R.NombreRubroConcepto Rubro")
            .AppendLine("      ,ML.IdConcepto")
            .AppendLine("      ,C.NombreConcepto Concepto")
            .AppendLine("      ,(CASE WHEN C.ImprimeProveedor='True' THEN ML.idProveedor ELSE NULL END) AS idProveedor")
            .AppendLine("      ,(CASE WHEN C.ImprimeProveedor='True' THEN P.NombreProveedor ELSE NULL END) AS Proveedor")
            .AppendLine("      ,C.ImprimeProveedor")
            .AppendLine("      ,SUM(ML.ImporteALiquidar) Importe")
            .AppendLine(" FROM ComprasLiquidaciones ML ")
            .AppendLine(" INNER JOIN Conceptos C ON ML.IdConcepto = C.IdConcepto ")
            .AppendLine(" INNER JOIN RubrosConceptos R ON C.IdRubroConcepto = R.IdRubroConcepto ")
            .AppendLine(" INNER JOIN Proveedores P ON ML.idProveedor = P.idProveedor ")
            .AppendLine(" WHERE ML.PeriodoLiquidacion >= " & PeriodoDesde.ToString)
            .AppendLine(" AND ML.PeriodoLiquidacion <= " & PeriodoHasta.ToString)
            .AppendLine(" GROUP BY R.IdRubroConcepto, R.NombreRubroConcepto, ML.IdConcepto, C.NombreConcepto ")
            .AppendLine("       , (CASE WHEN C.ImprimeProveedor='True' THEN ML.idProveedor ELSE NULL END) ")
            .AppendLine("       , (CASE WHEN C.ImprimeProveedor='True' THEN P.NombreProveedor ELSE NULL END), C.ImprimeProveedor  ")
            .AppendLine(" ORDER BY R.NombreRubroConcepto, C.NombreConcepto")
        End With

        Return GetDataTable(stb.ToString)

    End Function


    ''' <summary>
    ''' Returns detail rows with optional filters. A PeriodoLiquidacion of 0 or less selects pending
    ''' rows. Each later filter is skipped when its argument is 0 or less, or null or empty, so (0,
    ''' 0, 0, "", "", 0, 0) lists every pending movement.
    ''' </summary>
    Public Function GetLiquidacionDetallada(ByVal PeriodoLiquidacion As Integer, ByVal IdConcepto As Integer, ByVal idProveedor As Long, ByVal IdTipoComprobante As String, ByVal Letra As String, ByVal EmisorComprobante As Integer, ByVal NumeroComprobante As Long) As DataTable

        Dim stb As New Text.StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT ML.IdSucursal")
            .AppendLine("      ,R.IdRubroConcepto ")
            .AppendLine("      ,R.NombreRubroConcepto")
            .AppendLine("      ,ML.IdConcepto")
            .AppendLine("      ,C.NombreConcepto")
            .AppendLine("      ,P.NombreProveedor")
            .AppendLine("      ,ML.IdTipoComprobante")
            .AppendLine("      ,TC.DescripcionAbrev AS NombreTipoComprobante")
            .AppendLine("      ,ML.Letra")
            .AppendLine("      ,ML.CentroEmisor")
            .AppendLine("      ,ML.NumeroComprobante")
            .AppendLine("      ,ML.idProveedor")
            .AppendLine("      ,ML.ImporteALiquidar")
            .AppendLine("      ,ML.PeriodoLiquidacion")
            .AppendLine("  FROM ComprasLiquidaciones ML ")
            ' This inner join means movements whose type has no row in TiposComprobantes are not
            ' listed.
            .AppendLine(" INNER JOIN TiposComprobantes TC ON TC.IdTipoComprobante = ML.IdTipoComprobante ")
            .AppendLine(" INNER JOIN Proveedores P ON ML.idProveedor = P.idProveedor ")
            .AppendLine(" INNER JOIN Conceptos C ON ML.IdConcepto = C.IdConcepto ")
            .AppendLine(" INNER JOIN RubrosConceptos R ON C.IdRubroConcepto = R.IdRubroConcepto ")
            If PeriodoLiquidacion > 0 Then
                .AppendLine(" WHERE ML.PeriodoLiquidacion = " & PeriodoLiquidacion.ToString)
            Else
                .AppendLine(" WHERE ML.PeriodoLiquidacion IS NULL")
            End If
            ' A WHERE is always written just above, so every optional filter can start with AND.
            If IdConcepto > 0 Then
                .AppendLine("   AND ML.IdConcepto = " & IdConcepto.ToString)
            End If
            If idProveedor > 0 Then
                .AppendLine("   AND ML.idProveedor = " & idProveedor.ToString)
            End If
            If Not String.IsNullOrEmpty(IdTipoComprobante) Then
                ' vbTab is only whitespace. The value is quote-doubled like the other string
                ' filters.
                .AppendLine(vbTab & " AND ML.IdTipoComprobante = '" & Replace(IdTipoComprobante, "'", "''") & "'")
            End If
            If Not String.IsNullOrEmpty(Letra) Then
                .AppendLine(vbTab & " AND ML.Letra = '" & Replace(Letra, "'", "''") & "'")
            End If
            If EmisorComprobante > 0 Then
                .AppendLine("   AND ML.CentroEmisor = " & EmisorComprobante.ToString)
            End If
            If NumeroComprobante > 0 Then
                .AppendLine("   AND ML.NumeroComprobante = " & NumeroComprobante.ToString)
            End If

            .AppendLine(" ORDER BY R.NombreRubroConcepto, C.NombreConcepto, P.NombreProveedor, ML.IdTipoComprobante, TC.DescripcionAbrev, ML.Letra, ML.CentroEmisor, ML.NumeroComprobante")
        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Builds a pivot with one column per month. Mes1 is PeriodoDesde and each later column is the
    ''' following month. Unused columns up to Mes12 are constant 0, and Total and Promedio are
    ''' computed over the row.
    ''' </summary>
    Public Function GetComparativoMensual(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer, ByVal IdConcepto As Integer, ByVal idProveedor As Long) As DataTable

        ' Each period is split into its first four and last two digits, so 202311 becomes
        ' "2023-11-01".
        Dim FechaDesde As Date = Date.Parse(Left(PeriodoDesde.ToString, 4) & "-" & Right(PeriodoDesde.ToString, 2) & "-01")
        Dim FechaHasta As Date = Date.Parse(Left(PeriodoHasta.ToString, 4) & "-" & Right(PeriodoHasta.ToString, 2) & "-01")
        ' Both ends are counted: 202311 to 202402 gives a DateDiff of 3, plus 1 makes 4 months.
        Dim cantidadMeses As Long = DateDiff(DateInterval.Month, FechaDesde, FechaHasta) + 1

        Dim stb As New Text.StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("SELECT NombreRubroConcepto, IdRubroConcepto")
            .AppendLine("      ,NombreConcepto, IdConcepto")
            .AppendLine("      ,SUM(Mes1) AS Mes1, SUM(Mes2) AS Mes2, SUM(Mes3) AS Mes3")
            .AppendLine("      ,SUM(Mes4) AS Mes4, SUM(Mes5) AS Mes5, SUM(Mes6) AS Mes6, SUM(Mes7) AS Mes7")
            .AppendLine("      ,SUM(Mes8) AS Mes8, SUM(Mes9) AS Mes9, SUM(Mes10) AS Mes10")
            .AppendLine("      ,SUM(Mes11) AS Mes11, SUM(Mes12) AS Mes12")
            .AppendLine("      ,SUM(Mes1+Mes2+Mes3+Mes4+Mes5+Mes6+Mes7+Mes8+Mes9+Mes10+Mes11+Mes12) AS Total")
            ' Promedio divides the twelve-column total by the month count and rounds to two
            ' decimals. For example, 1000 over 4 months gives 250.00.
            .AppendLine("      ,ROUND(SUM(Mes1+Mes2+Mes3+Mes4+Mes5+Mes6+Mes7+Mes8+Mes9+Mes10+Mes11+Mes12)/" & cantidadMeses.ToString & ",2) AS Promedio")
            .AppendLine("  FROM")
            .AppendLine("( ")
            .AppendLine("SELECT R.NombreRubroConcepto, R.IdRubroConcepto")
            .AppendLine("      ,C.NombreConcepto, ML.IdConcepto")
            ' FechaDesde advances one month per column, so in the example Mes1 to Mes4 test
            ' 202311, 202312, 202401 and 202402. It no longer holds the start after the loop,
            ' which is why the WHERE uses PeriodoDesde.
            For i As Long = 1 To cantidadMeses
                .AppendLine(" ,CASE ML.PeriodoLiquidacion")
                ' A CASE around SUM works because the inner query also groups by
                ' PeriodoLiquidacion. Each inner row therefore holds one period's total in exactly
                ' one MesN column and 0 in the others.
                .AppendLine("      WHEN " & FechaDesde.ToString("yyyyMM") & " Then SUM(ML.ImporteALiquidar)")
                .AppendLine("      ELSE 0 ")
                .AppendLine(" END Mes" & i.ToString)
                FechaDesde = FechaDesde.AddMonths(1)
            Next
            ' Pads the remaining columns with 0 so the outer query can always reference Mes1
            ' through Mes12. With four months, Mes5 to Mes12 are 0.
            For i As Long = (cantidadMeses + 1) To 12
                .AppendLine(" ,0 AS Mes" & i.ToString)
            Next
            .AppendLine("  FROM ComprasLiquidaciones ML ")
            .AppendLine(" INNER JOIN Conceptos C ON ML.IdConcepto = C.IdConcepto ")
            .AppendLine(" INNER JOIN RubrosConceptos R ON C.IdRubroConcepto = R.IdRubroConcepto ")
            .AppendLine(" WHERE ML.PeriodoLiquidacion BETWEEN " & PeriodoDesde.ToString & " AND " & PeriodoHasta.ToString)
            If IdConcepto > 0 Then
                .AppendLine("   AND ML.IdConcepto = " & IdConcepto.ToString)
            End If
            If idProveedor > 0 Then
                .AppendLine("   AND ML.idProveedor = " & idProveedor.ToString)
            End If
            .AppendLine(" GROUP BY R.NombreRubroConcepto, R.IdRubroConcepto, C.NombreConcepto, ML.IdConcepto, ML.PeriodoLiquidacion")
            .AppendLine(") Detalle")
            ' The outer grouping drops the period and sums the inner rows, giving one row per
            ' concept with every month side by side.
            .AppendLine("GROUP BY NombreRubroConcepto, IdRubroConcepto, NombreConcepto, IdConcepto")
        End With
        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Closes every pending movement at once. All rows with PeriodoLiquidacion NULL get the given
    ''' period, Liquidado true, and the date as formatted by ObtenerFecha.
    ''' </summary>
    Public Sub ActualizarMovimientosSinLiquidar(ByVal PeriodoLiquidacion As Integer, ByVal FechaLiquidacion As Date)
        Dim stb As New Text.StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("UPDATE ComprasLiquidaciones ")
            .AppendLine("SET FechaLiquidacion = '" & ObtenerFecha(FechaLiquidacion, True, False) & "'")
            .AppendLine("  , Liquidado = " & GetStringFromBoolean(True))
            .AppendLine("  , PeriodoLiquidacion = " & PeriodoLiquidacion.ToString)
            .AppendLine("WHERE PeriodoLiquidacion is null")
        End With

        Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Reverses a closing: rows of the given period go back to pending with no date or period. They
    ''' are then picked up again by GetMovimientosLiquidaciones and by the next
    ''' ActualizarMovimientosSinLiquidar. This UPDATE is sent through GetDataTable rather than
    ''' Execute.
    ''' </summary>
    Public Function ActualizarMovimientosLiquidados(ByVal periodo As Integer) As DataTable
        Dim stb As New Text.StringBuilder("")
        With stb
            .Length = 0
            .AppendLine("UPDATE ComprasLiquidaciones ")
            .AppendLine(" SET FechaLiquidacion = NULL")
            .AppendLine("    ,Liquidado = " & GetStringFromBoolean(False))
            .AppendLine("    ,PeriodoLiquidacion = NULL ")
            .AppendLine(" WHERE PeriodoLiquidacion = " & periodo.ToString)
        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Deletes the movement matching all eight condition columns, with the text values
    ''' quote-doubled.
    ''' </summary>
    Public Sub EliminarMovLiquidacion(ByVal IdSucursal As Integer,
                                       ByVal IdTipoComprobante As String,
                                       ByVal Letra As String,
                                       ByVal CentroEmisor As Integer,
                                       ByVal NumeroComprobante As Long,
                                       ByVal idProveedor As Long,
                                       ByVal IdConcepto As Integer,
                                       ByVal Orden As Long,
                                       ByVal OrdenLiquidacion As Long)
        Dim stb As New Text.StringBuilder("")

        With stb
            .AppendLine("DELETE FROM ComprasLiquidaciones ")
            .AppendLine(" WHERE IdSucursal = " & IdSucursal.ToString)
            .AppendLine("   AND idTipoComprobante = '" & Replace(IdTipoComprobante, "'", "''") & "'")
            .AppendLine("   AND Letra = '" & Replace(Letra, "'", "''") & "'")
            .AppendLine("   AND CentroEmisor = " & CentroEmisor.ToString)
            .AppendLine("   AND NumeroComprobante = " & NumeroComprobante.ToString)
            .AppendLine("   AND idProveedor = " & idProveedor.ToString)
            .AppendLine("   AND Orden = " & Orden.ToString)
            .AppendLine("   AND IdConcepto = " & IdConcepto.ToString)
        End With

        'Ejecuto la accion
        Execute(stb.ToString)

        Sincroniza_I(stb.ToString, "MovimientosLiquidaciones")
    End Sub


#End Region

End Class

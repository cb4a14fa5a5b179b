''' <summary>
''' Builds SQL queries over purchase documents for one branch and runs them through the DataAccess
''' held in `da`, returning each result as a DataTable. The constructors only decide which
''' DataAccess that is; after construction the query methods share no other state and can be called
''' in any order. Each method appends a fixed SELECT and then adds a WHERE clause only for filters
''' holding a non-default value. The date range is added only when Desde is later than 1901. Two
''' methods read Movimientos, and two read ComprasProductos lines joined to their Compras header,
''' where the global PasajeComprasIncluyeImpuestos setting decides whether taxes are counted in the
''' amounts.
''' </summary>
Public Class Compras
    Inherits Brivitia.Reglas.Compras

#Region "Constructores"

    ''' <summary>
    ''' Sets the entity name and gives the instance its own DataAccess, so every query method has a
    ''' `da` to run against.
    ''' </summary>
    Public Sub New()
        Me.NombreEntidad = "Compras"
        da = New Brivitia.Datos.DataAccess()
    End Sub
    ''' <summary>
    ''' Lets the caller supply the DataAccess, so these queries run through the same object the
    ''' caller already uses.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        ' Runs the default constructor first so NombreEntidad is still set; the DataAccess it
        ' creates is replaced on the next line.
        Me.New()
        da = accesoDatos
    End Sub

#End Region

#Region "Metodos Generador"

#End Region

#Region "Otros Metodos"
    ''' <summary>
    ''' Lists the movements of one branch with supplier, voucher type, payment form and fiscal
    ''' category names, optionally narrowed by date, supplier, voucher type, payment form and the
    ''' voucher type's GrabaLibro/AfectaCaja flags.
    ''' </summary>
    Public Function GetMovimientos(ByVal IdSucursal As Integer, _
                                   ByVal Desde As DateTime, _
                                   ByVal Hasta As DateTime, _
                                   Optional ByVal TipoDocProveedor As String = "", _
                                   Optional ByVal NroDocProveedor As Long = 0&, _
                                   Optional ByVal GrabaLibro As String = "TODOS", _
                                   Optional ByVal AfectaCaja As String = "TODOS", _
                                   Optional ByVal IdTipoComprobante As String = "", _
                                   Optional ByVal IdFormaDePago As Integer = 0) As DataTable

        Dim sql As New Text.StringBuilder("")
        With sql
            .Length = 0
            .AppendLine("SELECT M.IdSucursal")
            .AppendLine("      ,M.IdTipoComprobante")
            .AppendLine("      ,TC.DescripcionAbrev AS NombreTipoComprobante")
            .AppendLine("      ,M.Letra")
            .AppendLine("      ,M.CentroEmisor")
            .AppendLine("      ,M.NumeroComprobante")
            .AppendLine("      ,M.Fecha")
            .AppendLine("      ,P.NombreProveedor")
            .AppendLine("      ,M.TipoDocProveedor")
            .AppendLine("      ,M.NroDocProveedor")
            .AppendLine("      ,M.IdFormasPago")
            .AppendLine("      ,VFP.DescripcionFormasPago AS FormaDePago")
            ' Collapses the three taxed net buckets into one Neto column; for example, Neto210 =
            ' 100, Neto105 = 50 and Neto270 = 0 give Neto = 150, while NetoNoGravado stays
            ' separate.
            .AppendLine("      ,(M.Neto210 + M.Neto105 + M.Neto270) AS Neto")
            .AppendLine("      ,M.NetoNoGravado")
            .AppendLine("      ,M.DescuentoRecargo")
            .AppendLine("      ,M.Iva105")
            .AppendLine("      ,M.Iva210")
            .AppendLine("      ,M.Iva270")
            .AppendLine("      ,M.PercepcionIVA")
            .AppendLine("      ,M.PercepcionIB")
            .AppendLine("      ,M.PercepcionGanancias")
            .AppendLine("      ,M.PercepcionVarias")
            .AppendLine("      ,M.ImporteTotal")
            .AppendLine("      ,CF.NombreCategoriaFiscalAbrev AS NombreCategoriaFiscal")
            .AppendLine("      ,P.CuitProveedor AS Cuit")
            .AppendLine("      ,M.Observacion")
            .AppendLine("  FROM Movimientos M ")
            ' These are inner joins, so a movement with no matching supplier, fiscal category,
            ' voucher type or payment form is left out of the result entirely.
            .AppendLine("  INNER JOIN Proveedores P ON M.TipoDocProveedor = P.TipoDocProveedor AND M.NroDocProveedor = P.NroDocProveedor ")
            .AppendLine("  INNER JOIN CategoriasFiscales CF ON CF.IdCategoriaFiscal = M.IdCategoriaFiscal ")
            .AppendLine("  INNER JOIN TiposComprobantes TC ON TC.IdTipoComprobante = M.IdTipoComprobante ")
            .AppendLine("  INNER JOIN VentasFormasPago VFP ON VFP.IdFormasPago = M.IdFormasPago ")
            ' The branch filter is always present, so each later optional clause can start with
            ' AND.
            .AppendLine("  WHERE M.IdSucursal = " & IdSucursal.ToString)
            ' A Desde at or before 1901, such as an unset DateTime, turns off the whole date
            ' range, and Hasta is then ignored too.
            If Desde > Date.Parse("01/01/1901") Then
                ' Style 120 cut to 11 characters keeps only the date part, so the comparison
                ' ignores the time of day and a movement late on the Hasta day still matches.
                .AppendLine("     AND CONVERT(varchar(11), M.fecha, 120) >= '" & Desde.ToString("yyyy-MM-dd") & "'")
                .AppendLine("     AND CONVERT(varchar(11), M.fecha, 120) <= '" & Hasta.ToString("yyyy-MM-dd") & "'")
            End If
            ' Supplier type and number are filtered as a pair keyed on the type alone: a type with
            ' the default number 0 filters on number 0, and a number without a type is ignored.
            If Not String.IsNullOrEmpty(TipoDocProveedor) Then
                ' Doubling single quotes keeps a quote inside the value from ending the SQL string
                ' literal.
                .Append(vbTab & "AND M.TipoDocProveedor = '" & TipoDocProveedor.Replace("'", "''") & "'")
                .AppendLine(" AND M.NroDocProveedor = " & NroDocProveedor.ToString)
            End If
            If GrabaLibro <> "TODOS" Then
                .AppendLine("      AND TC.GrabaLibro = " & IIf(GrabaLibro = "SI", "1", "0").ToString)
            End If
            If AfectaCaja <> "TODOS" Then
                .AppendLine("      AND TC.AfectaCaja = " & IIf(AfectaCaja = "SI", "1", "0").ToString)
            End If
            If Not String.IsNullOrEmpty(IdTipoComprobante) Then
                .AppendLine(vbTab & " AND M.IdTipoComprobante = '" & IdTipoComprobante.Replace("'", "''") & "'")
            End If
            ' Zero or a negative id means no payment-form filter.
            If IdFormaDePago > 0 Then
                .AppendLine(vbTab & "AND M.IdFormasPago = " & IdFormaDePago.ToString)
            End If
            ' Sorting by date first, then by the full voucher key, gives a stable listing within
            ' each day.
            .AppendLine(vbTab & "ORDER BY CONVERT(varchar(11), M.fecha, 120), M.IdTipoComprobante, M.Letra, M.CentroEmisor, M.NumeroComprobante")
        End With

        ' Runs the finished statement through the DataAccess chosen at construction.
        Return da.GetDataTable(sql.ToString)

    End Function
    ''' <summary>
    ''' Returns one row per movement with the sum of its concept amounts applied, so a caller can
    ''' compare Aplicado with ImporteTotal for each voucher.
    ''' </summary>
    Public Function GetMovimientosPasaje(ByVal IdSucursal As Integer, _
                                         ByVal Desde As DateTime, _
                                         ByVal Hasta As DateTime, _
                                         Optional ByVal TipoDocProveedor As String = "", _
                                         Optional ByVal NroDocProveedor As Long = 0&, _
                                         Optional ByVal IdTipoComprobante As String = "") As DataTable

        Dim sql As New Text.StringBuilder("")
        With sql
            .Length = 0
            .AppendLine("SELECT M.IdSucursal")
            .AppendLine("      ,M.IdTipoComprobante")
            .AppendLine("      ,TC.DescripcionAbrev AS NombreTipoComprobante")
            .AppendLine("      ,M.Letra")
            .AppendLine("      ,M.CentroEmisor")
            .AppendLine("      ,M.NumeroComprobante")
            .AppendLine("      ,M.Fecha")
            .AppendLine("      ,P.NombreProveedor")
            .AppendLine("      ,M.TipoDocProveedor")
            .AppendLine("      ,M.NroDocProveedor")
            .AppendLine("      ,M.ImporteTotal")
            ' Summed per voucher by the GROUP BY below; for example, concepts applying 40 and 60
            ' to a voucher of 100 give Aplicado = 100.
            .AppendLine("      ,SUM(MC.MontoAplicado) AS Aplicado")
            .AppendLine("  FROM Movimientos M ")
            ' The join covers every voucher key column plus the supplier, so concepts are summed
            ' only against their own movement; because it is an inner join, movements without
            ' concepts do not appear.
            .AppendLine("  INNER JOIN MovimientosConceptos MC ON MC.IdSucursal = M.IdSucursal ")
            .AppendLine("    AND MC.IdTipoComprobante = M.IdTipoComprobante ")
            .AppendLine("    AND MC.Letra = M.Letra ")
            .AppendLine("    AND MC.CentroEmisor = M.CentroEmisor ")
            .AppendLine("    AND MC.NumeroComprobante = M.NumeroComprobante ")
            .AppendLine("    AND MC.TipoDocProveedor = M.TipoDocProveedor ")
            .AppendLine("    AND MC.NroDocProveedor = M.NroDocProveedor ")
            .AppendLine("  INNER JOIN Proveedores P ON M.TipoDocProveedor = P.TipoDocProveedor AND M.NroDocProveedor = P.NroDocProveedor ")
            .AppendLine("  INNER JOIN TiposComprobantes TC ON TC.IdTipoComprobante = M.IdTipoComprobante ")
            .AppendLine("  WHERE M.IdSucursal = " & IdSucursal.ToString)
            ' Same date rule as GetMovimientos: the range applies only when Desde is after 1901.
            If Desde > Date.Parse("01/01/1901") Then
                .AppendLine("     AND CONVERT(varchar(11), M.fecha, 120) >= '" & Desde.ToString("yyyy-MM-dd") & "'")
                .AppendLine("     AND CONVERT(varchar(11), M.fecha, 120) <= '" & Hasta.ToString("yyyy-MM-dd") & "'")
            End If
            If Not String.IsNullOrEmpty(TipoDocProveedor) Then
                .Append(vbTab & "AND M.TipoDocProveedor = '" & TipoDocProveedor.Replace("'", "''") & "'")
                .AppendLine(" AND M.NroDocProveedor = " & NroDocProveedor.ToString)
            End If
            If Not String.IsNullOrEmpty(IdTipoComprobante) Then
                ' Filtering on MC is equivalent to filtering on M here, because the join already
                ' forces both voucher types to be equal.
                .AppendLine(vbTab & " AND MC.IdTipoComprobante = '" & IdTipoComprobante.Replace("'", "''") & "'")
            End If
            ' Every non-aggregated column of the SELECT must be listed here so the SUM is taken
            ' per voucher.
            .AppendLine("GROUP BY M.IdSucursal, M.IdTipoComprobante, TC.DescripcionAbrev, M.Letra, ")
            .AppendLine("M.CentroEmisor, M.NumeroComprobante, M.Fecha, P.NombreProveedor, M.TipoDocProveedor, ")
            .AppendLine("M.NroDocProveedor, M.ImporteTotal ")
        End With

        Return da.GetDataTable(sql.ToString)

    End Function
    ''' <summary>
    ''' Returns the purchase lines still carrying a balance, with signed amounts, filtered by
    ''' branch, date, supplier, voucher flags, voucher type and concept category; only voucher types
    ''' marked IncluirEnExpensas are considered.
    ''' </summary>
    Public Function GetMovimientosConceptos(ByVal IdSucursal As Integer, ByVal Desde As DateTime, ByVal Hasta As DateTime, _
                                ByVal IdProveedor As Long, ByVal GrabaLibro As String, ByVal AfectaCaja As String, _
                                ByVal IdTipoComprobante As String, _
                                ByVal IdRubroConcepto As Integer) As DataTable

        Dim HabilitaRedistribucion As Boolean = False
        Dim sql As New System.Text.StringBuilder("")
        With sql
            .Length = 0
            .AppendLine("SELECT CP.IdSucursal")
            .AppendLine("      ,CP.IdTipoComprobante")
            .AppendLine("      ,TP.DescripcionAbrev AS NombreTipoComprobante")
            .AppendLine("      ,CP.Letra")
            .AppendLine("      ,CP.CentroEmisor")
            .AppendLine("      ,CP.NumeroComprobante")
            .AppendLine("      ,C.Fecha")
            .AppendLine("      ,P.NombreProveedor")
            .AppendLine("      ,CP.IdProveedor")
            .AppendLine("      ,CP.IdConcepto")
            .AppendLine("      ,CO.NombreConcepto")
            .AppendLine("      ,CP.Precio")
            .AppendLine("      ,CP.DescuentoRecargo")
            ' Multiplying by the voucher type's CoeficienteValores puts the line's sign and scale
            ' on the returned amounts, and the coefficient itself is also returned at the end of
            ' the row.
            .AppendLine("      ,CP.ImporteTotal * TP.CoeficienteValores AS ImporteTotal")
            .AppendLine("      ,CP.PorcentajeIVA")
            .AppendLine("      ,CP.IVA")
            ' Importe counts IVA only when PasajeComprasIncluyeImpuestos is on; with
            ' ImporteTotalNeto = 100, Iva = 21 and a coefficient of 1, Importe is 121 with the
            ' setting on and 100 with it off.
            If Brivitia.Reglas.Publicos.PasajeComprasIncluyeImpuestos = True Then
                If HabilitaRedistribucion = True Then
                    .AppendLine("      ,(CP.ImporteTotalNeto + CP.Iva + CP.ProporcionalImp) * TP.CoeficienteValores AS Importe")
                Else
                    .AppendLine("      ,(CP.ImporteTotalNeto + CP.Iva) * TP.CoeficienteValores AS Importe")
                End If
            Else
                .AppendLine("      ,(CP.ImporteTotalNeto * TP.CoeficienteValores) AS Importe")
            End If

            ' With taxes included and HabilitaRedistribucion off, ProporcionalImp is taken out of
            ' the balance; for example, MontoSaldo = 130 and ProporcionalImp = 9 give 121.
            If Brivitia.Reglas.Publicos.PasajeComprasIncluyeImpuestos = True Then
                If HabilitaRedistribucion = True Then
                    .AppendLine("      ,CP.MontoSaldo * TP.CoeficienteValores AS MontoSaldo")
                    .AppendLine("      ,CP.MontoSaldo * TP.CoeficienteValores AS MontoAplicar")
                Else
                    ' MontoSaldo and MontoAplicar are returned with the same value under two
                    ' column names.
                    .AppendLine("      ,((CP.MontoSaldo - CP.ProporcionalImp) * TP.CoeficienteValores) AS MontoSaldo")
                    .AppendLine("      ,((CP.MontoSaldo - CP.ProporcionalImp) * TP.CoeficienteValores) AS MontoAplicar")
                End If
            Else
                .AppendLine("      ,(CP.MontoSaldo * TP.CoeficienteValores) AS MontoSaldo")
                .AppendLine("      ,(CP.MontoSaldo * TP.CoeficienteValores) AS MontoAplicar")
            End If
            .AppendLine("      ,CP.Orden")
            .AppendLine("      ,TP.CoeficienteValores")
            ' Lines are joined to their Compras header on the full voucher key plus supplier,
            ' which supplies the date used for filtering and ordering.
            .AppendLine("     FROM ComprasProductos CP")
            .AppendLine("     INNER JOIN Compras C ON C.IdSucursal = CP.IdSucursal ")
            .AppendLine("     AND C.IdTipoComprobante = CP.IdTipoComprobante ")
            .AppendLine("     AND C.Letra = CP.Letra ")
            .AppendLine("     AND C.CentroEmisor = CP.CentroEmisor ")
            .AppendLine("     AND C.NumeroComprobante = CP.NumeroComprobante ")
            .AppendLine("     AND C.IdProveedor = CP.IdProveedor ")

            .AppendLine("   INNER JOIN Proveedores P ON C.IdProveedor = P.IdProveedor ")
            .AppendLine("   INNER JOIN TiposComprobantes TP ON TP.IdTipoComprobante = CP.IdTipoComprobante ")
            .AppendLine("   INNER JOIN Conceptos CO ON CP.IdConcepto = CO.IdConcepto ")
            ' Because this is an inner join, a concept without a valid category is dropped even
            ' when no category filter is given.
            .AppendLine("   INNER JOIN RubrosConceptos R ON CO.IdRubroConcepto = R.IdRubroConcepto")
            .AppendLine("   WHERE CP.IdSucursal = " & IdSucursal.ToString)
            ' Only voucher types flagged for IncluirEnExpensas are listed, whatever the other
            ' filters are.
            .AppendLine("     AND TP.IncluirEnExpensas = 1")
            If Desde > Date.Parse("01/01/1901") Then
                .AppendLine("     AND CONVERT(varchar(11), C.Fecha, 120) >= '" & Desde.ToString("yyyy-MM-dd") & "'")
                .AppendLine("     AND CONVERT(varchar(11), C.Fecha, 120) <= '" & Hasta.ToString("yyyy-MM-dd") & "'")
            End If
            ' Zero means all suppliers; here the supplier is a single id rather than the type and
            ' number pair used for Movimientos.
            If IdProveedor > 0 Then
                .AppendLine(" AND CP.IdProveedor = " & IdProveedor.ToString)
            End If
            If GrabaLibro <> "TODOS" Then
                .AppendLine("      AND TP.GrabaLibro = " & IIf(GrabaLibro = "SI", "1", "0").ToString)
            End If

            If AfectaCaja <> "TODOS" Then
                .AppendLine("      AND TP.AfectaCaja = " & IIf(AfectaCaja = "SI", "1", "0").ToString)
            End If
            If Not String.IsNullOrEmpty(IdTipoComprobante) Then
                .AppendLine(vbTab & " AND CP.IdTipoComprobante = '" & IdTipoComprobante.Replace("'", "''") & "'")
            End If
            ' Zero or less means all concept categories.
            If IdRubroConcepto > 0 Then
                .AppendLine(vbTab & "AND R.IdRubroConcepto = " & IdRubroConcepto.ToString)
            End If
            ' This test subtracts ProporcionalImp only when the MontoSaldo column above does.
            ' Rounding to 2 decimals treats a residue such as 0.004 as fully applied.
            If Brivitia.Reglas.Publicos.PasajeComprasIncluyeImpuestos = True AndAlso HabilitaRedistribucion = False Then
                .AppendLine("  AND ROUND(CP.MontoSaldo - CP.ProporcionalImp, 2) <> 0")
            Else
                .AppendLine("  AND ROUND(CP.MontoSaldo, 2) <> 0")
            End If
            .AppendLine(vbTab & "ORDER BY CONVERT(varchar(11), C.Fecha, 120), ")
            .AppendLine("     CP.IdTipoComprobante, ")
            .AppendLine("     CP.Letra, ")
            .AppendLine("     CP.CentroEmisor, ")
            .AppendLine("     CP.NumeroComprobante")
        End With

        Return da.GetDataTable(sql.ToString)
    End Function
    ''' <summary>
    ''' Finds whole vouchers with no amount applied yet: it totals each voucher's lines and keeps it
    ''' only when the total balance still equals the total amount.
    ''' </summary>
    Public Function GetMovimientosConceptosParaRedistribuir(ByVal IdSucursal As Integer, ByVal Desde As DateTime, ByVal Hasta As DateTime, _
                                   ByVal IdProveedor As Long, ByVal GrabaLibro As String, ByVal AfectaCaja As String, _
                                   ByVal IdTipoComprobante As String) As DataTable

        Dim sql As New Text.StringBuilder("")
        With sql
            .Length = 0
            .AppendLine("SELECT *")
            .AppendLine("  FROM (SELECT CP.IdSucursal")
            .AppendLine("			  ,CP.IdTipoComprobante")
            .AppendLine("			  ,TP.DescripcionAbrev AS NombreTipoComprobante")
            .AppendLine("			  ,CP.Letra")
            .AppendLine("			  ,CP.CentroEmisor")
            .AppendLine("			  ,CP.NumeroComprobante")
            .AppendLine("			  ,C.Fecha")
            .AppendLine("			  ,P.NombreProveedor")
            .AppendLine("			  ,CP.IdProveedor")
            ' Importe includes IVA and ProporcionalImp only when taxes are part of the transfer,
            ' so the equality test below compares like with like only when MontoSaldo was recorded
            ' on the same basis.
            If Brivitia.Reglas.Publicos.PasajeComprasIncluyeImpuestos = True Then
                .AppendLine("			  ,ROUND(SUM((CP.ImporteTotalNeto + CP.Iva + CP.ProporcionalImp)),2) AS Importe")
            Else
                .AppendLine("			  ,ROUND(SUM((CP.ImporteTotalNeto)),2) AS Importe")
            End If
            ' No CoeficienteValores is applied here, so these totals keep the stored signs, unlike
            ' GetMovimientosConceptos.
            .AppendLine("			  ,ROUND(SUM(CP.MontoSaldo), 2) AS MontoSaldo")
            .AppendLine("			 FROM ComprasProductos CP")
            .AppendLine("			 INNER JOIN Compras C ON C.IdSucursal = CP.IdSucursal ")
            .AppendLine("			 AND C.IdTipoComprobante = CP.IdTipoComprobante ")
            .AppendLine("			 AND C.Letra = CP.Letra ")
            .AppendLine("			 AND C.CentroEmisor = CP.CentroEmisor ")
            .AppendLine("			 AND C.NumeroComprobante = CP.NumeroComprobante ")
            .AppendLine("			 AND C.IdProveedor = CP.IdProveedor ")
            .AppendLine("		   INNER JOIN Proveedores P ON C.IdProveedor = P.IdProveedor ")
            .AppendLine("		   INNER JOIN TiposComprobantes TP ON TP.IdTipoComprobante = CP.IdTipoComprobante")
            ' All filters go inside the subquery, so they remove lines before the per-voucher
            ' totals are taken.
            .AppendLine("   WHERE CP.IdSucursal = " & IdSucursal.ToString)
            If Desde > Date.Parse("01/01/1901") Then
                .AppendLine("     AND CONVERT(varchar(11), C.Fecha, 120) >= '" & Desde.ToString("yyyy-MM-dd") & "'")
                .AppendLine("     AND CONVERT(varchar(11), C.Fecha, 120) <= '" & Hasta.ToString("yyyy-MM-dd") & "'")
            End If
            If IdProveedor > 0 Then
                .AppendLine(" AND CP.IdProveedor = " & IdProveedor.ToString)
            End If
            If GrabaLibro <> "TODOS" Then
                .AppendLine("      AND TP.GrabaLibro = " & IIf(GrabaLibro = "SI", "1", "0").ToString)
            End If

            If AfectaCaja <> "TODOS" Then
                .AppendLine("      AND TP.AfectaCaja = " & IIf(AfectaCaja = "SI", "1", "0").ToString)
            End If
            If Not String.IsNullOrEmpty(IdTipoComprobante) Then
                .AppendLine(vbTab & " AND CP.IdTipoComprobante = '" & IdTipoComprobante.Replace("'", "''") & "'")
            End If
            ' Grouping by the voucher key, date and supplier gives one row per voucher; the
            ' derived table reuses the alias CP, so the outer query reads the totals through that
            ' name.
            .AppendLine("		  GROUP BY CP.IdSucursal, CP.IdTipoComprobante, TP.DescripcionAbrev, CP.Letra, CP.CentroEmisor,")
            .AppendLine("		           CP.NumeroComprobante, C.Fecha, P.NombreProveedor, CP.IdProveedor) AS CP")
            ' Both sides are rounded to 2 decimals, so lines totaling 121 with a balance of 121
            ' are kept, while any applied amount, for example 10 leaving 111, drops the voucher.
            .AppendLine("   WHERE CP.MontoSaldo = CP.Importe")
            ' The ordering is applied to the grouped rows and matches the date-then-voucher-key
            ' order of the other listings.
            .AppendLine(vbTab & "ORDER BY CONVERT(varchar(11), CP.Fecha, 120), CP.IdTipoComprobante, CP.Letra, CP.CentroEmisor, CP.NumeroComprobante")
        End With

        Return da.GetDataTable(sql.ToString)

    End Function

#End Region

End Class

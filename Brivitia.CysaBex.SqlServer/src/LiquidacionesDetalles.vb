''' <summary>
''' Builds SQL Server statements as text and runs them through the inherited Execute and
''' GetDataTable, using the DataAccess passed to the constructor. Insert, update, delete and select
''' work on the LiquidacionesDetalle table, with rows keyed by period, rubro, concept and provider.
''' Three report queries read charges, purchases and their expense distribution for one period.
''' Every statement is assembled in a StringBuilder: string values go through EscaparComillas,
''' column names in Buscar go through DelimitarIdentificador, and decimals are formatted with the
''' invariant culture so the literal is valid SQL. The select methods call SelectTexto first, which
''' resets the builder and writes the shared SELECT with alias L.
''' </summary>
Public Class LiquidacionesDetalles
    Inherits Comunes
    '''' <summary>
    '''' Constructor por defecto.
    '''' </summary>
    '''' <param name="da">DataAccess. Objeto de acceso a datos.</param>
    '''' <remarks>La conexión debe ser abierta por el invocador y cerrada en el mismo ámbito.
    '''' Esta sobrecarga del constructor permite compartir una única conexión (y si es necesario
    '''' el contexto transaccional), para todas las instancias de componentes de negocio.</remarks>
    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        ' The DataAccess goes to the base class, so every instance built on the same object runs
        ' its statements on that connection and in any transaction the caller opened on it.
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Makes a value safe to place between single quotes in a SQL literal. Nothing changes inside
    ''' the value; each quote is doubled, so O'Neil becomes O''Neil. A null value becomes an empty
    ''' string, which gives '' in the statement.
    ''' </summary>
    Private Function EscaparComillas(ByVal valor As String) As String
        Return If(valor, "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Wraps a name in square brackets and doubles any closing bracket inside it. For example, a]b
    ''' becomes [a]]b] and Nombre becomes [Nombre]. A null name gives [].
    ''' </summary>
    Private Function DelimitarIdentificador(ByVal nombre As String) As String
        Return "[" & If(nombre, "").Replace("]", "]]") & "]"
    End Function

#Region "Insert"

    ''' <summary>
    ''' Inserts one detail row with all ten columns. The primary values come first, then the three
    ''' names and the two flags and amounts.
    ''' </summary>
    Public Sub LiquidacionesDetalles_I(ByVal PeriodoLiquidacion As Integer, ByVal IdRubroConcepto As Integer, ByVal IdConcepto As Integer, ByVal IdProveedor As Integer, ByVal ImporteConcepto As Decimal, ByVal NombreConcepto As String, ByVal NombreRubroConcepto As String, ByVal NombreProveedor As String, ByVal ImprimeProveedor As Boolean, ByVal ImporteDistribuido As Decimal)
        Dim sql As New System.Text.StringBuilder()
        With sql
            .AppendLine("INSERT INTO LiquidacionesDetalle ")
            ' Column names come from the Columnas enum names. Their order here must match the
            ' order of the VALUES list on the next line, or values land in the wrong columns.
            .AppendFormat("({0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}, {9})", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.PeriodoLiquidacion.ToString(), Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.IdRubroConcepto.ToString(), Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.IdConcepto.ToString(), Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.IdProveedor.ToString(), Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.ImporteConcepto.ToString(), Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.NombreConcepto.ToString(), Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.NombreRubroConcepto.ToString(), Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.NombreProveedor.ToString(), Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.ImprimeProveedor.ToString(), Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.ImporteDistribuido.ToString()).AppendLine()
            ' Uses the invariant culture so decimals are written with a dot. Under a culture that
            ' writes 1234,5, the comma would split the literal into two values. Only the three
            ' names are quoted and escaped. The output of GetStringFromBoolean is placed unquoted,
            ' as a literal.
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, " VALUES ({0}, {1}, {2}, {3}, {4}, '{5}', '{6}', '{7}', {8}, {9})", PeriodoLiquidacion, IdRubroConcepto, IdConcepto, IdProveedor, ImporteConcepto, EscaparComillas(NombreConcepto), EscaparComillas(NombreRubroConcepto), EscaparComillas(NombreProveedor), GetStringFromBoolean(ImprimeProveedor), ImporteDistribuido).AppendLine()
        End With
        Execute(sql.ToString())
    End Sub

#End Region

#Region "Update"

    ''' <summary>
    ''' Rewrites the six non-key columns of the row found by the four identifying values. If no row
    ''' matches, the UPDATE affects no rows; it does not insert one.
    ''' </summary>
    Public Sub LiquidacionesDetalles_U(ByVal PeriodoLiquidacion As Integer, ByVal IdRubroConcepto As Integer, ByVal IdConcepto As Integer, ByVal IdProveedor As Integer, ByVal ImporteConcepto As Decimal, ByVal NombreConcepto As String, ByVal NombreRubroConcepto As String, ByVal NombreProveedor As String, ByVal ImprimeProveedor As Boolean, ByVal ImporteDistribuido As Decimal)
        Dim sql As New System.Text.StringBuilder()
        With sql
            .AppendLine("UPDATE LiquidacionesDetalle ")
            ' Invariant culture matters here and on the ImporteDistribuido line, because these are
            ' the decimal literals. The string assignments are quoted and escaped, and the
            ' integers in the WHERE clause have no decimal separator.
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "   SET {0} =  {1}, ", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.ImporteConcepto.ToString(), ImporteConcepto).AppendLine()
            .AppendFormat("       {0} = '{1}',", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.NombreConcepto.ToString(), EscaparComillas(NombreConcepto)).AppendLine()
            .AppendFormat("       {0} = '{1}',", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.NombreRubroConcepto.ToString(), EscaparComillas(NombreRubroConcepto)).AppendLine()
            .AppendFormat("       {0} = '{1}',", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.NombreProveedor.ToString(), EscaparComillas(NombreProveedor)).AppendLine()
            .AppendFormat("       {0} =  {1}, ", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.ImprimeProveedor.ToString(), GetStringFromBoolean(ImprimeProveedor)).AppendLine()
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "       {0} =  {1}  ", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.ImporteDistribuido.ToString(), ImporteDistribuido).AppendLine()
            .AppendFormat(" WHERE {0} =  {1}", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.PeriodoLiquidacion.ToString(), PeriodoLiquidacion).AppendLine()
            .AppendFormat("   AND {0} =  {1}", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.IdRubroConcepto.ToString(), IdRubroConcepto).AppendLine()
            .AppendFormat("   AND {0} =  {1}", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.IdConcepto.ToString(), IdConcepto).AppendLine()
            ' This is the last condition, so no line break follows it.
            .AppendFormat("   AND {0} =  {1}", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.IdProveedor.ToString(), IdProveedor)
        End With
        Execute(sql.ToString())
    End Sub

#End Region

#Region "Delete"

    ''' <summary>
    ''' Deletes the single set of rows matching all four identifying values.
    ''' </summary>
    Public Sub LiquidacionesDetalles_D(ByVal PeriodoLiquidacion As Integer, ByVal IdRubroConcepto As Integer, ByVal IdConcepto As Integer, ByVal IdProveedor As Integer)
        Dim sql As New System.Text.StringBuilder("")
        With sql
            .AppendLine("DELETE FROM LiquidacionesDetalle ")
            .AppendFormat(" WHERE {0} =  {1}", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.PeriodoLiquidacion.ToString(), PeriodoLiquidacion).AppendLine()
            .AppendFormat("   AND {0} =  {1}", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.IdRubroConcepto.ToString(), IdRubroConcepto).AppendLine()
            .AppendFormat("   AND {0} =  {1}", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.IdConcepto.ToString(), IdConcepto).AppendLine()
            .AppendFormat("   AND {0} =  {1}", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.IdProveedor.ToString(), IdProveedor)
        End With
        Execute(sql.ToString())
    End Sub

    ''' <summary>
    ''' Deletes every detail row of the given period, whatever its rubro, concept or provider.
    ''' </summary>
    Public Sub LiquidacionesDetalles_D(ByVal PeriodoLiquidacion As Integer, ByVal tipo? As Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion)
        Dim sql As New System.Text.StringBuilder()
        With sql
            .AppendLine("DELETE FROM LiquidacionesDetalle ")
            .AppendFormat(" WHERE {0} = {1}", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.PeriodoLiquidacion.ToString(), PeriodoLiquidacion).AppendLine()
        End With
        Execute(sql.ToString())
    End Sub

#End Region

    ''' <summary>
    ''' Sets Length to 0 first, so the builder must be passed to this method before any WHERE or
    ''' ORDER BY is added. Anything already in it is discarded. Callers depend on the alias L that
    ''' it declares.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        With stb
            .Length = 0
            .AppendFormat("SELECT L.*")
            .AppendLine()
            .AppendLine("  FROM LiquidacionesDetalle L")
        End With
    End Sub

#Region "Select"

    ''' <summary>
    ''' Returns every detail row, ordered only by period. Rows within one period come back in no set
    ''' order.
    ''' </summary>
    Public Function LiquidacionesDetalles_GA() As DataTable
        Dim sql As New System.Text.StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendLine(" ORDER BY L." & Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.PeriodoLiquidacion.ToString())
            Return GetDataTable(sql.ToString())
        End With
    End Function

    ''' <summary>
    ''' Filters by the four identifying columns together, so it returns only the rows matching that
    ''' exact combination.
    ''' </summary>
    Public Function LiquidacionesDetalles_G1(ByVal PeriodoLiquidacion As Integer, ByVal IdRubroConcepto As Integer, ByVal IdConcepto As Integer, ByVal IdProveedor As Integer) As DataTable
        Dim sql As New System.Text.StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendFormat(" WHERE {0} =  {1}", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.PeriodoLiquidacion.ToString(), PeriodoLiquidacion).AppendLine()
            .AppendFormat("   AND {0} =  {1}", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.IdRubroConcepto.ToString(), IdRubroConcepto).AppendLine()
            .AppendFormat("   AND {0} =  {1}", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.IdConcepto.ToString(), IdConcepto).AppendLine()
            .AppendFormat("   AND {0} =  {1}", Brivitia.CysaBex.Entidades.LiquidacionDetalle.Columnas.IdProveedor.ToString(), IdProveedor)
            Return GetDataTable(sql.ToString())
        End With
    End Function


    ''' <summary>
    ''' Runs a substring search on any one column of the table. For example, columna NombreConcepto
    ''' and valor agua produce WHERE L.[NombreConcepto] LIKE '%agua%'. Only quotes are escaped, so %
    ''' and _ inside valor keep their LIKE meaning. An empty valor gives '%%', which matches every
    ''' non-null value.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable

        ' The column is bracketed before the alias is added, so the name is treated as a single
        ' identifier.
        columna = "L." + DelimitarIdentificador(columna) ' siempre hay un alias en esta tabla en el select

        Dim sql As New System.Text.StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendLine(" WHERE " + columna + " LIKE '%" + EscaparComillas(valor) + "%'")
            Return GetDataTable(sql.ToString())
        End With
    End Function

#End Region

    ''' <summary>
    ''' Devuelve los datos para emitir los carteles
    ''' </summary>
    ''' <returns>DataTable</returns>
    ''' <remarks></remarks>
    Public Function GetClientesParaImpresionCargosPorCama(periodo As Integer, codigoCama As String, idCliente As Long, NombreCategoria As String, NombreCategoriaEmbarcacion As String, nombreCategoriaCama As String, idNave As Short, incluirIVA As Boolean) As DataTable
        ' Returns one row per charge of the period. Each row carries client, locality, province,
        ' bed, bed category and boat data. Clients, localities and provinces are inner joins, so a
        ' charge whose client or locality has no match is dropped. Boat, bed and bed category are
        ' left joins, so a charge without them still appears with nulls.
        Dim sql As New Text.StringBuilder

        With sql
            .AppendLine(" SELECT C.PeriodoLiquidacion")
            .AppendLine("       ,C.IdCliente")
            .AppendLine("       ,CL.NombreCliente")
            .AppendLine("       ,CL.Direccion	AS DireccionCliente")
            .AppendLine("       ,CL.IdLocalidad")
            .AppendLine("       ,L.NombreLocalidad")
            .AppendLine("       ,P.NombreProvincia")
            .AppendLine("       ,CL.Telefono")
            .AppendLine("       ,CL.Celular")
            .AppendLine("       ,C.IdCama")
            .AppendLine("       ,C.CodigoCama")
            .AppendLine("       ,CM.Coeficiente")
            .AppendLine("       ,CC.NombreCategoriaCama")
            .AppendLine("       ,C.IdEmbarcacion")
            .AppendLine("       ,E.NombreEmbarcacion")
            .AppendLine("       ,C.ImporteExpensas")
            .AppendLine("       ,C.ImporteAlquiler")
            .AppendLine("       ,C.ImporteTotalAdicionales")
            .AppendLine("       ,C.ImporteTotal")
            .AppendLine("       ,C.NombreCategoria")
            .AppendLine("       ,C.NombreCategoriaEmbarcacion")
            .AppendLine("       ,C.SaldoAnterior")
            ' With incluirIVA set, a correlated subquery sums the VentasImpuestos rows of the
            ' charge's expense voucher. It matches branch, voucher type, letter, issuing point and
            ' number, for the tax type named by the enum. When no tax row matches, SUM yields NULL
            ' rather than 0. Without the flag, the column is a constant 0, so the result has the
            ' same columns either way.
            If incluirIVA Then
                .AppendLine("       ,(SELECT SUM(Importe) TotalImpuestos")
                .AppendLine("           FROM VentasImpuestos")
                .AppendLine("          WHERE IdSucursal = C.IdSucursal")
                .AppendLine("            AND IdTipoComprobante = C.IdTipoComprobanteExpensa")
                .AppendLine("            AND Letra = C.LetraExpensa")
                .AppendLine("            AND CentroEmisor = C.CentroEmisorExpensa")
                .AppendLine("            AND NumeroComprobante = C.NumeroComprobanteExpensa")
                .AppendFormat("            AND IdTipoImpuesto = '{0}') AS TotalImpuestos", Brivitia.Entidades.TipoImpuesto.Tipos.ResponsableInscripto.ToString).AppendLine()
            Else
                .AppendLine("       ,0 AS TotalImpuestos")
            End If
            .AppendLine("   FROM Cargos AS C")
            .AppendLine("  INNER JOIN Clientes AS CL ON CL.IdCliente = C.IdCliente")
            .AppendLine("  INNER JOIN Localidades AS L ON L.IdLocalidad = CL.IdLocalidad")
            .AppendLine("  INNER JOIN Provincias AS P ON P.IdProvincia = L.IdProvincia")
            .AppendLine("   LEFT JOIN Embarcaciones AS E ON E.IdEmbarcacion = C.IdEmbarcacion")
            .AppendLine("   LEFT JOIN Camas AS CM ON CM.IdCama = C.IdCama")
            .AppendLine("   LEFT JOIN CategoriasCamas AS CC ON CC.IdCategoriaCama = CM.IdCategoriaCama")
            ' The period filter is always applied. The filters after it are added only when their
            ' argument is given.
            .AppendLine("  WHERE C.PeriodoLiquidacion = " & periodo.ToString)
            ' Zero or a negative value means no filter on the nave. A filter on CM or CC columns
            ' also drops charges with no bed, because their joined values are null.
            If idNave > 0 Then
                .AppendLine(" AND CM.IdNave = " & idNave.ToString)
            End If
            ' Blank or whitespace-only text means no filter. The same rule holds for the three
            ' category names below.
            If Not String.IsNullOrWhiteSpace(codigoCama) Then
                .AppendLine(" AND CM.CodigoCama = '" & EscaparComillas(codigoCama) & "'")
            End If
            ' Only a positive client id filters. With zero, every client of the period is
            ' returned.
            If idCliente > 0 Then
                .AppendLine(" AND C.IdCliente = " & idCliente.ToString)
            End If
            If Not String.IsNullOrWhiteSpace(NombreCategoria) Then
                .AppendLine(" AND C.NombreCategoria = '" & EscaparComillas(NombreCategoria) & "'")
            End If
            If Not String.IsNullOrWhiteSpace(NombreCategoriaEmbarcacion) Then
                .AppendLine(" AND C.NombreCategoriaEmbarcacion = '" & EscaparComillas(NombreCategoriaEmbarcacion) & "'")
            End If
            If Not String.IsNullOrWhiteSpace(nombreCategoriaCama) Then
                .AppendLine(" AND CC.NombreCategoriaCama = '" & EscaparComillas(nombreCategoriaCama) & "'")
            End If
        End With

        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Devuelve los datos para emitir los carteles
    ''' </summary>
    ''' <returns>DataTable</returns>
    ''' <remarks></remarks>
    Public Function GetCargosParaImpresionCargosPorCama(periodo As Integer, areaComun As String) As DataTable
        ' Groups the purchase-liquidation lines of one period and one common area by concept. The
        ' inner query CLN works out, for each line, the share of its purchase that was distributed
        ' to the area. The outer query sums the lines per expense group and in total.
        Dim sql As New System.Text.StringBuilder("")

        With sql
            .AppendLine("SELECT CLN.PeriodoLiquidacion, CLN.IdConcepto, CLN.NombreConcepto, CLN.IdRubroConcepto, CLN.NombreRubroConcepto")
            ' The A, B and C columns sum the raw ImporteALiquidar of lines in that expense group,
            ' without the percentage. Lines in any other group add nothing here.
            .AppendLine("      ,CONVERT(Decimal(9,2), SUM(CASE WHEN CLN.GrupoGastos = 'A' THEN CLN.ImporteALiquidar ELSE 0 END)) AS ImporteALiquidar_A")
            .AppendLine("      ,CONVERT(Decimal(9,2), SUM(CASE WHEN CLN.GrupoGastos = 'B' THEN CLN.ImporteALiquidar ELSE 0 END)) AS ImporteALiquidar_B")
            .AppendLine("      ,CONVERT(Decimal(9,2), SUM(CASE WHEN CLN.GrupoGastos = 'C' THEN CLN.ImporteALiquidar ELSE 0 END)) AS ImporteALiquidar_C")
            ' The ratio is shown as a percentage with two decimals. For example, 0.25 becomes
            ' 25.00.
            .AppendLine("      ,CONVERT(Decimal(9,2), ROUND(CLN.Porcentaje * 100, 2)) AS Porcentaje")
            ' The total column weights each line by its ratio. A line of 400 with a ratio of 0.25
            ' adds 100.00, whatever its expense group.
            .AppendLine("      ,CONVERT(decimal(9,2), ROUND(SUM(CLN.ImporteALiquidar * Porcentaje),2)) AS ImporteALiquidar")
            .AppendLine("  FROM (SELECT CL.IdSucursal")
            .AppendLine("              ,CL.IdTipoComprobante")
            .AppendLine("              ,CL.Letra")
            .AppendLine("              ,CL.CentroEmisor")
            .AppendLine("              ,CL.NumeroComprobante")
            .AppendLine("              ,CL.IdProveedor")
            .AppendLine("              ,CL.Orden")
            .AppendLine("              ,CL.IdConcepto")
            ' When the concept has ImprimeProveedor set, the provider name is appended after ' -
            ' '.
            .AppendLine("              ,CO.NombreConcepto + CASE WHEN CO.ImprimeProveedor = 1 THEN ' - ' + P.NombreProveedor ELSE '' END AS NombreConcepto")
            .AppendLine("              ,CO.GrupoGastos")
            .AppendLine("              ,RC.IdRubroConcepto")
            .AppendLine("              ,RC.NombreRubroConcepto")
            .AppendLine("              ,CL.OrdenLiquidacion")
            .AppendLine("              ,CL.ImporteALiquidar")
            .AppendLine("              ,CL.FechaLiquidacion")
            .AppendLine("              ,CL.Liquidado")
            .AppendLine("              ,CL.PeriodoLiquidacion")
            .AppendLine("              ,C.Neto105 + C.Neto210 + C.Neto270 + C.NetoNoGravado AS Neto")
            .AppendLine("              ,CDE.Importe AS Distribuido")
            ' Porcentaje is the distributed amount divided by the purchase net, which is the sum
            ' of the three VAT-rate nets and the untaxed net. For example, 250 distributed of a
            ' net of 1000 gives 0.25.
            .AppendLine("              ,CDE.Importe / (C.Neto105 + C.Neto210 + C.Neto270 + C.NetoNoGravado) AS Porcentaje")
            .AppendLine("          FROM ComprasLiquidaciones AS CL")
            .AppendLine("         INNER JOIN Compras AS C ON C.IdSucursal = CL.IdSucursal")
            .AppendLine("                                AND C.IdTipoComprobante = CL.IdTipoComprobante")
            .AppendLine("                                AND C.Letra = CL.Letra")
            .AppendLine("                                AND C.CentroEmisor = CL.CentroEmisor")
            .AppendLine("                                AND C.NumeroComprobante = CL.NumeroComprobante")
            .AppendLine("                                AND C.IdProveedor = CL.IdProveedor")
            .AppendLine("         INNER JOIN ComprasDistribucionExpensas AS CDE ON CDE.IdSucursal = C.IdSucursal")
            .AppendLine("                                                      AND CDE.IdTipoComprobante = C.IdTipoComprobante")
            .AppendLine("                                                      AND CDE.Letra = C.Letra")
            .AppendLine("                                                      AND CDE.CentroEmisor = C.CentroEmisor")
            .AppendLine("                                                      AND CDE.NumeroComprobante = C.NumeroComprobante")
            .AppendLine("                                                      AND CDE.IdProveedor = C.IdProveedor")
            ' Only the distribution rows of the requested common area join, so purchases with
            ' nothing distributed to it drop out.
            .AppendFormat("                                                    AND CDE.IdAreaComun = '{0}'", EscaparComillas(areaComun)).AppendLine()
            .AppendLine("         INNER JOIN Conceptos AS CO ON CO.IdConcepto = CL.IdConcepto")
            .AppendLine("         INNER JOIN RubrosConceptos AS RC ON RC.IdRubroConcepto = CO.IdRubroConcepto")
            .AppendLine("          LEFT JOIN Proveedores AS P ON P.IdProveedor = C.IdProveedor) AS CLN")
            .AppendLine(" INNER JOIN Conceptos AS C ON C.IdConcepto = CLN.IdConcepto")
            .AppendLine(" INNER JOIN RubrosConceptos AS RC ON RC.IdRubroConcepto = C.IdRubroConcepto")
            ' The period is filtered outside the derived table, after all lines are computed.
            .AppendLine(" WHERE CLN.PeriodoLiquidacion = " & periodo.ToString())
            ' The rounded percentage is part of the grouping key. Lines of one concept with
            ' different shares therefore come out as separate rows, rather than being merged under
            ' one percentage.
            .AppendLine(" GROUP BY CLN.PeriodoLiquidacion, CLN.IdConcepto, CLN.NombreConcepto, CLN.IdRubroConcepto, CLN.NombreRubroConcepto, CONVERT(Decimal(9,2), ROUND(CLN.Porcentaje * 100, 2))")
            ' Orders by rubro and concept name within the period, not by their ids.
            .AppendLine(" ORDER BY CLN.PeriodoLiquidacion, CLN.NombreRubroConcepto, CLN.NombreConcepto")
        End With

        Return GetDataTable(sql.ToString())
    End Function

    ''' <summary>
    ''' Returns the ungrouped lines behind the report for one period and common area. Each line
    ''' carries its product name and its amount split into signed columns. Only concepts flagged
    ''' ImprimeDetalleComprobante are included. There is no ORDER BY, so row order is not fixed.
    ''' </summary>
    Public Function GetDetalleCargosParaImpresionCargosPorCama(periodo As Integer, areaComun As String) As DataTable
        Dim sql As New System.Text.StringBuilder("")

        With sql
            .AppendLine("        SELECT CL.IdSucursal")
            .AppendLine("              ,CL.IdTipoComprobante")
            .AppendLine("              ,CL.Letra")
            .AppendLine("              ,CL.CentroEmisor")
            .AppendLine("              ,CL.NumeroComprobante")
            .AppendLine("              ,CL.IdProveedor")
            .AppendLine("              ,CL.Orden")
            .AppendLine("              ,CL.IdConcepto")
            .AppendLine("              ,CO.NombreConcepto + CASE WHEN CO.ImprimeProveedor = 1 THEN ' - ' + P.NombreProveedor ELSE '' END AS NombreConcepto")
            .AppendLine("              ,CO.GrupoGastos")
            .AppendLine("              ,RC.IdRubroConcepto")
            .AppendLine("              ,RC.NombreRubroConcepto")
            .AppendLine("              ,CL.OrdenLiquidacion")
            ' A line of -50 gives ImportePositivo 0 and ImporteNegativo -50. A line of exactly 0
            ' falls in the positive column, so ImportePositivo plus ImporteNegativo always equals
            ' ImporteALiquidar.
            .AppendLine("              ,CASE WHEN CL.ImporteALiquidar >= 0 THEN CL.ImporteALiquidar ELSE 0 END AS ImportePositivo")
            .AppendLine("  			   ,CASE WHEN CL.ImporteALiquidar < 0 THEN CL.ImporteALiquidar ELSE 0 END AS ImporteNegativo")
            .AppendLine("              ,CL.ImporteALiquidar")
            .AppendLine("              ,CL.FechaLiquidacion")
            .AppendLine("              ,CL.Liquidado")
            .AppendLine("              ,CL.PeriodoLiquidacion")
            .AppendLine("              ,C.Neto105 + C.Neto210 + C.Neto270 + C.NetoNoGravado AS Neto")
            .AppendLine("              ,CDE.Importe AS Distribuido")
            .AppendLine("              ,CDE.Importe / (C.Neto105 + C.Neto210 + C.Neto270 + C.NetoNoGravado) AS Porcentaje")
            .AppendLine("             ,CP.NombreProducto")
            .AppendLine("          FROM ComprasLiquidaciones AS CL")
            .AppendLine("         INNER JOIN Compras AS C ON C.IdSucursal = CL.IdSucursal")
            .AppendLine("                                AND C.IdTipoComprobante = CL.IdTipoComprobante")
            .AppendLine("                                AND C.Letra = CL.Letra")
            .AppendLine("                                AND C.CentroEmisor = CL.CentroEmisor")
            .AppendLine("                                AND C.NumeroComprobante = CL.NumeroComprobante")
            .AppendLine("                                AND C.IdProveedor = CL.IdProveedor")
            ' Products join on the full voucher key plus the line's Orden, so each liquidation
            ' line is paired with the product rows of the same position. A line with no product
            ' row is dropped.
            .AppendLine("     	INNER JOIN ComprasProductos AS CP ON C.IdSucursal = CP.IdSucursal")
            .AppendLine("                                AND C.IdTipoComprobante = CP.IdTipoComprobante")
            .AppendLine("                                AND C.Letra = CP.Letra")
            .AppendLine("                                AND C.CentroEmisor = CP.CentroEmisor")
            .AppendLine("                                AND C.NumeroComprobante = CP.NumeroComprobante")
            .AppendLine("                                AND C.IdProveedor = CP.IdProveedor")
            .AppendLine("        								AND CL.Orden = CP.Orden")
            .AppendLine("         INNER JOIN ComprasDistribucionExpensas AS CDE ON CDE.IdSucursal = C.IdSucursal")
            .AppendLine("                                                      AND CDE.IdTipoComprobante = C.IdTipoComprobante")
            .AppendLine("                                                      AND CDE.Letra = C.Letra")
            .AppendLine("                                                      AND CDE.CentroEmisor = C.CentroEmisor")
            .AppendLine("                                                      AND CDE.NumeroComprobante = C.NumeroComprobante")
            .AppendLine("                                                      AND CDE.IdProveedor = C.IdProveedor")
            ' As in GetCargosParaImpresionCargosPorCama, only distribution rows of the given area
            ' join, and the area is escaped before it is quoted.
            .AppendFormat("                                                    AND CDE.IdAreaComun = '{0}'", EscaparComillas(areaComun)).AppendLine()
            .AppendLine("         INNER JOIN Conceptos AS CO ON CO.IdConcepto = CL.IdConcepto")
            .AppendLine("         INNER JOIN RubrosConceptos AS RC ON RC.IdRubroConcepto = CO.IdRubroConcepto")
            .AppendLine("          LEFT JOIN Proveedores AS P ON P.IdProveedor = C.IdProveedor")
            .AppendLine("         WHERE CO.ImprimeDetalleComprobante = 1")
            ' The period is written last, with no line break after it, and no culture is needed
            ' because it is an integer.
            .AppendFormat("           AND CL.PeriodoLiquidacion = {0}", periodo)
        End With

        Return GetDataTable(sql.ToString())
    End Function

End Class

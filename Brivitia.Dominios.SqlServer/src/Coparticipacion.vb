Imports System.Text
Imports System.Globalization

''' <summary>
''' Builds on Comunes, which supplies Execute, GetDataTable, ObtenerFecha and Sincroniza_I used
''' throughout.
''' </summary>
Public Class Coparticipacion
Inherits Comunes

    ''' <summary>
    ''' The DataAccess is handed to the base class, so every query in this class runs through it.
    ''' </summary>
    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub
    
    ''' <summary>
    ''' Inserts one period's figures for a municipality. TotalAbonado is not set here; only
    ''' Coparticipacion_U writes it.
    ''' </summary>
    Public Sub Coparticipacion_I(ByVal IdMunicipio As Int32, ByVal Periodo As String, ByVal MontoFacturacion As Decimal, _
                                    ByVal PromedioFacturacion As Decimal, ByVal BaseFacturacion As Decimal, ByVal PorcentajeFacturacion As Decimal, _
                                    ByVal NetoFacturacion As Decimal, ByVal IVA As Int32, ByVal ImporteIVA As Decimal, ByVal ImporteTotal As Decimal, _
                                    ByVal FechaFactura As Date, ByVal Factura As String, ByVal Usuario As String)

        Dim SQL As String = ""
        With New StringBuilder
            .AppendLine("INSERT INTO Coparticipacion ")
            .AppendLine("   (")
            .AppendLine("    IdMunicipio")
            .AppendLine("   ,Periodo")
            .AppendLine("   ,MontoFacturacion")
            .AppendLine("   ,PromedioFacturacion")
            .AppendLine("   ,BaseFacturacion")
            .AppendLine("   ,PorcentajeFacturacion")
            .AppendLine("   ,NetoFacturacion")
            .AppendLine("   ,IVA")
            .AppendLine("   ,ImporteIVA")
            .AppendLine("   ,ImporteTotal")
            .AppendLine("   ,FechaFactura")
            .AppendLine("   ,Factura")
            .AppendLine("   ,Usuario")
            .AppendLine(" ) VALUES (")
            ' Values are placed directly into the SQL text rather than bound as parameters, so
            ' each one is formatted to read as a SQL literal.
            .AppendFormat("    {0}  ", IdMunicipio)
            ' Doubling single quotes keeps a value such as O'Hara inside one string literal
            ' ('O''Hara') instead of ending it early.
            .AppendFormat("   ,'{0}'", Replace(Periodo, "'", "''"))
            ' Invariant culture keeps the decimal point as '.', so 1234.5 is written as 1234.5.
            ' Under a comma-decimal culture it would become 1234,5, which SQL reads as two
            ' separate values and which breaks the column count.
            .AppendFormat(CultureInfo.InvariantCulture, "   ,{0}", MontoFacturacion)
            .AppendFormat(CultureInfo.InvariantCulture, "   ,{0}", PromedioFacturacion)
            .AppendFormat(CultureInfo.InvariantCulture, "   ,{0}", BaseFacturacion)
            .AppendFormat(CultureInfo.InvariantCulture, "   ,{0}", PorcentajeFacturacion)
            .AppendFormat(CultureInfo.InvariantCulture, "   ,{0}", NetoFacturacion)
            .AppendFormat("   ,{0}", IVA)
            .AppendFormat(CultureInfo.InvariantCulture, "   ,{0}", ImporteIVA)
            .AppendFormat(CultureInfo.InvariantCulture, "   ,{0}", ImporteTotal)
            ' An unset Date (the default 1/1/0001) compares equal to Nothing and is stored as NULL
            ' rather than as a date.
            If FechaFactura <> Nothing Then
                .AppendFormat("   ,'{0}'", ObtenerFecha(FechaFactura, True))
            Else
                .AppendLine("  ,Null")
            End If
            .AppendFormat("   ,'{0}'", Replace(Factura, "'", "''"))
            .AppendFormat("   ,'{0}'", Replace(Usuario, "'", "''"))
            .AppendFormat(")")

            SQL = .ToString
        End With

        ' Sincroniza_I receives the exact statement text and the table name, and is called only
        ' after Execute has been called with it.
        Execute(SQL)
        Sincroniza_I(SQL, "Coparticipacion")
    End Sub

    ''' <summary>
    ''' Overwrites every value column of the row matching IdMunicipio and Periodo. Those two
    ''' arguments only select the row and are never changed.
    ''' </summary>
    Public Sub Coparticipacion_U(ByVal IdMunicipio As Int32, ByVal Periodo As String, ByVal MontoFacturacion As Decimal, _
                                    ByVal PromedioFacturacion As Decimal, ByVal BaseFacturacion As Decimal, ByVal PorcentajeFacturacion As Decimal, _
                                    ByVal NetoFacturacion As Decimal, ByVal IVA As Int32, ByVal ImporteIVA As Decimal, ByVal ImporteTotal As Decimal, _
                                    ByVal FechaFactura As Date, ByVal Factura As String, ByVal Usuario As String, ByVal TotalAbonado As Decimal)

        Dim SQL As String = ""
        With New StringBuilder
            .AppendLine("UPDATE  ")
            .AppendLine("Coparticipacion ")
            .AppendLine("SET  ")
            .AppendLine("Factura = '" & Replace(Factura, "'", "''") & "',")
            .AppendLine("MontoFacturacion = " & MontoFacturacion.ToString(CultureInfo.InvariantCulture) & ",")
            .AppendLine("PromedioFacturacion = " & PromedioFacturacion.ToString(CultureInfo.InvariantCulture) & ",")
            .AppendLine("BaseFacturacion = " & BaseFacturacion.ToString(CultureInfo.InvariantCulture) & ",")
            .AppendLine("PorcentajeFacturacion = " & PorcentajeFacturacion.ToString(CultureInfo.InvariantCulture) & ",")
            .AppendLine("NetoFacturacion = " & NetoFacturacion.ToString(CultureInfo.InvariantCulture) & ",")
            .AppendLine("IVA = " & IVA & ",")
            .AppendLine("ImporteIVA = " & ImporteIVA.ToString(CultureInfo.InvariantCulture) & ",")
            .AppendLine("ImporteTotal = " & ImporteTotal.ToString(CultureInfo.InvariantCulture) & ",")
            ' Same rule as the insert: a default Date clears FechaFactura to NULL.
            If FechaFactura <> Nothing Then
                .AppendLine("FechaFactura = '" & ObtenerFecha(FechaFactura, True) & "',")
            Else
                .AppendLine("FechaFactura = Null ,")
            End If
            .AppendLine("Usuario = '" & Replace(Usuario, "'", "''") & "',")
            .AppendLine("TotalAbonado = " & TotalAbonado.ToString(CultureInfo.InvariantCulture) & "")

            ' If no row matches the municipality and period, the statement updates nothing and
            ' gives no error here.
            .AppendLine(" WHERE ")
            .AppendLine("IdMunicipio = " & IdMunicipio & "")
            .AppendLine(" AND Periodo = '" & Replace(Periodo, "'", "''") & "'")

            SQL = .ToString
        End With

        Execute(SQL)
        Sincroniza_I(SQL, "Coparticipacion")
    End Sub

    ''' <summary>
    ''' Removes the single period row for a municipality, matched by the same two keys used by the
    ''' update.
    ''' </summary>
    Public Sub Coparticipacion_D(ByVal IdMunicipio As Int32, ByVal Periodo As String)

        Dim SQL As String = ""
        With New StringBuilder
            .AppendLine("DELETE FROM Coparticipacion ")
            .AppendLine(" WHERE ")
            .AppendLine("IdMunicipio = " & IdMunicipio & "")
            .AppendLine(" AND Periodo = '" & Replace(Periodo, "'", "''") & "'")

            SQL = .ToString
        End With

        Execute(SQL)
        Sincroniza_I(SQL, "Coparticipacion")
    End Sub


    ''' <summary>
    ''' Returns every Coparticipacion row with the locality name. The inner joins drop rows whose
    ''' municipality or locality has no match.
    ''' </summary>
    Public Function Coparticipacion_GA() As DataTable

        Dim SQL As String = ""
        With New StringBuilder
            .AppendLine("SELECT  ")
            .AppendLine("    P.IdMunicipio")
            .AppendLine("   ,P.Periodo")
            .AppendLine("   ,P.MontoFacturacion")
            .AppendLine("   ,P.PromedioFacturacion")
            .AppendLine("   ,P.BaseFacturacion")
            .AppendLine("   ,P.PorcentajeFacturacion")
            .AppendLine("   ,P.NetoFacturacion")
            .AppendLine("   ,P.IVA")
            .AppendLine("   ,P.ImporteIVA")
            .AppendLine("   ,P.ImporteTotal")
            .AppendLine("   ,P.FechaFactura")
            .AppendLine("   ,P.Factura")
            .AppendLine("   ,P.Usuario")
            .AppendLine("      ,L.NombreLocalidad")
            .AppendLine("   ,P.TotalAbonado")
            .AppendLine("FROM Coparticipacion P")
            ' The locality is reached through Municipios: Coparticipacion.IdMunicipio leads to
            ' Municipios, whose IdLocalidad leads to Localidades.
            .AppendLine(" INNER JOIN Municipios M ON M.IdMunicipio = P.IdMunicipio")
            .Append("  INNER JOIN Localidades L ON L.IdLocalidad = M.IdLocalidad ")

            SQL = .ToString
        End With

        Return GetDataTable(SQL)
    End Function

    ''' <summary>
    ''' Lists rows between two period strings, optionally narrowed by invoice date, invoice text,
    ''' municipality and invoiced state. Each filter is appended only when its argument is set.
    ''' </summary>
    Public Function Coparticipacion_GetCabecera(ByVal IdMunicipio As Int32, ByVal PeriodoDesde As String, ByVal PeriodoHasta As String, ByVal FechaFactura As DateTime, ByVal Factura As String, ByVal Facturado As String) As DataTable

        Dim SQL As String = ""
        With New StringBuilder
            .AppendLine("SELECT  ")
            .AppendLine("    P.IdMunicipio")
            ' SQL Server SUBSTRING from position 0 with length 5 yields only the first four
            ' characters. So '202403' becomes '2024' + ' - ' + '03', giving '2024 - 03'.
            .AppendLine("   ,SUBSTRING ( P.Periodo ,0 , 5 )  + ' - ' + SUBSTRING ( P.Periodo ,5 , 8 ) AS Periodo2")
            .AppendLine("   ,P.Periodo")
            .AppendLine("   ,P.MontoFacturacion")
            .AppendLine("   ,P.PromedioFacturacion")
            .AppendLine("   ,P.BaseFacturacion")
            .AppendLine("   ,P.PorcentajeFacturacion")
            .AppendLine("   ,P.NetoFacturacion")
            .AppendLine("   ,P.IVA")
            .AppendLine("   ,P.ImporteIVA")
            .AppendLine("   ,P.ImporteTotal")
            .AppendLine("   ,P.FechaFactura")
            .AppendLine("   ,P.Factura")
            .AppendLine("   ,P.Usuario")
            .AppendLine("   ,L.NombreLocalidad")
            .AppendLine("   ,P.TotalAbonado")
            .AppendLine("FROM Coparticipacion P")
            .AppendLine(" INNER JOIN Municipios M ON M.IdMunicipio = P.IdMunicipio")
            .AppendLine("  INNER JOIN Localidades L ON L.IdLocalidad = M.IdLocalidad ")
            ' Periodo is compared as text. Since every period is fixed-width yyyyMM, text order
            ' matches date order: '202401' <= '202312' is false, as it should be.
            .AppendLine("WHERE P.Periodo >= '" & Replace(PeriodoDesde, "'", "''") & "' AND P.Periodo <= '" & Replace(PeriodoHasta, "'", "''") & "'")
            ' A default FechaFactura means "any invoice date", so no date condition is added.
            If FechaFactura <> Nothing Then
                .AppendLine(" AND P.Fechafactura = '" & ObtenerFecha(FechaFactura, True) & "'")
            End If
            ' The invoice text is matched anywhere in Factura. For example, '12' matches
            ' 'A-0012-3'.
            If Not String.IsNullOrEmpty(Factura) Then
                .AppendLine(" AND P.Factura LIKE '%" & Replace(Factura, "'", "''") & "%'")
            End If
            ' 0 means all municipalities.
            If IdMunicipio <> 0 Then
                .AppendLine(" AND P.IdMunicipio = " & IdMunicipio)
            End If
            If Facturado <> "TODOS" Then
                .AppendLine("      AND P.Fechafactura  " & IIf(Facturado = "SI", "is not NULL", "is NULL").ToString)
            End If

            SQL = .ToString
        End With

        Return GetDataTable(SQL)
    End Function


    ''' <summary>
    ''' Returns each period's total per municipality in a date range. The dates are turned into
    ''' yyyyMM text before comparing.
    ''' </summary>
    Public Function Coparticipacion_GetInformeFaltantesCoparticipacion(ByVal IdMunicipio As Int32, ByVal PeriodoDesde As Date, ByVal PeriodoHasta As Date) As DataTable

        Dim SQL As String = ""
        With New StringBuilder
            .AppendLine("SELECT  ")
            .AppendLine("    P.IdMunicipio")
            .AppendLine(" ,SUBSTRING ( P.Periodo ,0 , 5 )  + '-' + SUBSTRING ( P.Periodo ,5 , 8 ) AS Periodo")
            .AppendLine("   ,P.ImporteTotal")
            .AppendLine("   ,L.NombreLocalidad")
            .AppendLine("FROM Coparticipacion P")
            ' Left joins keep a Coparticipacion row even when no municipality or locality matches;
            ' NombreLocalidad is then NULL.
            .AppendLine(" LEFT JOIN Municipios M ON M.IdMunicipio = P.IdMunicipio")
            .AppendLine("  LEFT JOIN Localidades L ON L.IdLocalidad = M.IdLocalidad ")
            ' For example, PeriodoDesde of 15 Mar 2024 becomes '202403'. The day is discarded, so
            ' the whole month is included.
            .AppendLine("WHERE P.Periodo >= '" & PeriodoDesde.ToString("yyyyMM") & "' AND P.Periodo <= '" & PeriodoHasta.ToString("yyyyMM") & "'")

            If IdMunicipio <> 0 Then
                .AppendLine(" AND P.IdMunicipio = " & IdMunicipio)
            End If
            SQL = .ToString
        End With

        Return GetDataTable(SQL)
    End Function


    ''' <summary>
    ''' Returns, per municipality and period, the Coparticipacion amounts of four rubros spread into
    ''' columns, along with the matching Coparticipacion billing figures.
    ''' </summary>
    Public Function Coparticipacion_GetSeguimientoRecupero(ByVal IdMunicipio As Int32, ByVal PeriodoDesde As Date, ByVal PeriodoHasta As Date) As DataTable

        Dim SQL As String = ""
        With New StringBuilder
            .AppendLine("SELECT * ")
            .AppendLine("FROM ")
            ' All columns except IdRubro and Coparticipacion become the PIVOT's grouping columns.
            ' That includes the constant DifMesAnterior and Indice columns, which come back with
            ' the value set here.
            .AppendLine(" (SELECT CR.IdMunicipio, L.NombreLocalidad,SUBSTRING (CR.Periodo ,0 , 5 )  + '-' + SUBSTRING (CR.Periodo ,5 , 8 ) AS Periodo , CR.IdRubro, CR.Coparticipacion,  C.MontoFacturacion, C.PromedioFacturacion , C.BaseFacturacion,'' AS DifMesAnterior, '' AS Indice ")
            .AppendLine(" FROM CoparticipacionRubros CR ")
            .AppendLine("  LEFT JOIN Coparticipacion C ON C.IdMunicipio = cr.IdMunicipio ")
            .AppendLine("  AND C.Periodo = cr.Periodo ")
            .AppendLine(" LEFT JOIN Municipios M ON M.IdMunicipio = CR.IdMunicipio")
            .AppendLine("  LEFT JOIN Localidades L ON L.IdLocalidad = M.IdLocalidad ")
            .AppendLine("WHERE 1= 1")
            ' When PeriodoDesde is a default Date, no period range is applied at all, and
            ' PeriodoHasta is then ignored.
            If PeriodoDesde <> Nothing Then
                .AppendLine("AND CR.Periodo >= '" & PeriodoDesde.ToString("yyyyMM") & "' AND CR.Periodo <= '" & PeriodoHasta.ToString("yyyyMM") & "'")
            End If

            If IdMunicipio <> 0 Then
                .AppendLine(" AND CR.IdMunicipio = " & IdMunicipio)
            End If

            .AppendLine(" ) AS SourceTable ")
            .AppendLine(" PIVOT ")
            .AppendLine(" (SUM(Coparticipacion) ")
            ' Only these four IdRubro values get columns. Rows with other rubros are left out of
            ' the sums, and a rubro with no rows in a group yields NULL.
            .AppendLine(" FOR IdRubro IN ([408],[704],[722], [703])  ")
            .AppendLine(" ) AS PivotTable;")
            SQL = .ToString
        End With

        Return GetDataTable(SQL)
    End Function

    ''' <summary>
    ''' Returns period, billed amount and average per row. PromedioConGestion is always returned as
    ''' 0.00 by the query.
    ''' </summary>
    Public Function Coparticipacion_GetRelacionPromedios(ByVal IdMunicipio As Int32, ByVal PeriodoDesde As Date, ByVal PeriodoHasta As Date) As DataTable

        Dim SQL As String = ""
        With New StringBuilder
            ' The locality joins add no selected columns here.
            .AppendLine("SELECT SUBSTRING (C.Periodo ,0 , 5 )  + '-' + SUBSTRING (C.Periodo ,5 , 8 ) AS Periodo, C.MontoFacturacion, C.PromedioFacturacion, 0.00 AS PromedioConGestion ")
            .AppendLine(" FROM Coparticipacion C ")
            .AppendLine("  LEFT JOIN Municipios M ON M.IdMunicipio = C.IdMunicipio ")
            .AppendLine("  LEFT JOIN Localidades L ON L.IdLocalidad = M.IdLocalidad  ")
            .AppendLine("WHERE 1= 1")
            If IdMunicipio <> 0 Then
                .AppendLine(" AND C.IdMunicipio = " & IdMunicipio)
            End If

            ' As in the rubro report, a default PeriodoDesde drops the period range entirely.
            If PeriodoDesde <> Nothing Then
                .AppendLine("AND C.Periodo >= '" & PeriodoDesde.ToString("yyyyMM") & "' AND C.Periodo <= '" & PeriodoHasta.ToString("yyyyMM") & "'")
            End If

            SQL = .ToString
        End With

        Return GetDataTable(SQL)
    End Function

    ''' <summary>
    ''' Groups Coparticipacion by municipality over the months from Realizado to FechaHasta and sums
    ''' the billed, net, total and paid amounts. idLocalidad is compared against IdMunicipio.
    ''' </summary>
    Public Function Coparticipacion_GetReacudacionGestiones(ByVal Usuario As String, ByVal Realizado As Date, ByVal idLocalidad As Int32, _
                                                            ByVal FechaHasta As Date) As DataTable
        Dim sql As New StringBuilder()
        sql.AppendLine("SELECT C.IdMunicipio ")
        ' This subquery does not refer to the outer row. Every grouped row gets the same boleta
        ' total, taken for IdMunicipio equal to idLocalidad over the same months.
        sql.AppendLine(" , (SELECT SUM(CantidadBoletas) from CoparticipacionRubros CR ")
        sql.AppendLine(" WHERE CR.Periodo >= '" & Realizado.ToString("yyyyMM") & "'")
        sql.AppendLine(" AND CR.Periodo <= '" & FechaHasta.ToString("yyyyMM") & "'")
        sql.AppendLine("  AND CR.IdMunicipio =  " & idLocalidad.ToString())
        sql.AppendLine(" ) as CantidadBoletas")
        sql.AppendLine(",SUM(C.NetoFacturacion) as NetoFacturacion" & _
                      ", SUM(C.ImporteTotal) as SaldoAdeudado" & _
                      ", SUM(C.TotalAbonado) as TotalAbonado, SUM(C.MontoFacturacion) as TotalRecaudado ")

        sql.AppendLine(" FROM Coparticipacion C")
        ' Realizado and FechaHasta are cut to yyyyMM, so partial months count as whole months.
        sql.AppendLine(" WHERE C.Periodo >= '" & Realizado.ToString("yyyyMM") & "' AND C.Periodo <= '" & FechaHasta.ToString("yyyyMM") & "'")
        ' Only positive values narrow the outer query; 0 or a negative value keeps all
        ' municipalities.
        If idLocalidad > 0 Then
            sql.AppendLine("     AND C.IdMunicipio = " & idLocalidad.ToString())
        End If
        If Not String.IsNullOrEmpty(Usuario) Then
            sql.AppendLine("    AND C.Usuario = '" & Replace(Usuario, "'", "''") & "'")
        End If
        ' One result row per municipality that has rows in the range. If nothing matches, the
        ' table is empty.
        sql.AppendLine(" GROUP BY C.IdMunicipio")

        Return GetDataTable(sql.ToString)
    End Function

    ''' <summary>
    ''' Returns the single row for a municipality and period, or an empty table when there is none.
    ''' </summary>
    Public Function Coparticipacion_G1(ByVal IdMunicipio As Int32, ByVal Periodo As String) As DataTable

        Dim SQL As String = ""
        With New StringBuilder
            .AppendLine("SELECT  ")
            .AppendLine("    IdMunicipio")
            .AppendLine("   ,Periodo")
            .AppendLine("   ,MontoFacturacion")
            .AppendLine("   ,PromedioFacturacion")
            .AppendLine("   ,BaseFacturacion")
            .AppendLine("   ,PorcentajeFacturacion")
            .AppendLine("   ,NetoFacturacion")
            .AppendLine("   ,IVA")
            .AppendLine("   ,ImporteIVA")
            .AppendLine("   ,ImporteTotal")
            .AppendLine("   ,FechaFactura")
            .AppendLine("   ,Factura")
            .AppendLine("   ,Usuario")
            .AppendLine("   ,TotalAbonado")
            .AppendLine("FROM Coparticipacion ")
            ' The AppendFormat calls add no line breaks, so the trailing spaces keep WHERE and AND
            ' separated.
            .AppendFormat("WHERE IdMunicipio = {0} ", IdMunicipio)
            .AppendFormat("AND Periodo = '{0}' ", Replace(Periodo, "'", "''"))

            SQL = .ToString
        End With

        Return GetDataTable(SQL)
    End Function

    ''' <summary>
    ''' Reads the highest IdPlantilla in Plantillas and adds one. For example, 7 gives 8.
    ''' </summary>
    Public Function GetProximoId() As Integer

        Dim rta As Integer

        Dim SQL As New StringBuilder()
        SQL.AppendFormat(" SELECT MAX(IdPlantilla) AS PROXIMO FROM Plantillas ")

        Dim dt As DataTable = Me.GetDataTable(SQL.ToString())

        If (dt.Rows.Count > 0) Then
            ' MAX over an empty table returns NULL, which reads back as an empty string, so the
            ' result then starts at 1.
            If (Not String.IsNullOrEmpty(dt.Rows(0)("PROXIMO").ToString())) Then
                rta = Integer.Parse(dt.Rows(0)("PROXIMO").ToString()) + 1
            Else
                rta = 1
            End If
        Else
            rta = 1
        End If

        Return rta
    End Function


    ''' <summary>
    ''' Searches Plantillas by any one column, matching valor anywhere within it.
    ''' </summary>
    Public Function Buscar(columna As String, valor As String) As DataTable
        ' NombreProveedor belongs to the joined Proveedores table (alias Pr). Every other name is
        ' taken as a Plantillas column (alias P).
        If columna = "NombreProveedor" Then
            columna = "Pr.[" & Replace(columna, "]", "]]") & "]"
        Else
            columna = "P.[" & Replace(columna, "]", "]]") & "]"
        End If
        Dim SQL As String = ""
        With New StringBuilder
            .AppendLine("SELECT  ")
            .AppendLine("P.IdPlantilla, ")
            .AppendLine("P.NombrePlantilla, ")
            .AppendLine("P.IdProveedor, ")
            .AppendLine("Pr.NombreProveedor,")
            .AppendLine("P.FilaInicial,  ")
            .AppendLine("P.Sistema  ")
            .AppendLine("FROM Plantillas P")
            .AppendLine(" LEFT JOIN Proveedores Pr ON Pr.IdProveedor = P.IdProveedor ")
            ' The column name is wrapped in brackets with any ']' doubled, so a name like a]b
            ' becomes [a]]b]. The search value has its quotes doubled inside the LIKE pattern.
            .AppendLine("  WHERE " & columna & " LIKE '%" & Replace(valor, "'", "''") & "%'")
            .AppendLine("ORDER BY P.IdPlantilla ")
            SQL = .ToString
        End With

        Return GetDataTable(SQL)
    End Function


    ''' <summary>
    ''' Lists plantillas with their provider code and name. A null or negative code returns all
    ''' plantillas.
    ''' </summary>
    Public Function GetFiltradoPorCodigo(ByVal codigoPlantilla As Long?) As DataTable

        Dim SQL As New StringBuilder()

        With SQL

            .AppendLine("SELECT  ")
            .AppendLine("P.IdPlantilla, ")
            .AppendLine("P.NombrePlantilla, ")
            .AppendLine("P.IdProveedor, ")
            .AppendLine("Pr.CodigoProveedor,")
            .AppendLine("Pr.NombreProveedor,")
            .AppendLine("P.FilaInicial,  ")
            .AppendLine("P.Sistema  ")
            .AppendLine("FROM Plantillas P")
            .AppendLine(" LEFT JOIN Proveedores Pr ON Pr.IdProveedor = P.IdProveedor ")

            ' Only a present, non-negative value adds the WHERE clause.
            If ((codigoPlantilla.HasValue) AndAlso (codigoPlantilla.Value > -1)) Then
                .AppendFormat(" WHERE IdPlantilla = {0}", codigoPlantilla.Value)
            End If

            .AppendLine("ORDER BY P.IdPlantilla ")
        End With

        Return GetDataTable(SQL.ToString())
    End Function

    ''' <summary>
    ''' Lists plantillas for one provider. When IdProveedor has no value, no provider filter is
    ''' applied and all are returned.
    ''' </summary>
    Public Function GetFiltradoPorProveedor(ByVal IdProveedor As Long?) As DataTable


        Dim SQL As New StringBuilder()

        With SQL

            .AppendLine("SELECT  ")
            .AppendLine("P.IdPlantilla, ")
            .AppendLine("P.NombrePlantilla, ")
            .AppendLine("P.IdProveedor, ")
            .AppendLine("Pr.CodigoProveedor,")
            .AppendLine("Pr.NombreProveedor,")
            .AppendLine("P.FilaInicial,  ")
            .AppendLine("P.Sistema  ")
            .AppendLine("FROM Plantillas P")
            .AppendLine(" LEFT JOIN Proveedores Pr ON Pr.IdProveedor = P.IdProveedor ")

            ' Unlike the code filter, any present value is used, including 0 and negative numbers.
            If ((IdProveedor.HasValue)) Then
                .AppendFormat(" WHERE P.IdProveedor = {0}", IdProveedor.Value)
            End If

            .AppendLine("ORDER BY P.IdPlantilla ")
        End With

        Return GetDataTable(SQL.ToString())
    End Function

    ''' <summary>
    ''' Lists plantillas whose name contains the given text. An empty string returns all.
    ''' </summary>
    Public Function GetFiltradoPorNombre(ByVal NombrePlantilla As String) As DataTable


        Dim SQL As New StringBuilder()

        With SQL

            .AppendLine("SELECT  ")
            .AppendLine("P.IdPlantilla, ")
            .AppendLine("P.NombrePlantilla, ")
            .AppendLine("P.IdProveedor, ")
            .AppendLine("Pr.CodigoProveedor,")
            .AppendLine("Pr.NombreProveedor,")
            .AppendLine("P.FilaInicial,  ")
            .AppendLine("P.Sistema  ")
            .AppendLine("FROM Plantillas P")
            .AppendLine(" LEFT JOIN Proveedores Pr ON Pr.IdProveedor = P.IdProveedor ")

            ' Comparing to "" with <> is also false for Nothing in Visual Basic, so a null name
            ' adds no filter either.
            If (NombrePlantilla <> "") Then
                .AppendFormat(" WHERE NombrePlantilla LIKE '%{0}%'", Replace(NombrePlantilla, "'", "''"))
            End If

            .AppendLine("ORDER BY P.IdPlantilla ")
        End With

        Return GetDataTable(SQL.ToString())
    End Function

End Class

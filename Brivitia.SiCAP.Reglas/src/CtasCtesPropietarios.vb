Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.Entidades.Extensiones

''' <summary>
''' Esta clase se encarga de realizar todas las tareas relacionadas con CtasCtesPropietarios
''' </summary>
Public Class CtasCtesPropietarios
    Inherits Base

#Region "Constructores"
    ''' <summary>
    ''' Sets the entity name for Base and creates its own DataAccess.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        NombreEntidad = "CtasCtesPropietarios"
        da = New DataAccess
    End Sub

    ''' <summary>
    ''' The default constructor runs first, then the supplied DataAccess replaces the one it
    ''' created.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.New
        da = accesoDatos
    End Sub
#End Region

    ''' <summary>
    ''' Sums ImporteTotal and Saldo per client for one branch, leaving out ANTICIPO entries.
    ''' Optional dates default to Date.MinValue, which falls below the 1901 threshold, so no date
    ''' filter is added. Dates are compared as yyyy-MM-dd text, so the whole FechaHasta day is
    ''' included whatever the time.
    ''' </summary>
    Public Function GetSaldosCtaCte(ByVal Sucursal As Integer, _
                                    Optional ByVal FechaHasta As Date = Nothing, _
                                    Optional ByVal TipoDocCliente As String = "", _
                                    Optional ByVal NroDocCliente As Long = 0, _
                                    Optional ByVal ConSaldo As String = "") As DataTable

        Dim sqla As New StringBuilder("")
        Dim sql As String

        With sqla
            .Length = 0
            .AppendLine("SELECT C.TipoDocCliente, ")
            .AppendLine("       C.NroDocCliente, ")
            .AppendLine("       C.NombreCliente, ")
            .AppendLine("       C.Telefono, ")
            .AppendLine("       SUM(CC.ImporteTotal) AS Total, ")
            .AppendLine("       SUM(CC.Saldo) as Saldo ")
            .AppendLine("  FROM CuentasCorrientes CC ")
            .AppendLine("  INNER JOIN Clientes C ON CC.IdCliente = C.IdCliente ")
            .AppendLine("  WHERE CC.IdSucursal = " & Sucursal.ToString)
            .AppendLine("	AND CC.IdTipoComprobante <> 'ANTICIPO'")
            If FechaHasta > Date.Parse("01/01/1901") Then
                .AppendLine("    AND CONVERT(varchar(11), CC.Fecha, 120) <= '" & FechaHasta.ToString("yyyy-MM-dd") & "'")
            End If
            ' The document number filter is added only together with the document type. A
            ' NroDocCliente passed without TipoDocCliente is ignored.
            If Not String.IsNullOrEmpty(TipoDocCliente) Then
                .AppendLine("    AND CC.TipoDocCliente = '" & TipoDocCliente.Replace("'", "''") & "'")
                .AppendLine("    AND CC.NroDocCliente = " & NroDocCliente.ToString)
            End If
            .AppendLine("   GROUP BY C.TipoDocCliente, C.NroDocCliente, C.NombreCliente, C.Telefono")
            ' ConSaldo is appended verbatim after HAVING SUM(CC.Saldo), so it must be a complete
            ' comparison. For example, "> 0" produces "HAVING SUM(CC.Saldo) > 0". Without it, a
            ' cut-off date keeps clients with a non-zero total, and no date keeps clients with a
            ' non-zero balance.
            If Not String.IsNullOrEmpty(ConSaldo) Then
                .AppendLine("   HAVING SUM(CC.Saldo) " & ConSaldo)
            ElseIf FechaHasta > Date.Parse("01/01/1901") Then
                .AppendLine("   HAVING SUM(CC.ImporteTotal) <> 0")
            Else
                .AppendLine("   HAVING SUM(CC.Saldo) <> 0")
            End If
            .AppendLine("   ORDER BY C.NombreCliente, C.TipoDocCliente, C.NroDocCliente")

            sql = sqla.ToString
        End With

        ' Runs through DataServer, not through the da given to the constructor.
        Return DataServer.GetDataTable(sql)

    End Function

    ''' <summary>
    ''' Groups balances by property, taking the last four characters of NumeroComprobante as the
    ''' property id. For example, "00010045" groups under "0045" and joins Inmuebles on that value.
    ''' The LEFT JOIN keeps entries with no matching property, with a NULL Direccion.
    ''' </summary>
    Public Function GetSaldosCtaCtePorInmueble(ByVal Sucursal As Integer, _
                                        ByVal SoloTitularesActuales As Boolean, _
                                        Optional ByVal Desde As Date = Nothing, _
                                        Optional ByVal Hasta As Date = Nothing, _
                                        Optional ByVal IdCliente As Long = 0, _
                                        Optional ByVal ConSaldo As String = "") As DataTable

        Dim sql As New StringBuilder("")
        With sql
            .Length = 0
            .AppendLine("SELECT RIGHT(CC.NumeroComprobante, 4) AS IdImnueble")
            .AppendLine("      ,I.Direccion")
            .AppendLine("       ,C.NombreCliente")
            .AppendLine("      ,SUM(CC.ImporteTotal) AS Total")
            .AppendLine("      ,SUM(CC.Saldo) as Saldo")
            .AppendLine("  FROM CuentasCorrientes CC  ")
            .AppendLine("    INNER JOIN Clientes C ON C.IdCliente =  CC.IdCliente")
            .AppendLine("  LEFT JOIN Inmuebles I ON RIGHT(CC.NumeroComprobante, 4) = I.IdInmueble")
            ' This INNER JOIN drops entries whose property is not found and keeps only clients
            ' listed as owners of that property with Expensas true.
            If SoloTitularesActuales Then
                .AppendLine("  INNER JOIN InmueblesPropietarios IP ON IP.IdInmueble = I.IdInmueble AND IP.IdCliente = C.IdCliente AND IP.Expensas = 'True'")
            End If
            .AppendLine("  WHERE CC.IdSucursal = " & Sucursal.ToString)
            .AppendLine("	AND CC.IdTipoComprobante <> 'ANTICIPO'")
            ' Receipts are excluded here, unlike GetSaldosCtaCte, as well as anticipos.
            .AppendLine("	AND CC.IdTipoComprobante <> 'RECIBO'")
            ' Si la fecha es nula (01/01/1900) entonces muestra el saldo al ultimo momento
            ' En caso de traer con fecha, los saldos se calculan sobre los comprobantes, sin tener en cuenta los pagos
            If Desde > Date.Parse("01/01/1901") Then
                .AppendLine("    AND CONVERT(varchar(11), CC.Fecha, 120) >= '" & Desde.ToString("yyyy-MM-dd") & "'")
            End If
            If Hasta > Date.Parse("01/01/1901") Then
                .AppendLine("    AND CONVERT(varchar(11), CC.Fecha, 120) <= '" & Hasta.ToString("yyyy-MM-dd") & "'")
            End If
            ' Zero means all clients of the branch.
            If IdCliente <> 0 Then
                .AppendLine("    AND CC.IdCliente = " & IdCliente.ToString)
            End If
            .AppendLine("   GROUP BY RIGHT(CC.NumeroComprobante, 4), I.Direccion,  C.NombreCliente")
            ' The HAVING choice depends only on Hasta. Giving only Desde still filters on the
            ' non-zero Saldo.
            If Not String.IsNullOrEmpty(ConSaldo) Then
                .AppendLine("   HAVING SUM(CC.Saldo) " & ConSaldo)
            ElseIf Hasta > Date.Parse("01/01/1901") Then
                .AppendLine("   HAVING SUM(CC.ImporteTotal) <> 0")
            Else
                .AppendLine("   HAVING SUM(CC.Saldo) <> 0")
            End If
            .AppendLine("   ORDER BY RIGHT(CC.NumeroComprobante, 4)")
        End With

        ' Unlike the other queries in this class, this one runs on da. It therefore uses the
        ' connection supplied to the constructor.
        Dim dt As System.Data.DataTable = da.GetDataTable(sql.ToString)

        Return dt

    End Function

    ''' <summary>
    ''' Returns each distinct voucher type found in CuentasCorrientes across every branch, with no
    ''' filter.
    ''' </summary>
    Public Function GetComprobantesCtaCte() As DataTable
        Dim sql As New StringBuilder("")
        sql.Length = 0

        With sql
            .Append("SELECT  ")
            .Append("  distinct IdTipoComprobante ")
            .Append("  FROM CuentasCorrientes ")
        End With

        Return DataServer.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Obtiene el saldo total, retornandolo solamente.
    ''' </summary>
    ''' <param name="Sucursal">Sucursal a consultar</param>
    ''' <param name="idCliente">IdCliente</param>
    ''' <param name="fechaSaldo">Si es nulo, el saldo al último momento. Si tiene valor, el saldo hasta la fecha</param>
    ''' <returns>Decimal</returns>
    Public Function GetSaldoCliente2(ByVal sucursal As Integer, _
                                     ByVal idCliente As Long, _
                                     Optional ByVal fechaSaldo As Date = Nothing, _
                                     Optional ByVal contemplaHora As Boolean = False, _
                                     Optional ByVal comprobantesAsociados As String = "TODOS", _
                                     Optional ByVal grabaLibro As Boolean? = Nothing, _
                                     Optional ByVal comprobantesExcluidos As List(Of String) = Nothing, _
                                     Optional ByVal referencia As String = "") As Decimal

        ' A fechaSaldo left at Nothing is Date.MinValue with Year 1, so "Year > 1" is the test for
        ' whether a date was supplied.
        Dim sql As New StringBuilder
        With sql
            ' Se diferencia que si se pide el saldo al último momento, se calcula por el campo Saldo
            ' Si se pide hasta una fecha, el saldo se calcula por el campo ImporteTotal (pues la cobranza se realiza en fecha)
            If fechaSaldo.Year > 1 Then
                .AppendLine("SELECT SUM(CC.ImporteTotal) AS Saldo FROM CuentasCorrientes CC")
            Else
                .AppendLine("SELECT SUM(CC.Saldo) AS Saldo FROM CuentasCorrientes CC")
            End If
            .AppendLine("  INNER JOIN Clientes C ON CC.IdCliente = C.IdCliente")
            .AppendLine("  INNER JOIN TiposComprobantes TC ON CC.IdTipoComprobante = TC.IdTipoComprobante")
            .AppendLine(" WHERE CC.IdSucursal = " & sucursal.ToString)
            .AppendLine("   AND CC.IdCliente = " & idCliente.ToString)
            ' Entries with no state count as not voided and are included.
            .AppendLine("  AND (CC.IdEstadoComprobante IS NULL OR CC.IdEstadoComprobante <> 'ANULADO') ")
            .AppendLine("   AND TC.EsPreElectronico = 'False'")
            ' Condiciones dependiendo de si tengo fecha de saldo o no
            If fechaSaldo.Year > 1 Then
                .AppendLine("    AND TC.EsAnticipo = 'False'")
                ' With contemplaHora the full date and time is compared, so entries later on the
                ' same day are excluded. Otherwise every entry of that day counts.
                If contemplaHora Then
                    .AppendLine("   AND CC.Fecha <= '" & fechaSaldo.ToString("yyyyMMdd HH:mm:ss") & "'")
                Else
                    .AppendLine("	 AND CONVERT(varchar(11), CC.Fecha, 120) <= '" & fechaSaldo.ToString("yyyy-MM-dd") & "'")
                End If
            Else
                .AppendLine("    AND TC.EsRecibo = 'False'")
            End If
            ' Condiciones dependiendo de si tengo comprobantes asociados
            If comprobantesAsociados <> "TODOS" Then
                .AppendLine("     AND CC.IdTipoComprobante IN (" & comprobantesAsociados & ")")
            End If
            ' Condiciones dependiendo de si tengo comprobantes excluidos
            Brivitia.SqlServer.Comunes.GetListaMultiples(sql, comprobantesExcluidos, "CC", "IdTipoComprobante", False)
            ' Para diferenciar los importes provisorios
            If Not String.IsNullOrWhiteSpace(referencia) Then
                sql.AppendFormatLine("     AND CC.Referencia = '{0}'", referencia.Replace("'", "''"))
            Else
                sql.AppendFormatLine("     AND ISNULL(CC.Referencia, '') = ''")
            End If
            'Sin el Parametro no PREPAGO , CHEQUEPROPIO  , DESCUENTODINERO
            If Brivitia.Reglas.Publicos.CtaCte.CtaCteClientesSeparar And grabaLibro IsNot Nothing Then
                If grabaLibro Then
                    .AppendLine(" AND TC.GrabaLibro = 'True'")
                Else
                    .AppendLine(" AND TC.GrabaLibro = 'False'")
                End If
            End If
        End With

        Dim dt As System.Data.DataTable = da.GetDataTable(sql.ToString)

        Dim saldo As Decimal = 0
        ' SUM over no matching rows yields NULL, read here as an empty string, so the method
        ' returns 0.
        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0)("Saldo").ToString) Then
                saldo = Decimal.Parse(dt.Rows(0)("Saldo").ToString)
            End If
        End If

        Return saldo

    End Function

End Class

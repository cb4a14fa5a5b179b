' Builds SQL text for the PagosHistorico table and runs it through the inherited Execute and
' GetDataTable members, covering insert, update, delete and several read queries. Every statement
' is put together in a StringBuilder by appending fragments, with values formatted directly into
' the text: strings have single quotes doubled, dates go through ObtenerFecha, and decimals are
' formatted with the invariant culture. The row reads share one SELECT built by SelectTexto, which
' joins the locality names. The letter queries share TextSelecCartas, which sums ImporteAproximado
' per Datos row and needs a GROUP BY added by each caller.
Imports System.Text

Imports Brivitia.Datos

Public Class PagosHistorico
    Inherits Comunes

    ''' <summary>
    ''' Hands the DataAccess to the Comunes base.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Inserts one row with an explicit IdPago, so the caller must supply the key. A date equal to
    ''' Nothing (DateTime.MinValue in VB) is written as SQL null. IdLocalidad and IdLocalidad2 are
    ''' written as given, so 0 is stored as 0 here, unlike in PagosHistorico_U.
    ''' </summary>
    Public Sub PagosHistorico_I(ByVal IdPago As Long, ByVal IdDato As Long, ByVal Periodo As String, ByVal FechaCobro As Date, ByVal FechaPago As Date, _
                   ByVal ImporteAproximado As Decimal, ByVal ImporteCobrado As Decimal, ByVal DarDeBaja As Boolean, ByVal FechaActualizadoAl As Date, _
                   ByVal FechaUltimaModificacion As Date, ByVal Documento As String, ByVal FechaVencimiento As Date, _
                   ByVal FechaCarta1 As Date, ByVal FechaCarta2 As Date, ByVal FechaCarta3 As Date, _
                   ByVal IdLocalidad As Integer, ByVal IdLocalidad2 As Integer, ByVal FechaLiquidacion As Date, _
                   ByVal FechaCartaLiqParcial As Date)
        ' The fragments have no separators between them. Each one's leading spaces keep adjacent
        ' SQL tokens apart, so removing them would fuse keywords and values.
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            .Append("INSERT INTO PagosHistorico")
            .Append("           (IdPago")
            .Append("           ,IdDato")
            .Append("           ,Periodo")
            .Append("           ,FechaCobro")
            .Append("           ,FechaPago")
            .Append("           ,ImporteAproximado")
            .Append("           ,ImporteCobrado")
            .Append("           ,DarDeBaja")
            .Append("           ,FechaActualizadoAl")
            .Append("           ,FechaUltimaModificacion")
            .Append("           ,Documento")
            .Append("           ,FechaVencimiento")
            .Append("           ,FechaCarta1")
            .Append("           ,FechaCarta2")
            .Append("           ,FechaCarta3")
            .Append("           ,IdLocalidad")
            .Append("           ,IdLocalidad2")
            .Append("           ,FechaLiquidacion")
            .Append("           ,FechaCartaLiqParcial)")
            .Append("     VALUES")
            ' Values must be appended in the same order as the column list above, because INSERT
            ' matches them by position.
            .AppendFormat("           ({0}", IdPago)
            .AppendFormat("           ,{0}", IdDato)
            ' Doubling quotes keeps the text inside its SQL literal. For example, O'Brien becomes
            ' 'O''Brien'.
            .AppendFormat("           ,'{0}'", Replace(Periodo, "'", "''"))
            ' The same pattern repeats for every date column. A Nothing date is written as a bare
            ' null, and any other date is written as the quoted output of ObtenerFecha.
            If FechaCobro = Nothing Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaCobro, True))
            End If
            If FechaPago = Nothing Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaPago, True))
            End If
            ' The invariant culture always writes a dot as the decimal separator. For example,
            ' 1234.5 becomes 1234.5 and not 1234,5, which SQL would read as two values.
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "           ,{0}", ImporteAproximado)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "           ,{0}", ImporteCobrado)
            ' The SQL form of the boolean comes from GetStringFromBoolean.
            .AppendFormat("           ,{0}", GetStringFromBoolean(DarDeBaja))
            If FechaActualizadoAl = Nothing Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaActualizadoAl, True))
            End If
            If FechaUltimaModificacion = Nothing Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaUltimaModificacion, True))
            End If
            ' Here Documento is always quoted, while the update writes null for an empty string.
            .AppendFormat("           ,'{0}'", Replace(Documento, "'", "''"))
            If FechaVencimiento = Nothing Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaVencimiento, True))
            End If
            If FechaCarta1 = Nothing Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaCarta1, True))
            End If
            If FechaCarta2 = Nothing Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaCarta2, True))
            End If
            If FechaCarta3 = Nothing Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaCarta3, True))
            End If
            .AppendFormat("           ,{0}", IdLocalidad)
            .AppendFormat("           ,{0}", IdLocalidad2)
            If FechaLiquidacion = Nothing Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaLiquidacion, True))
            End If
            If FechaCartaLiqParcial = Nothing Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaCartaLiqParcial, True))
            End If
            .Append(")")
        End With
        ' The statement is sent as a single string, so any failure surfaces from Execute.
        Execute(cadena.ToString)
    End Sub

    ''' <summary>
    ''' Rewrites every column of the row found by IdPago. The key itself is only used in WHERE and
    ''' is never changed. Callers must pass every value, including the ones they do not mean to
    ''' change, or those columns are overwritten.
    ''' </summary>
    Public Sub PagosHistorico_U(ByVal IdPago As Long, ByVal IdDato As Long, ByVal Periodo As String, ByVal FechaCobro As Date, ByVal FechaPago As Date, _
                   ByVal ImporteAproximado As Decimal, ByVal ImporteCobrado As Decimal, ByVal DarDeBaja As Boolean, ByVal FechaActualizadoAl As Date, _
                   ByVal FechaUltimaModificacion As Date, ByVal Documento As String, ByVal FechaVencimiento As Date, _
                   ByVal FechaCarta1 As Date, ByVal FechaCarta2 As Date, ByVal FechaCarta3 As Date, _
                   ByVal IdLocalidad As Integer, ByVal IdLocalidad2 As Integer, ByVal FechaLiquidacion As Date, _
                   ByVal FechaCartaLiqParcial As Date)
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            .Append("UPDATE PagosHistorico")
            .AppendFormat("   SET ")
            ' IdDato has no leading comma because it is the first assignment after SET. The later
            ' ones each start with a comma.
            .AppendFormat("      IdDato = {0}", IdDato)
            .AppendFormat("      ,Periodo = '{0}'", Replace(Periodo, "'", "''"))
            If FechaCobro = Nothing Then
                .Append("      ,FechaCobro = null")
            Else
                .AppendFormat("      ,FechaCobro = '{0}'", ObtenerFecha(FechaCobro, True))
            End If
            If FechaPago = Nothing Then
                .Append("      ,FechaPago = null")
            Else
                .AppendFormat("      ,FechaPago = '{0}'", ObtenerFecha(FechaPago, True))
            End If
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      ,ImporteAproximado = {0}", ImporteAproximado)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      ,ImporteCobrado = {0}", ImporteCobrado)
            .AppendFormat("      ,DarDeBaja = {0}", GetStringFromBoolean(DarDeBaja))
            If FechaActualizadoAl = Nothing Then
                .Append("      ,FechaActualizadoAl = null")
            Else
                .AppendFormat("      ,FechaActualizadoAl = '{0}'", ObtenerFecha(FechaActualizadoAl, True))
            End If
            If FechaUltimaModificacion = Nothing Then
                .Append("      ,FechaUltimaModificacion = null")
            Else
                .AppendFormat("      ,FechaUltimaModificacion = '{0}'", ObtenerFecha(FechaUltimaModificacion, True))
            End If
            ' Both null and "" for Documento store SQL null.
            If String.IsNullOrEmpty(Documento) Then
                .Append("      ,Documento = null")
            Else
                .AppendFormat("      ,Documento = '{0}'", Replace(Documento, "'", "''"))
            End If
            If FechaVencimiento = Nothing Then
                .Append("      ,FechaVencimiento = null")
            Else
                .AppendFormat("      ,FechaVencimiento = '{0}'", ObtenerFecha(FechaVencimiento, True))
            End If
            If FechaCarta1 = Nothing Then
                .Append("      ,FechaCarta1 = null")
            Else
                .AppendFormat("      ,FechaCarta1 = '{0}'", ObtenerFecha(FechaCarta1, True))
            End If
            If FechaCarta2 = Nothing Then
                .Append("      ,FechaCarta2 = null")
            Else
                .AppendFormat("      ,FechaCarta2 = '{0}'", ObtenerFecha(FechaCarta2, True))
            End If
            If FechaCarta3 = Nothing Then
                .Append("      ,FechaCarta3 = null")
            Else
                .AppendFormat("      ,FechaCarta3 = '{0}'", ObtenerFecha(FechaCarta3, True))
            End If
            .AppendFormat("      ,IdLocalidad = {0}", IdLocalidad)
            ' A second locality of 0 is stored as null. For example, IdLocalidad2 = 0 gives
            ' "IdLocalidad2 = null", so the LEFT JOIN in SelectTexto returns a null
            ' NombreLocalidad2.
            If IdLocalidad2 = 0 Then
                .Append("      ,IdLocalidad2 = null")
            Else
                .AppendFormat("      ,IdLocalidad2 = {0}", IdLocalidad2)
            End If
            If FechaLiquidacion = Nothing Then
                .Append("      ,FechaLiquidacion = null")
            Else
                .AppendFormat("      ,FechaLiquidacion = '{0}'", ObtenerFecha(FechaLiquidacion, True))
            End If
            If FechaCartaLiqParcial = Nothing Then
                .Append("      ,FechaCartaLiqParcial = null")
            Else
                .AppendFormat("      ,FechaCartaLiqParcial = '{0}'", ObtenerFecha(FechaCartaLiqParcial, True))
            End If
            ' The leading space separates WHERE from the last assignment fragment.
            .AppendFormat(" WHERE IdPago = {0}", IdPago)
        End With
        Execute(cadena.ToString)
    End Sub

    ''' <summary>
    ''' Removes the single row with this IdPago. PagosHistorico_DPagosHistorico removes all rows of
    ''' a Datos entry instead.
    ''' </summary>
    Public Sub PagosHistorico_D(ByVal IdPago As Long)
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            .Append("DELETE FROM PagosHistorico")
            .AppendFormat("      WHERE IdPago = {0}", IdPago)
        End With
        Execute(cadena.ToString)
    End Sub

    ''' <summary>
    ''' Writes the shared SELECT ... FROM ... JOIN text into the caller's builder. Callers then
    ''' append WHERE and ORDER BY, each starting with a space.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        With stb
            .Append("SELECT P.IdPago")
            .Append("      ,P.IdDato")
            .Append("      ,P.Periodo")
            .Append("      ,P.FechaCobro")
            .Append("      ,P.FechaPago")
            .Append("      ,P.ImporteAproximado")
            .Append("      ,P.ImporteCobrado")
            .Append("      ,P.DarDeBaja")
            .Append("      ,P.FechaActualizadoAl")
            .Append("      ,P.FechaUltimaModificacion")
            .Append("      ,P.Documento")
            .Append("      ,P.FechaVencimiento")
            .Append("      ,P.FechaCarta1")
            .Append("      ,P.FechaCarta2")
            .Append("      ,P.FechaCarta3")
            .Append("      ,P.FechaCartaLiqParcial")
            .Append("      ,P.IdLocalidad")
            ' Both joins read the same Localidades table. The second name is aliased
            ' NombreLocalidad2, so the two columns stay distinct in the DataTable.
            .Append("		,L.NombreLocalidad")
            .Append("      ,P.IdLocalidad2")
            .Append("		,L2.NombreLocalidad NombreLocalidad2")
            .Append("      ,P.FechaLiquidacion")
            .Append("  FROM PagosHistorico P")
            ' LEFT JOIN keeps payment rows whose locality has no match or is null. Their locality
            ' names come back null.
            .Append("	LEFT JOIN Localidades L ON P.IdLocalidad = L.IdLocalidad")
            .Append("	LEFT JOIN Localidades L2 ON P.IdLocalidad2 = L2.IdLocalidad")
        End With
    End Sub

    ''' <summary>
    ''' Returns every row, sorted by the Periodo text.
    ''' </summary>
    Public Function PagosHistorico_GA() As DataTable
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            SelectTexto(cadena)
            .Append("  ORDER BY P.Periodo")
        End With
        Return GetDataTable(cadena.ToString)
    End Function

    ''' <summary>
    ''' Lists the active payments of one Datos entry in Periodo order.
    ''' </summary>
    Public Function PagosHistorico_GDesdeDato(ByVal IdDato As Long) As DataTable
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            SelectTexto(cadena)
            .AppendLine(" WHERE P.IdDato = " & IdDato.ToString)
            ' A null DarDeBaja counts as not removed, the same as 0.
            .AppendLine(" and (P.DarDeBaja is null or P.DarDeBaja = 0)")
            .AppendLine("  ORDER BY P.Periodo")
        End With
        Return GetDataTable(cadena.ToString)
    End Function

    ''' <summary>
    ''' Uses the same filter as PagosHistorico_GDesdeDato, but orders by FechaCobro. Rows with a
    ''' null FechaCobro sort first in SQL Server ascending order.
    ''' </summary>
    Public Function PagosHistorico_GPeriodosPendientes(ByVal IdDato As Long) As DataTable
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            SelectTexto(cadena)
            .AppendLine(" WHERE P.IdDato = " & IdDato.ToString)
            .AppendLine(" and (P.DarDeBaja is null or P.DarDeBaja = 0)")
            .AppendLine("  ORDER BY P.FechaCobro ASC")
        End With
        Return GetDataTable(cadena.ToString)
    End Function

    ''' <summary>
    ''' Returns one row per Datos entry of the given vehicle type, with the sum of ImporteAproximado
    ''' over all its payment rows. An idLocalidad of 0 means no locality filter.
    ''' </summary>
    Public Function PagosHistorico_GParaCarta1(ByVal idTipoVehiculo As Integer, ByVal idLocalidad As Integer) As DataTable
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            TextSelecCartas(cadena)
            ' With 1=1 in place, each following condition can start with AND.
            .AppendLine("  WHERE 1=1")
            .AppendFormat(" AND D.idTipoVehiculo = {0}", idTipoVehiculo)

            ' The locality filter tests the payment's IdLocalidad, while the returned
            ' NombreLocalidad comes from the Datos entry's IdLocalidad2.
            If idLocalidad <> 0 Then
                .AppendFormat(" AND P.IdLocalidad = {0}", idLocalidad)
            End If
            ' Each non-aggregated column of TextSelecCartas must be listed here. A column added
            ' there must also be added to this GROUP BY and to the ones in the other four letter
            ' queries.
            .Append(" GROUP BY D.IdDato, D.Titular, D.Domicilio2, D.IdLocalidad2, ")
            .Append("					D.PatenteVehiculo, D.MarcaVehiculo, D.AnioVehiculo, D.Titular2")
            .Append(" ORDER BY D.Titular")


        End With
        Return GetDataTable(cadena.ToString)
    End Function

    ''' <summary>
    ''' Restricts the letter list to Datos entries that have an active alert whose reason contains
    ''' CARTA 2. Only payments without a FechaCarta2 are summed.
    ''' </summary>
    Public Function PagosHistorico_GParaCarta2(ByVal idTipoVehiculo As Integer, ByVal idLocalidad As Integer) As DataTable
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            TextSelecCartas(cadena)
            ' The join has to follow the FROM/INNER JOIN text from TextSelecCartas and come before
            ' WHERE. DISTINCT gives each IdDato once, so several matching alerts do not multiply
            ' the summed amount.
            .Append(" INNER JOIN (SELECT DISTINCT IdDato FROM Alertas WHERE Desactivar = 0 AND MotivoAlerta LIKE '%CARTA 2%') A ON A.IdDato = D.IdDato")
            ' Because the filter applies before grouping, an entry whose payments all have
            ' FechaCarta2 set does not appear.
            .Append(" WHERE P.FechaCarta2 is null")
            .AppendFormat(" AND D.idTipoVehiculo = {0}", idTipoVehiculo)

            If idLocalidad <> 0 Then
                .AppendFormat(" AND P.IdLocalidad = {0}", idLocalidad)
            End If
            .Append(" GROUP BY D.IdDato, D.Titular, D.Domicilio2, D.IdLocalidad2, ")
            .Append("					D.PatenteVehiculo, D.MarcaVehiculo, D.AnioVehiculo, D.Titular2")
            .Append(" ORDER BY D.Titular")

        End With
        Return GetDataTable(cadena.ToString)
    End Function

    ''' <summary>
    ''' This is the third-letter version of PagosHistorico_GParaCarta2, matching CARTA 3 alerts and
    ''' payments without a FechaCarta3.
    ''' </summary>
    Public Function PagosHistorico_GParaCarta3(ByVal idTipoVehiculo As Integer, ByVal idLocalidad As Integer) As DataTable
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            TextSelecCartas(cadena)
            .Append(" INNER JOIN (SELECT DISTINCT IdDato FROM Alertas WHERE Desactivar = 0 AND MotivoAlerta LIKE '%CARTA 3%') A ON A.IdDato = D.IdDato")
            .Append(" WHERE P.FechaCarta3 is null")
            .AppendFormat(" AND D.idTipoVehiculo = {0}", idTipoVehiculo)

            If idLocalidad <> 0 Then
                .AppendFormat(" AND P.IdLocalidad = {0}", idLocalidad)
            End If
            .Append(" GROUP BY D.IdDato, D.Titular, D.Domicilio2, D.IdLocalidad2, ")
            .Append("					D.PatenteVehiculo, D.MarcaVehiculo, D.AnioVehiculo, D.Titular2")
            .Append(" ORDER BY D.Titular")
        End With
        Return GetDataTable(cadena.ToString)
    End Function

    ''' <summary>
    ''' Builds the same filters as PagosHistorico_GParaCarta1, with the vehicle type placed directly
    ''' in the WHERE clause.
    ''' </summary>
    Public Function PagosHistorico_GParaCarta1B(ByVal idTipoVehiculo As Integer, ByVal idLocalidad As Integer) As DataTable
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            TextSelecCartas(cadena)
            .AppendFormat(" WHERE D.idTipoVehiculo = {0}", idTipoVehiculo)
            If idLocalidad <> 0 Then
                .AppendFormat(" AND P.IdLocalidad = {0}", idLocalidad)
            End If
            .Append(" GROUP BY D.IdDato, D.Titular, D.Domicilio2, D.IdLocalidad2, ")
            .Append("					D.PatenteVehiculo, D.MarcaVehiculo, D.AnioVehiculo, D.Titular2")
            .Append(" ORDER BY D.Titular")
        End With
        Return GetDataTable(cadena.ToString())
    End Function

    ''' <summary>
    ''' Its SQL is the same as PagosHistorico_GParaCarta1B: the vehicle type plus an optional
    ''' payment locality, with no letter-date condition.
    ''' </summary>
    Public Function PagosHistorico_GParaCartaLiqParcial(ByVal idTipoVehiculo As Integer, ByVal idLocalidad As Integer) As DataTable
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            TextSelecCartas(cadena)
            .AppendFormat(" WHERE D.idTipoVehiculo = {0}", idTipoVehiculo)
            If idLocalidad <> 0 Then
                .AppendFormat(" AND P.IdLocalidad = {0}", idLocalidad)
            End If
            .Append(" GROUP BY D.IdDato, D.Titular, D.Domicilio2, D.IdLocalidad2, ")
            .Append("					D.PatenteVehiculo, D.MarcaVehiculo, D.AnioVehiculo, D.Titular2")
            .Append(" ORDER BY D.Titular")
        End With
        Return GetDataTable(cadena.ToString())
    End Function

    ''' <summary>
    ''' Writes the shared SELECT for the letter queries, ending at the INNER JOIN. Callers may add
    ''' joins and then must add WHERE and GROUP BY.
    ''' </summary>
    Private Sub TextSelecCartas(ByVal stb As System.Text.StringBuilder)
        With stb
            .Append("SELECT D.IdDato")
            .Append("  ,D.Titular")
            ' The sum is the only aggregate, which is why every other selected column must be
            ' grouped.
            .Append("  ,sum(P.ImporteAproximado) as Importe")
            .Append("  ,D.PatenteVehiculo")
            .Append("  ,D.MarcaVehiculo")
            .Append("  ,D.AnioVehiculo")
            .Append("  ,D.Titular2")
            .Append("  ,D.Domicilio2")
            .Append("  ,D.IdLocalidad2")
            ' The correlated subquery depends only on D.IdLocalidad2, which is a grouped column,
            ' so it is allowed inside the GROUP BY query.
            .Append("  ,(SELECT L.NombreLocalidad FROM Localidades L WHERE L.IdLocalidad = D.IdLocalidad2) NombreLocalidad")
            .Append(" FROM Datos D")
            .Append(" INNER JOIN PagosHistorico P ON D.IdDato = P.IdDato")
        End With
    End Sub

    ''' <summary>
    ''' Reads one row by IdPago with the joined locality names. An unknown IdPago gives an empty
    ''' table.
    ''' </summary>
    Public Function PagosHistorico_G1(ByVal IdPago As Long) As DataTable
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            SelectTexto(cadena)
            .AppendFormat(" WHERE P.IdPago = {0}", IdPago)
        End With
        Return GetDataTable(cadena.ToString)
    End Function

    ''' <summary>
    ''' Runs a substring search on one column of the shared SELECT. The column name arrives as text
    ''' and is reduced to letters, digits and underscores.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        ' Non-word characters are stripped, and null is treated as empty. For example, "Fecha
        ' Cobro!" becomes P.FechaCobro.
        columna = "P." & System.Text.RegularExpressions.Regex.Replace(If(columna, ""), "\W", "")
        ' The two locality names are not PagosHistorico columns. They come from the joins in
        ' SelectTexto, so they are re-aliased to L and L2 (NombreLocalidad2 is L2's NombreLocalidad).
        ' The checks are exact matches, so "P.NombreLocalidad2" is not caught by this first one.
        If columna = "P.NombreLocalidad" Then
            columna = columna.Replace("P.", "L.")
        End If
        If columna = "P.NombreLocalidad2" Then
            columna = "L2.NombreLocalidad"
        End If
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            SelectTexto(cadena)
            ' The value is wrapped in % wildcards, so "05" matches any text containing 05.
            ' Non-text columns are compared through SQL Server's implicit conversion.
            .Append("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            .Append(Replace(valor, "'", "''"))
            .Append("%'")
        End With
        Return GetDataTable(cadena.ToString)
    End Function

    ''' <summary>
    ''' FechaLiquidacion is always written. Each letter date is written only when it is not Nothing,
    ''' so passing Nothing leaves that column unchanged. Clearing a letter date is done with
    ''' PagosHistorico_UCancelaFechaCarta.
    ''' </summary>
    Public Sub PagosHistorico_UFechasCartas(ByVal IdPago As Long, ByVal FechaCarta1 As Date, ByVal FechaCarta2 As Date, ByVal FechaCarta3 As Date, ByVal fechaLiquidacion As Date, ByVal FechaCartaLiqParcial As Date)
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            .Append("UPDATE PagosHistorico")
            .AppendFormat("   SET ")
            ' This assignment comes first because it is the only unconditional one, so each
            ' optional assignment after it can start with a comma.
            .AppendFormat("      FechaLiquidacion = '{0}'", ObtenerFecha(fechaLiquidacion, True))
            If FechaCarta1 <> Nothing Then
                .AppendFormat("      ,FechaCarta1 = '{0}'", ObtenerFecha(FechaCarta1, True))
            End If
            If FechaCarta2 <> Nothing Then
                .AppendFormat("      ,FechaCarta2 = '{0}'", ObtenerFecha(FechaCarta2, True))
            End If
            If FechaCarta3 <> Nothing Then
                .AppendFormat("      ,FechaCarta3 = '{0}'", ObtenerFecha(FechaCarta3, True))
            End If
            If FechaCartaLiqParcial <> Nothing Then
                .AppendFormat("      ,FechaCartaLiqParcial = '{0}'", ObtenerFecha(FechaCartaLiqParcial, True))
            End If
            .AppendFormat(" WHERE IdPago = {0}", IdPago)
        End With
        Execute(cadena.ToString)
    End Sub

    ''' <summary>
    ''' Clears one letter date selected by number: 1, 2 or 3 for FechaCarta1 to FechaCarta3, and 5
    ''' for FechaCartaLiqParcial.
    ''' </summary>
    Public Sub PagosHistorico_UCancelaFechaCarta(ByVal IdPago As Long, ByVal numeroCarta As Integer)
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            .Append("UPDATE PagosHistorico")
            .AppendFormat("   SET ")
            ' Each numeroCarta value matches at most one of these branches, so the SET clause
            ' never gets two assignments and needs no commas.
            If numeroCarta = 1 Then
                .Append("      FechaCarta1 = null")
            End If
            If numeroCarta = 2 Then
                .Append("      FechaCarta2 = null")
            End If
            If numeroCarta = 3 Then
                .Append("      FechaCarta3 = null")
            End If
            If numeroCarta = 5 Then
                .Append("      FechaCartaLiqParcial = null")
            End If
            .AppendFormat(" WHERE IdPago = {0}", IdPago)
        End With
        Execute(cadena.ToString)
    End Sub

    ''' <summary>
    ''' Returns the largest IdPago in the table.
    ''' </summary>
    Public Function PagosHistorico_GMaximo() As Long
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            .Append("select max(IdPago) as Maximo")
            .Append(" from PagosHistorico")
        End With
        ' With no rows MAX returns NULL, which reads as an empty string, so an empty table
        ' returns 0.
        Dim maximo As String = GetDataTable(cadena.ToString).Rows(0).Item("Maximo").ToString
        If maximo = "" Then Return 0
        ' Long.Parse reads the value through its string form.
        Return Long.Parse(maximo)
    End Function

    ''' <summary>
    ''' Changes only the two locality columns of one row, using the same rule as PagosHistorico_U:
    ''' an IdLocalidad2 of 0 is stored as null.
    ''' </summary>
    Public Sub PagosHistorico_ULocalidades(ByVal IdPago As Long, ByVal IdLocalidad As Integer, ByVal IdLocalidad2 As Integer)
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            .Append("UPDATE PagosHistorico")
            .AppendFormat("   SET ")
            .AppendFormat("      IdLocalidad = {0}", IdLocalidad)
            If IdLocalidad2 = 0 Then
                .Append("      ,IdLocalidad2 = null")
            Else
                .AppendFormat("      ,IdLocalidad2 = {0}", IdLocalidad2)
            End If
            .AppendFormat(" WHERE IdPago ={0}", IdPago)
        End With
        Execute(cadena.ToString)
    End Sub

    ''' <summary>
    ''' Removes every payment row of one Datos entry. No rows matching is not an error.
    ''' </summary>
    Public Sub PagosHistorico_DPagosHistorico(ByVal IdDato As Long)
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            .Append("DELETE FROM PagosHistorico")
            .AppendFormat(" WHERE IdDato = {0}", IdDato)
        End With
        Execute(cadena.ToString)
    End Sub

    ''' <summary>
    ''' Looks up the IdPago for a Datos entry and period, expecting at most one match. It returns 0
    ''' when there is none and throws an exception when there are duplicates.
    ''' </summary>
    Public Function PagosHistorico_Existe(ByVal IdDato As Long, ByVal Periodo As String) As Long
        Dim cadena As New System.Text.StringBuilder("")
        Dim dta As DataTable
        cadena.Length = 0
        With cadena
            .AppendLine("SELECT IdPago")
            .AppendLine(" FROM PagosHistorico")
            .AppendLine(" WHERE IdDato = " & IdDato.ToString)
            .AppendLine("   AND Periodo = '" & Replace(Periodo, "'", "''") & "'")
        End With
        dta = GetDataTable(cadena.ToString)
        ' A result of 0 means no row exists, which assumes 0 is never a stored IdPago.
        If dta.Rows.Count = 0 Then
            Return 0
        ElseIf dta.Rows.Count = 1 Then
            Return Long.Parse(dta.Rows(0).Item("IdPago").ToString)
        Else
            ' The message reports the row count, IdDato and period. It is not caught here, so it
            ' reaches the caller.
            Throw New Exception("Existen " & dta.Rows.Count.ToString & " registros para el Id Dato" & IdDato.ToString & _
                                "en el Periodo '" & Periodo & "'")
        End If
    End Function

    ''' <summary>
    ''' Lists the distinct periods stored, newest first by text order. A Localidad of -1 means every
    ''' locality, while 0 filters on locality 0.
    ''' </summary>
    Public Function PagosHistorico_GPeriodosDeDeuda(ByVal Localidad As Integer) As DataTable
        Dim cadena As New System.Text.StringBuilder("")
        With cadena
            .Length = 0
            .AppendLine("SELECT DISTINCT Periodo ")
            .AppendLine(" FROM PagosHistorico")
            If Localidad <> -1 Then
                .AppendLine(" WHERE IdLocalidad = " & Localidad.ToString)
            End If
            ' ORDER BY 1 refers to the first selected column, Periodo, and sorts it as text. For
            ' example, 2023-12 comes before 2023-02.
            .AppendLine(" ORDER BY 1 DESC")
        End With
        Return GetDataTable(cadena.ToString)
    End Function

End Class

''' <summary>
''' Builds SQL text for the Pagos table and runs it through the Execute and GetDataTable members
''' inherited from Comunes, which receives the data access object at construction. The write methods
''' insert, update or delete rows by IdPago or IdDato. Each read method starts from one of two
''' shared query texts: the column list from SelectTexto, or the grouped Datos-and-Pagos list from
''' TextSelecCartas. It then appends its own WHERE, GROUP BY and ORDER BY clauses. Values go
''' straight into the text: strings pass through Escapar, decimals use the invariant culture, and a
''' default Date becomes SQL null. The letter queries pick owners by how far FechaCarta1,
''' FechaCarta2 and FechaCarta3 have progressed, and Pagos_UFechasCartas and
''' Pagos_UCancelaFechaCarta set or clear those same columns.
''' </summary>
Public Class PagosMultas
    Inherits Comunes

    ''' <summary>
    ''' Hands the data access object to Comunes, whose Execute and GetDataTable run every statement
    ''' built below.
    ''' </summary>
    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal, so it's becomes
    ''' it''s. Nothing stays Nothing, which AppendFormat writes as empty text, so a Nothing Periodo
    ''' or Documento ends up as ''.
    ''' </summary>
    Private Function Escapar(ByVal valor As String) As String
        If valor Is Nothing Then
            Return Nothing
        End If
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Inserts one row with all eighteen columns, so the VALUES list must keep the order of the
    ''' column list. The caller supplies IdPago. A Date equal to the default Date value (midnight, 1
    ''' January 0001), which is what Date = Nothing tests, is written as SQL null. Other dates go
    ''' through the inherited ObtenerFecha and are quoted.
    ''' </summary>
    Public Sub Pagos_I(ByVal IdPago As Long, ByVal IdDato As Long, ByVal Periodo As String, ByVal FechaCobro As Date, ByVal FechaPago As Date, ByVal ImporteAproximado As Decimal, ByVal ImporteCobrado As Decimal, ByVal DarDeBaja As Boolean, ByVal FechaActualizadoAl As Date, ByVal FechaUltimaModificacion As Date, ByVal Documento As String, ByVal FechaVencimiento As Date, ByVal FechaCarta1 As Date, ByVal FechaCarta2 As Date, ByVal FechaCarta3 As Date, ByVal IdLocalidad As Integer, ByVal IdLocalidad2 As Integer, ByVal FechaLiquidacion As Date)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Append("INSERT INTO Pagos")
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
            .Append("           ,FechaLiquidacion)")
            .Append("     VALUES")
            .AppendFormat("           ({0}", IdPago)
            .AppendFormat("           ,{0}", IdDato)
            .AppendFormat("           ,'{0}'", Escapar(Periodo))
            If (FechaCobro = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaCobro, True))
            End If
            If (FechaPago = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaPago, True))
            End If
            ' The Decimal is formatted with the invariant culture. The statement relies on a period
            ' as decimal separator, because a comma would split the value into two columns.
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "           ,{0}", ImporteAproximado)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "           ,{0}", ImporteCobrado)
            ' DarDeBaja is written unquoted, as whatever text GetStringFromBoolean returns.
            .AppendFormat("           ,{0}", GetStringFromBoolean(DarDeBaja))
            If (FechaActualizadoAl = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaActualizadoAl, True))
            End If
            If (FechaUltimaModificacion = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaUltimaModificacion, True))
            End If
            ' Documento is always quoted here, so Nothing or an empty string is stored as '',
            ' whereas Pagos_U stores null for both.
            .AppendFormat("           ,'{0}'", Escapar(Documento))
            If (FechaVencimiento = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaVencimiento, True))
            End If
            If (FechaCarta1 = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaCarta1, True))
            End If
            If (FechaCarta2 = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaCarta2, True))
            End If
            If (FechaCarta3 = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaCarta3, True))
            End If
            .AppendFormat("           ,{0}", IdLocalidad)
            ' IdLocalidad2 is written as a number even when it is 0, while Pagos_U and
            ' Pagos_ULocalidades store null for 0.
            .AppendFormat("           ,{0}", IdLocalidad2)
            If (FechaLiquidacion = Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaLiquidacion, True))
            End If
            .Append(")")

        End With

        Me.Execute(stb.ToString)
    End Sub
    ''' <summary>
    ''' Rewrites every column except IdPago, which only selects the row in the WHERE clause, and no
    ''' row changes when that id is absent. Dates follow the same null rule as Pagos_I.
    ''' </summary>
    Public Sub Pagos_U(ByVal IdPago As Long, ByVal IdDato As Long, ByVal Periodo As String, ByVal FechaCobro As Date, ByVal FechaPago As Date, ByVal ImporteAproximado As Decimal, ByVal ImporteCobrado As Decimal, ByVal DarDeBaja As Boolean, ByVal FechaActualizadoAl As Date, ByVal FechaUltimaModificacion As Date, ByVal Documento As String, ByVal FechaVencimiento As Date, ByVal FechaCarta1 As Date, ByVal FechaCarta2 As Date, ByVal FechaCarta3 As Date, ByVal IdLocalidad As Integer, ByVal IdLocalidad2 As Integer, ByVal FechaLiquidacion As Date)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Append("UPDATE Pagos")
            .AppendFormat("   SET ")
            .AppendFormat("      IdDato = {0}", IdDato)
            .AppendFormat("      ,Periodo = '{0}'", Escapar(Periodo))
            If (FechaCobro = Nothing) Then
                .Append("      ,FechaCobro = null")
            Else
                .AppendFormat("      ,FechaCobro = '{0}'", ObtenerFecha(FechaCobro, True))
            End If
            If (FechaPago = Nothing) Then
                .Append("      ,FechaPago = null")
            Else
                .AppendFormat("      ,FechaPago = '{0}'", ObtenerFecha(FechaPago, True))
            End If
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      ,ImporteAproximado = {0}", ImporteAproximado)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      ,ImporteCobrado = {0}", ImporteCobrado)
            .AppendFormat("      ,DarDeBaja = {0}", GetStringFromBoolean(DarDeBaja))
            If (FechaActualizadoAl = Nothing) Then
                .Append("      ,FechaActualizadoAl = null")
            Else
                .AppendFormat("      ,FechaActualizadoAl = '{0}'", ObtenerFecha(FechaActualizadoAl, True))
            End If
            If (FechaUltimaModificacion = Nothing) Then
                .Append("      ,FechaUltimaModificacion = null")
            Else
                .AppendFormat("      ,FechaUltimaModificacion = '{0}'", ObtenerFecha(FechaUltimaModificacion, True))
            End If
            ' IsNullOrEmpty sends both Nothing and an empty string to null.
            If String.IsNullOrEmpty(Documento) Then
                .Append("      ,Documento = null")
            Else
                .AppendFormat("      ,Documento = '{0}'", Escapar(Documento))
            End If
            If (FechaVencimiento = Nothing) Then
                .Append("      ,FechaVencimiento = null")
            Else
                .AppendFormat("      ,FechaVencimiento = '{0}'", ObtenerFecha(FechaVencimiento, True))
            End If
            If (FechaCarta1 = Nothing) Then
                .Append("      ,FechaCarta1 = null")
            Else
                .AppendFormat("      ,FechaCarta1 = '{0}'", ObtenerFecha(FechaCarta1, True))
            End If
            If (FechaCarta2 = Nothing) Then
                .Append("      ,FechaCarta2 = null")
            Else
                .AppendFormat("      ,FechaCarta2 = '{0}'", ObtenerFecha(FechaCarta2, True))
            End If
            If (FechaCarta3 = Nothing) Then
                .Append("      ,FechaCarta3 = null")
            Else
                .AppendFormat("      ,FechaCarta3 = '{0}'", ObtenerFecha(FechaCarta3, True))
            End If
            .AppendFormat("      ,IdLocalidad = {0}", IdLocalidad)
            ' For an Integer, = Nothing is the same test as = 0, so 0 clears IdLocalidad2 to null.
            If IdLocalidad2 = Nothing Then
                .Append("      ,IdLocalidad2 = null")
            Else
                .AppendFormat("      ,IdLocalidad2 = {0}", IdLocalidad2)
            End If

            If (FechaLiquidacion = Nothing) Then
                .Append("      ,FechaLiquidacion = null")
            Else
                .AppendFormat("      ,FechaLiquidacion = '{0}'", ObtenerFecha(FechaLiquidacion, True))
            End If

            ' The leading space keeps WHERE apart from the last SET item.
            .AppendFormat(" WHERE IdPago = {0}", IdPago)

        End With
        Me.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Deletes the single row with this IdPago, whereas Pagos_DPagos removes all rows of one
    ''' IdDato.
    ''' </summary>
    Public Sub Pagos_D(ByVal IdPago As Long)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Append("DELETE FROM Pagos")
            .AppendFormat("      WHERE IdPago = {0}", IdPago)
        End With

        Me.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Appends the shared SELECT and FROM used by Pagos_GA, Pagos_GDesdeDato,
    ''' Pagos_GPeriodosPendientes, Pagos_G1 and Buscar, which add their WHERE or ORDER BY after it.
    ''' Localidades is joined twice, under aliases L and L2, one for each locality column. The
    ''' second name is renamed NombreLocalidad2 so both names can appear in one row.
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
            .Append("      ,P.IdLocalidad")
            .Append(vbTab & vbTab & ",L.NombreLocalidad")
            .Append("      ,P.IdLocalidad2")
            .Append(vbTab & vbTab & ",L2.NombreLocalidad NombreLocalidad2")
            .Append("      ,P.FechaLiquidacion")
            .Append("  FROM Pagos P")
            ' LEFT JOIN keeps a payment whose IdLocalidad or IdLocalidad2 is null or has no match,
            ' and its name columns then come back null.
            .Append(vbTab & "LEFT JOIN Localidades L ON P.IdLocalidad = L.IdLocalidad")
            .Append(vbTab & "LEFT JOIN Localidades L2 ON P.IdLocalidad2 = L2.IdLocalidad")

        End With

    End Sub

    ''' <summary>
    ''' Returns every payment ordered by Periodo.
    ''' </summary>
    Public Function Pagos_GA() As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .Append("  ORDER BY P.Periodo")
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Returns one Dato's payments in Periodo order, leaving out rows whose DarDeBaja holds a
    ''' nonzero value; a null DarDeBaja counts as not set. IdDato is a Long, so its ToString adds
    ''' only digits.
    ''' </summary>
    Public Function Pagos_GDesdeDato(ByVal IdDato As Long) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE P.IdDato = " & IdDato.ToString)
            .AppendLine(" and (P.DarDeBaja is null or P.DarDeBaja = 0)")
            .AppendLine("  ORDER BY P.Periodo")
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Returns the same rows as Pagos_GDesdeDato but ordered by FechaCobro ascending, which in SQL
    ''' Server places rows with a null FechaCobro first.
    ''' </summary>
    Public Function Pagos_GPeriodosPendientes(ByVal IdDato As Long) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE P.IdDato = " & IdDato.ToString)
            .AppendLine(" and (P.DarDeBaja is null or P.DarDeBaja = 0)")
            .AppendLine("  ORDER BY P.FechaCobro ASC")
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function
    ''' <summary>
    ''' Lists owners of the given vehicle type that have at least one payment without FechaCarta1,
    ''' with Importe summing only those payments. For example, a Dato with payments of 100 and 50
    ''' lacking FechaCarta1 and one of 30 having it yields one row with Importe 150.
    ''' </summary>
    Public Function Pagos_GParaCarta1(ByVal idTipoVehiculo As Integer, ByVal idLocalidad As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            TextSelecCartas(stb)

            .Append(" WHERE P.FechaCarta1 is null")
            .AppendFormat(" AND D.idTipoVehiculo = {0}", idTipoVehiculo)

            ' An idLocalidad of 0 skips this filter. The filter uses the payment's IdLocalidad,
            ' while the returned locality name comes from the Dato's IdLocalidad2.
            If idLocalidad <> 0 Then

                .AppendFormat(" AND P.IdLocalidad = {0}", idLocalidad)

            End If

            ' Every non-aggregated column of TextSelecCartas is listed here, so the sum is taken
            ' per Dato. The locality name subquery depends only on D.IdLocalidad2, which is
            ' grouped too. The tabs only act as whitespace.
            .Append(" GROUP BY D.IdDato, D.Titular, D.Domicilio2, D.IdLocalidad2, ")
            .Append(vbTab & vbTab & vbTab & vbTab & vbTab & "D.PatenteVehiculo, D.MarcaVehiculo, D.AnioVehiculo, D.Titular2")
            .Append(" ORDER BY D.Titular")

        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Picks payments that already have FechaCarta1 but not FechaCarta2. It keeps only Datos with
    ''' at least one alert whose Desactivar is 0 and whose MotivoAlerta contains CARTA 2.
    ''' </summary>
    Public Function Pagos_GParaCarta2(ByVal idTipoVehiculo As Integer, ByVal idLocalidad As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            TextSelecCartas(stb)

            ' DISTINCT keeps one row per IdDato. Without it, a Dato with two matching alerts would
            ' join twice and its Importe sum would double.
            .Append(" INNER JOIN (SELECT DISTINCT IdDato FROM Alertas WHERE Desactivar = 0 AND MotivoAlerta LIKE '%CARTA 2%') A ON A.IdDato = D.IdDato")

            .Append(" WHERE P.FechaCarta2 is null")
            .Append(" AND P.FechaCarta1 is not null")
            .AppendFormat(" AND D.idTipoVehiculo = {0}", idTipoVehiculo)

            If idLocalidad <> 0 Then

                .AppendFormat(" AND P.IdLocalidad = {0}", idLocalidad)

            End If

            .Append(" GROUP BY D.IdDato, D.Titular, D.Domicilio2, D.IdLocalidad2, ")
            .Append(vbTab & vbTab & vbTab & vbTab & vbTab & "D.PatenteVehiculo, D.MarcaVehiculo, D.AnioVehiculo, D.Titular2")
            .Append(" ORDER BY D.Titular")

        End With

        Return Me.GetDataTable(stb.ToString)
    End Function


    ''' <summary>
    ''' Moves one step past Pagos_GParaCarta2: FechaCarta1 and FechaCarta2 must be set and
    ''' FechaCarta3 empty, and the Dato needs an active alert mentioning CARTA 3.
    ''' </summary>
    Public Function Pagos_GParaCarta3(ByVal idTipoVehiculo As Integer, ByVal idLocalidad As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            TextSelecCartas(stb)
            .Append(" INNER JOIN (SELECT DISTINCT IdDato FROM Alertas WHERE Desactivar = 0 AND MotivoAlerta LIKE '%CARTA 3%') A ON A.IdDato = D.IdDato")

            .Append(" WHERE P.FechaCarta3 is null")
            .Append(" AND P.FechaCarta1 is not null")
            .Append(" AND P.FechaCarta2 is not null")
            .AppendFormat(" AND D.idTipoVehiculo = {0}", idTipoVehiculo)

            If idLocalidad <> 0 Then

                .AppendFormat(" AND P.IdLocalidad = {0}", idLocalidad)

            End If

            .Append(" GROUP BY D.IdDato, D.Titular, D.Domicilio2, D.IdLocalidad2, ")
            .Append(vbTab & vbTab & vbTab & vbTab & vbTab & "D.PatenteVehiculo, D.MarcaVehiculo, D.AnioVehiculo, D.Titular2")
            .Append(" ORDER BY D.Titular")

        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Applies no letter-date filter, so Importe sums every payment of the Dato within the vehicle
    ''' type and the optional locality.
    ''' </summary>
    Public Function Pagos_GParaCarta1B(ByVal idTipoVehiculo As Integer, ByVal idLocalidad As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            TextSelecCartas(stb)

            .AppendFormat(" WHERE D.idTipoVehiculo = {0}", idTipoVehiculo)

            If idLocalidad <> 0 Then

                .AppendFormat(" AND P.IdLocalidad = {0}", idLocalidad)

            End If

            .Append(" GROUP BY D.IdDato, D.Titular, D.Domicilio2, D.IdLocalidad2, ")
            .Append(vbTab & vbTab & vbTab & vbTab & vbTab & "D.PatenteVehiculo, D.MarcaVehiculo, D.AnioVehiculo, D.Titular2")
            .Append(" ORDER BY D.Titular")

        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Builds the same text as Pagos_GParaCarta1B, so both return the same rows.
    ''' </summary>
    Public Function Pagos_GParaCartaLiqParcial(ByVal idTipoVehiculo As Integer, ByVal idLocalidad As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            TextSelecCartas(stb)

            .AppendFormat(" WHERE D.idTipoVehiculo = {0}", idTipoVehiculo)

            If idLocalidad <> 0 Then

                .AppendFormat(" AND P.IdLocalidad = {0}", idLocalidad)
            End If

            .Append(" GROUP BY D.IdDato, D.Titular, D.Domicilio2, D.IdLocalidad2, ")
            .Append(vbTab & vbTab & vbTab & vbTab & vbTab & "D.PatenteVehiculo, D.MarcaVehiculo, D.AnioVehiculo, D.Titular2")
            .Append(" ORDER BY D.Titular")

        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Starts the grouped query shared by the letter methods, joining each Datos row to its Pagos
    ''' through IdDato and summing ImporteAproximado. The INNER JOIN drops Datos that have no
    ''' payments. Callers must add a GROUP BY that covers these non-aggregated columns, or SQL
    ''' Server rejects the statement.
    ''' </summary>
    Private Sub TextSelecCartas(ByVal stb As System.Text.StringBuilder)
        With stb
            .Append("SELECT D.IdDato")
            .Append("  ,D.Titular")
            .Append("  ,sum(P.ImporteAproximado) as Importe")
            .Append("  ,D.PatenteVehiculo")
            .Append("  ,D.MarcaVehiculo")
            .Append("  ,D.AnioVehiculo")
            .Append("  ,D.Titular2")
            .Append("  ,D.Domicilio2")
            .Append("  ,D.IdLocalidad2")
            ' A correlated subquery supplies the name instead of a join, so a missing locality
            ' gives null without adding rows to the group.
            .Append("  ,(SELECT L.NombreLocalidad FROM Localidades L WHERE L.IdLocalidad = D.IdLocalidad2) NombreLocalidad")
            .Append(" FROM Datos D")
            .Append(" INNER JOIN Pagos P ON D.IdDato = P.IdDato")
        End With
    End Sub

    ''' <summary>
    ''' Returns the row for one IdPago, or an empty table when none exists.
    ''' </summary>
    Public Function Pagos_G1(ByVal IdPago As Long) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendFormat(" WHERE P.IdPago = {0}", IdPago)

        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Searches one column with a LIKE that matches the value anywhere in the text. The column name
    ''' is stripped of everything but letters, digits and underscore and prefixed with P., and the
    ''' two locality names are mapped to the joined aliases. For example, "Nombre Localidad2"
    ''' becomes NombreLocalidad2, then P.NombreLocalidad2, then L2.NombreLocalidad.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        If columna IsNot Nothing Then
            columna = System.Text.RegularExpressions.Regex.Replace(columna, "[^A-Za-z0-9_]", "")
        End If
        columna = "P." + columna
        If columna = "P.NombreLocalidad" Then
            columna = columna.Replace("P.", "L.")
        End If
        If columna = "P.NombreLocalidad2" Then
            columna = "L2.NombreLocalidad"
        End If
        Dim stb As New System.Text.StringBuilder("")

        With stb
            SelectTexto(stb)
            .Append("  WHERE ")
            .Append(columna)
            .Append(" LIKE '%")
            ' Quotes in valor are doubled, while % and _ keep their LIKE wildcard meaning.
            .Append(Escapar(valor))
            .Append("%'")

        End With

        Return Me.GetDataTable(stb.ToString)
    End Function


    ''' <summary>
    ''' FechaLiquidacion is always written, even when it is the default Date. Each letter date is
    ''' written only when it differs from the default Date, so an unset letter date keeps its stored
    ''' value. For example, passing a date only for FechaCarta2 updates FechaLiquidacion and
    ''' FechaCarta2 and leaves FechaCarta1 and FechaCarta3 as they are.
    ''' </summary>
    Public Sub Pagos_UFechasCartas(ByVal IdPago As Long, ByVal FechaCarta1 As Date, ByVal FechaCarta2 As Date, ByVal FechaCarta3 As Date, ByVal fechaLiquidacion As Date)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Append("UPDATE Pagos")
            .AppendFormat("   SET ")

            ' This item comes first, so it has no leading comma, and each optional item after it
            ' starts with one.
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

            .AppendFormat(" WHERE IdPago = {0}", IdPago)

        End With

        Me.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Clears the letter date chosen by numeroCarta 1, 2 or 3, which makes the payment eligible
    ''' again for the matching letter query. For example, clearing FechaCarta1 lets
    ''' Pagos_GParaCarta1 pick the payment again and excludes it from the Carta2 and Carta3 queries,
    ''' which require FechaCarta1.
    ''' </summary>
    Public Sub Pagos_UCancelaFechaCarta(ByVal IdPago As Long, ByVal numeroCarta As Integer)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Append("UPDATE Pagos")
            .AppendFormat("   SET ")

            If numeroCarta = 1 Then
                .Append("      FechaCarta1 = null")
            End If

            If numeroCarta = 2 Then
                .Append("      FechaCarta2 = null")

            End If

            If numeroCarta = 3 Then
                .Append("      FechaCarta3 = null")
            End If

            .AppendFormat(" WHERE IdPago = {0}", IdPago)

        End With

        Me.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' On an empty table MAX returns NULL, the cell converts to empty text, and the result is 0.
    ''' </summary>
    Public Function Pagos_GMaximo() As Long
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Append("select max(IdPago) as Maximo")
            .Append(" from Pagos")
        End With

        ' MAX always yields exactly one row, so Rows(0) exists. The value is read as text and
        ' parsed, so a maximum of 57 gives "57" and then 57.
        Dim maximo As String = Me.GetDataTable(stb.ToString).Rows(0).Item("Maximo").ToString
        If maximo = "" Then Return 0
        Return Long.Parse(maximo)
    End Function
    ''' <summary>
    ''' IdLocalidad is always written as a number, while 0 for IdLocalidad2 stores null.
    ''' </summary>
    Public Sub Pagos_ULocalidades(ByVal IdPago As Long, ByVal IdLocalidad As Integer, ByVal IdLocalidad2 As Integer)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Append("UPDATE Pagos")
            .AppendFormat("   SET ")

            .AppendFormat("      IdLocalidad = {0}", IdLocalidad)
            If IdLocalidad2 = 0 Then
                .Append("      ,IdLocalidad2 = null")
            Else
                .AppendFormat("      ,IdLocalidad2 = {0}", IdLocalidad2)
            End If

            .AppendFormat(" WHERE IdPago ={0}", IdPago)

        End With
        Me.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Deletes every payment of one Dato.
    ''' </summary>
    Public Sub Pagos_DPagos(ByVal IdDato As Long)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Append("DELETE FROM Pagos")
            .AppendFormat(" WHERE IdDato = {0}", IdDato)
        End With

        Me.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Returns the IdPago stored for this Dato and Periodo, 0 when there is none, and throws when
    ''' more than one row matches. For example, a single row with IdPago 12 returns 12, and three
    ''' matching rows raise an exception whose text reports 3.
    ''' </summary>
    Public Function Pagos_Existe(ByVal IdDato As Long, ByVal Periodo As String) As Long
        Dim stb As New System.Text.StringBuilder("")
        Dim dt As DataTable

        stb.Length = 0
        With stb
            .AppendLine("SELECT IdPago")
            .AppendLine(" FROM Pagos")
            .AppendLine(" WHERE IdDato = " & IdDato.ToString)
            .AppendLine("   AND Periodo = '" & Escapar(Periodo) & "'")
        End With

        dt = GetDataTable(stb.ToString)

        If dt.Rows.Count = 0 Then
            Return 0
        ElseIf dt.Rows.Count = 1 Then
            Return Long.Parse(dt.Rows(0).Item("IdPago").ToString)
        Else
            Throw New Exception("Existen " & dt.Rows.Count.ToString & " registros para el Id Dato" & IdDato.ToString & "en el Periodo '" & Periodo & "'")
        End If
    End Function

    ''' <summary>
    ''' Returns the distinct Periodo values in descending order; ORDER BY 1 refers to the first
    ''' selected column, which is Periodo. Passing -1 lists periods for all localities, and any
    ''' other value, including 0, filters on IdLocalidad.
    ''' </summary>
    Public Function Pagos_GPeriodosDeDeuda(ByVal Localidad As Integer) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Length = 0
            .AppendLine("SELECT DISTINCT Periodo ")
            .AppendLine(" FROM Pagos")
            If Localidad <> -1 Then
                .AppendLine(" WHERE IdLocalidad = " & Localidad.ToString)
            End If
            .AppendLine(" ORDER BY 1 DESC")
        End With

        Return GetDataTable(stb.ToString)
    End Function

End Class

' Builds SQL statements as text for the DeudasGenericas table and runs them through helpers
' inherited from Comunes: Execute for writes and GetDataTable for reads. A row is identified by
' Cuenta, IdTipoImpuesto, IdMunicipio and IdDeuda, and most reads share the column list that
' SelectTexto appends before each caller adds its own WHERE clause. The insert, the full update,
' the keyed delete and DeudasGenericas_UInforme also pass the exact executed text to Sincroniza_I
' with the table name; the letter-date updates and the bulk deletes do not. Text values pass
' through EscaparTexto, and decimals are formatted with the invariant culture so that the SQL
' parses the same on any machine.
Imports System
Imports System.Text

Imports Brivitia.Datos

Public Class DeudasGenericas
    Inherits Comunes

    ''' <summary>
    ''' The DataAccess goes straight to the Comunes base constructor, and every Execute and
    ''' GetDataTable call below works through that base.
    ''' </summary>
    Sub New(ByVal da As DataAccess)
        MyBase.new(da)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a SQL string literal, for example
    ''' l'eau becomes l''eau. Nothing becomes an empty string, so the literal becomes ''.
    ''' </summary>
    Private Shared Function EscaparTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Inserts one row. The caller must supply IdDeuda, for example from GetProximoId. Only these
    ''' nine columns are written, and the remaining columns get whatever the table gives them.
    ''' Observaciones must not be Nothing, because ToString is called on it before it is escaped.
    ''' </summary>
    Public Sub DeudasGenericas_I(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal IdDeuda As Long, ByVal Periodo As String, ByVal Importe As Decimal, ByVal ImporteActual As Decimal, ByVal FechaUltimaModificacion As DateTime, ByVal Observaciones As String)

        Dim stb As New StringBuilder("")
        With stb
            .AppendLine("INSERT INTO DeudasGenericas (")
            .AppendLine("           Cuenta")
            .AppendLine("           ,IdTipoImpuesto")
            .AppendLine("           ,IdMunicipio")
            .AppendLine("           ,IdDeuda")
            .AppendLine("           ,Periodo")
            .AppendLine("           ,Importe")
            .AppendLine("           ,ImporteActual")
            .AppendLine("           ,FechaUltimaModificacion")
            .AppendLine("           ,Observaciones")
            .AppendLine(")     VALUES(")
            ' The numeric keys are written without quotes, so they must remain plain integers in
            ' the SQL text.
            .AppendFormat("           {0}", Cuenta)
            .AppendFormat("           ,{0}", IdTipoImpuesto)
            .AppendFormat("           ,{0}", IdMunicipio)
            .AppendFormat("           ,{0}", IdDeuda)
            .AppendFormat("           ,'{0}'", EscaparTexto(Periodo))
            ' With the invariant culture, 1234.5 is written as 1234.5 even where the current
            ' culture would write 1234,5, which SQL would read as two separate values.
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "           ,{0}", Importe)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "           ,{0}", ImporteActual)
            ' The column takes DateTime.Now at the moment the text is built, not the
            ' FechaUltimaModificacion argument. The unseparated yyyyMMdd form is read by SQL
            ' Server the same way whatever its language setting.
            .AppendFormat("           ,'{0}'", DateTime.Now.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("           ,'{0}'", EscaparTexto(Observaciones.ToString))
            .Append(")")
        End With
        ' The string is built once and used twice: first it runs, then Sincroniza_I receives the
        ' identical text along with the table name.
        Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "DeudasGenericas")
    End Sub

    ''' <summary>
    ''' Updates the single row matched by the full key. Importe, ImporteActual and Observaciones are
    ''' always written. When Importa is True, only those three columns change and every other
    ''' argument is ignored.
    ''' </summary>
    Public Sub DeudasGenericas_U(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal IdDeuda As Long, ByVal Periodo As String, ByVal FechaCobro As DateTime, ByVal FechaPago As DateTime, ByVal ImporteAproximado As Decimal, ByVal ImporteCobrado As Decimal, ByVal DarDeBaja As Boolean, ByVal FechaActualizadoAl As DateTime, ByVal FechaUltimaModificacion As DateTime, ByVal FechaCarta1 As DateTime, ByVal FechaCarta2 As DateTime, ByVal FechaCarta3 As DateTime, ByVal FechaLiquidacion As DateTime, ByVal Importa As Boolean, ByVal Importe As Decimal, ByVal ImporteActual As Decimal, ByVal Observaciones As String, ByVal FechaVencimiento As DateTime)

        Dim stb As New StringBuilder("")
        With stb
            ' Fragments are joined with Append or AppendFormat and no newlines, so each one starts
            ' with spaces to keep the SQL tokens separate.
            .Append("UPDATE DeudasGenericas SET ")
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      Importe = {0}", Importe)
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      ,ImporteActual = {0}", ImporteActual)
            .AppendFormat("      ,Observaciones = '{0}'", EscaparTexto(Observaciones.ToString))

            If Not Importa Then

                ' The literal #12:00:00 AM# is the default Date (year 1, midnight). An unset date
                ' therefore writes NULL, and any other date is written through ObtenerFecha(...,
                ' True).
                If FechaCobro = #12:00:00 AM# Then
                    .Append("      ,FechaCobro = null")
                Else
                    .AppendFormat("      ,FechaCobro = '{0}'", ObtenerFecha(FechaCobro, True))
                End If

                If FechaPago = #12:00:00 AM# Then
                    .Append("      ,FechaPago = null")
                Else
                    .AppendFormat("      ,FechaPago = '{0}'", ObtenerFecha(FechaPago, True))
                End If

                ' Unlike the dates, these amounts are always written, so passing 0 stores 0 rather
                ' than keeping the old value.
                .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      ,ImporteAproximado = {0}", ImporteAproximado)
                .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "      ,ImporteCobrado = {0}", ImporteCobrado)
                .AppendFormat("      ,DarDeBaja = {0}", GetStringFromBoolean(DarDeBaja))

                If FechaActualizadoAl = #12:00:00 AM# Then
                    .Append("      ,FechaActualizadoAl = null")
                Else
                    .AppendFormat("      ,FechaActualizadoAl = '{0}'", ObtenerFecha(FechaActualizadoAl, True))
                End If

                If FechaUltimaModificacion = #12:00:00 AM# Then
                    .Append("      ,FechaUltimaModificacion = null")
                Else
                    .AppendFormat("      ,FechaUltimaModificacion = '{0}'", ObtenerFecha(FechaUltimaModificacion, True))
                End If

                If FechaCarta1 = #12:00:00 AM# Then
                    .Append("      ,FechaCarta1 = null")
                Else
                    .AppendFormat("      ,FechaCarta1 = '{0}'", ObtenerFecha(FechaCarta1, True))
                End If

                If FechaCarta2 = #12:00:00 AM# Then
                    .Append("      ,FechaCarta2 = null")
                Else
                    .AppendFormat("      ,FechaCarta2 = '{0}'", ObtenerFecha(FechaCarta2, True))
                End If

                If FechaCarta3 = #12:00:00 AM# Then
                    .Append("      ,FechaCarta3 = null")
                Else
                    .AppendFormat("      ,FechaCarta3 = '{0}'", ObtenerFecha(FechaCarta3, True))
                End If

                If FechaLiquidacion = #12:00:00 AM# Then
                    .Append("      ,FechaLiquidacion = null")
                Else
                    .AppendFormat("      ,FechaLiquidacion = '{0}'", ObtenerFecha(FechaLiquidacion, True))
                End If

                If FechaVencimiento = #12:00:00 AM# Then
                    .Append("      ,FechaVencimiento = null")
                Else
                    .AppendFormat("      ,FechaVencimiento = '{0}'", ObtenerFecha(FechaVencimiento, True))
                End If

            End If

            ' The WHERE clause uses all four key columns. If no row matches, the statement changes
            ' nothing and raises no error here.
            .Append(" WHERE ")
            .AppendFormat("      Cuenta = {0}", Cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            .AppendFormat("      AND IdDeuda = {0}", IdDeuda)

        End With
        Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "DeudasGenericas")

    End Sub

    ''' <summary>
    ''' Deletes one row by its full key, then passes the same text to Sincroniza_I, as the insert
    ''' and update do.
    ''' </summary>
    Public Sub DeudasGenericas_D(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal IdDeuda As Long)
        Dim stb As New StringBuilder("")
        With stb
            .Append("DELETE FROM DeudasGenericas WHERE ")
            .AppendFormat("      Cuenta = {0}", Cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            .AppendFormat("      AND IdDeuda = {0}", IdDeuda)
        End With
        Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "DeudasGenericas")

    End Sub

    ''' <summary>
    ''' Appends the shared SELECT list and FROM clause with no WHERE. Every caller adds its own
    ''' filter right after, starting with whitespace.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        With stb
            .AppendLine("SELECT ")
            .AppendLine("           Cuenta")
            .AppendLine("           ,IdTipoImpuesto")
            .AppendLine("           ,IdMunicipio")
            .AppendLine("           ,IdDeuda")
            .AppendLine("           ,Periodo")
            .AppendLine("           ,Importe")
            .AppendLine("           ,ImporteActual")
            .AppendLine("           ,FechaCobro")
            .AppendLine("           ,FechaPago")
            .AppendLine("           ,ImporteAproximado")
            .AppendLine("           ,ImporteCobrado")
            ' A NULL DarDeBaja comes back as 'False', so readers of this column get a value
            ' instead of DBNull.
            .AppendLine("           ,CASE WHEN DarDeBaja is null THEN 'False' ELSE DarDeBaja END AS DarDeBaja")
            .AppendLine("           ,FechaActualizadoAl")
            .AppendLine("      ,FechaUltimaModificacion")
            .AppendLine("      ,FechaCarta1")
            .AppendLine("      ,FechaCarta2")
            .AppendLine("      ,FechaCarta3")
            .AppendLine("      ,FechaLiquidacion")
            .AppendLine("      ,Observaciones")
            .AppendLine("      ,FechaVencimiento")
            .AppendLine("  FROM DeudasGenericas   ")
        End With
    End Sub

    ''' <summary>
    ''' Returns the unpaid rows (FechaPago null) for one account, tax type and municipality. Importe
    ''' is accepted but plays no part in the filter.
    ''' </summary>
    Public Function DeudasGenericas_GetDeuda(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String, ByVal Importe As Decimal) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            Call SelectTexto(stb)
            .AppendLine("   WHERE Cuenta = " & Cuenta)
            .AppendLine("  AND IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("  AND IdMunicipio = " & IdMunicipio)
            ' An empty or Nothing Periodo drops the period filter, so every unpaid period of the
            ' account is returned.
            If Not String.IsNullOrEmpty(Periodo) Then .AppendLine("  AND Periodo = '" & EscaparTexto(Periodo) & "'")
            .AppendLine(" AND FechaPago is null")
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Returns every row for one tax type and municipality across all accounts, in no guaranteed
    ''' order.
    ''' </summary>
    Public Function DeudasGenericas_GetDeudaXImpuestoYMunicipio(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            Call SelectTexto(stb)
            .AppendLine("   WHERE ")
            .AppendLine("  IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("  AND IdMunicipio = " & IdMunicipio)
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Returns only paid rows for the tax type and municipality. Titular is not used in the query.
    ''' </summary>
    Public Function DeudasGenericas_GetDeudaExportacion(ByVal FechaDesde As DateTime, ByVal FechaHasta As DateTime, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Titular As String) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            Call SelectTexto(stb)
            .AppendLine("   WHERE  FechaPago is not null")
            ' The date range applies only when FechaDesde is not the default Date (year 1).
            ' FechaHasta is then used as given, without its own check.
            If FechaDesde.Year > 1 Then
                ' Style 120 gives yyyy-mm-dd hh:mi:ss, and varchar(11) cuts this to the date plus
                ' a trailing space, which string comparison ignores. Both ends therefore compare
                ' by whole day, so a payment at 18:30 on FechaHasta's day still matches.
                .AppendLine("	 AND CONVERT(varchar(11), FechaPago, 120) >= '" & FechaDesde.ToString("yyyy-MM-dd") & "'")
                .AppendLine("	 AND CONVERT(varchar(11), FechaPago, 120) <= '" & FechaHasta.ToString("yyyy-MM-dd") & "'")
            End If
            .AppendLine("  AND IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("  AND IdMunicipio = " & IdMunicipio)
        End With
        Return GetDataTable(stb.ToString)

    End Function

    Public Function DeudasGenericas_GA() As DataTable
        Dim stb As New StringBuilder("")
        Call SelectTexto(stb)
        Return GetDataTable(stb.ToString)
    End Function


    ''' <summary>
    ''' Like the export query, but it also keeps unpaid rows when no date range is given. When a
    ''' range is given, a NULL FechaPago cannot satisfy the comparison, so those rows drop out.
    ''' </summary>
    Public Function GetDeudasGenericas(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipalidad As Integer, ByVal Pagos As String, ByVal FechaPagoDesde As DateTime, ByVal FechaPagoHasta As DateTime) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            Call SelectTexto(stb)

            .AppendLine("   WHERE IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("   AND IdMunicipio = " & IdMunicipalidad)

            If FechaPagoDesde.Year > 1 Then
                .AppendLine("	 AND CONVERT(varchar(11), FechaPago, 120) >= '" & FechaPagoDesde.ToString("yyyy-MM-dd") & "'")
                .AppendLine("	 AND CONVERT(varchar(11), FechaPago, 120) <= '" & FechaPagoHasta.ToString("yyyy-MM-dd") & "'")
            End If

            If Pagos <> "TODOS" Then
                .AppendLine("      AND (ImporteCobrado  " & IIf(Pagos = "SI", "<> 0", " = 0 or ImporteCobrado is null").ToString & ")")
            End If
        End With

        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Every filter after the first is optional. Each one is appended only when its argument is
    ''' non-empty or nonzero.
    ''' </summary>
    Public Function GetDeudasGenericasCartas(ByVal FechaDesde As DateTime, ByVal FechaHasta As DateTime, ByVal Origen As String, ByVal NroActa As Integer, ByVal Rebeldia As Integer, ByVal Dominio As String, ByVal Infractor As String) As DataTable
        Dim stb As New StringBuilder("")

        With stb
            Call SelectTexto(stb)

            .AppendLine("    WHERE  M.Pago <> 'True'  ")
            If FechaDesde.Year > 1 Then
                .AppendLine("	 AND CONVERT(varchar(11), M.FechaEmision, 120) >= '" & FechaDesde.ToString("yyyy-MM-dd") & "'")
                .AppendLine("	 AND CONVERT(varchar(11), M.FechaEmision, 120) <= '" & FechaHasta.ToString("yyyy-MM-dd") & "'")
            End If
            If Not String.IsNullOrEmpty(Origen) Then .AppendFormat("  AND  M.IdOrigen = '{0}'", EscaparTexto(Origen))
            ' For an Integer, comparing with Nothing means comparing with 0, so NroActa or
            ' Rebeldia equal to 0 adds no filter.
            If NroActa <> Nothing Then .AppendFormat("  AND  M.NumeroActa = {0}", NroActa)
            If Rebeldia <> Nothing Then .AppendFormat("  AND  M.Rebeldia = {0}", Rebeldia)
            If Not String.IsNullOrEmpty(Dominio) Then .AppendFormat("  AND  M.Dominio = '{0}'", EscaparTexto(Dominio))
            ' Infractor is matched as a substring. Escaping only doubles quotes, so any % or _ in
            ' the argument still works as a LIKE wildcard.
            If Not String.IsNullOrEmpty(Infractor) Then .AppendFormat("  AND  M.Infractor  LIKE '%{0}%'", EscaparTexto(Infractor))
        End With

        Return GetDataTable(stb.ToString)

    End Function


    ''' <summary>
    ''' The argument named Deuda is matched against the Cuenta column. With the full key, at most
    ''' one row is expected.
    ''' </summary>
    Public Function DeudasGenericas_G1(ByVal Deuda As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal IdDeuda As Long) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            Call SelectTexto(stb)
            .AppendLine("   WHERE Cuenta = " & Deuda)
            .AppendLine("  AND IdTipoImpuesto = " & IdTipoImpuesto)
            .AppendLine("  AND IdMunicipio = " & IdMunicipio)
            .AppendLine("  AND IdDeuda = " & IdDeuda)
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Returns the account's rows that are not marked DarDeBaja (NULL or 0), ordered by Periodo.
    ''' Periodo is compared as text, so the order is alphabetical.
    ''' </summary>
    Public Function DeudasGenericas_GDesdeCuenta(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            Call SelectTexto(stb)
            .AppendFormat("  WHERE    Cuenta = {0}", Cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            ' The AppendFormat fragments above add no newline, so this clause starts with a space
            ' to keep it from fusing with the IdMunicipio number.
            .AppendLine(" and (DarDeBaja is null or DarDeBaja = 0)")
            .AppendLine("  ORDER BY Periodo")
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Same filter as DeudasGenericas_GDesdeCuenta, restricted further to unpaid rows. It returns
    ''' the rows themselves, so any total has to be computed by the caller.
    ''' </summary>
    Public Function DeudasGenericas_GTotalDeuda(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            Call SelectTexto(stb)
            .AppendFormat("  WHERE    Cuenta = {0}", Cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            .AppendLine(" and (DarDeBaja is null or DarDeBaja = 0)")
            .AppendLine(" AND FechaPago is null")
            .AppendLine("  ORDER BY Periodo")
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' FechaLiquidacion is always set and opens the SET list, which lets each optional item begin
    ''' with a comma. A carta date left at the default Date keeps its stored value, unlike
    ''' DeudasGenericas_U, which writes NULL. Nothing is passed to Sincroniza_I.
    ''' </summary>
    Public Sub DeudasGenericas_UFechasCartas(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal IdDeuda As Long, ByVal FechaCarta1 As DateTime, ByVal FechaCarta2 As DateTime, ByVal FechaCarta3 As DateTime, ByVal fechaLiquidacion As DateTime)

        Dim stb As New StringBuilder("")
        With stb
            .Append("UPDATE DeudasGenericas")
            .AppendFormat("   SET ")
            .AppendFormat("      FechaLiquidacion = '{0}'", ObtenerFecha(fechaLiquidacion, True))

            If FechaCarta1 <> #12:00:00 AM# Then
                .AppendFormat("      ,FechaCarta1 = '{0}'", ObtenerFecha(FechaCarta1, True))
            End If
            If FechaCarta2 <> #12:00:00 AM# Then
                .AppendFormat("      ,FechaCarta2 = '{0}'", ObtenerFecha(FechaCarta2, True))
            End If
            If FechaCarta3 <> #12:00:00 AM# Then
                .AppendFormat("      ,FechaCarta3 = '{0}'", ObtenerFecha(FechaCarta3, True))
            End If
            .AppendFormat("  WHERE    Cuenta = {0}", Cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            .AppendFormat("      AND IdDeuda = {0}", IdDeuda)

        End With
        Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Clears one letter date: 50 or 100 clears FechaCarta1, 51 or 200 clears FechaCarta2, and 52
    ''' or 300 clears FechaCarta3. The three tests are mutually exclusive, so at most one column is
    ''' set to null.
    ''' </summary>
    Public Sub DeudasGenericas_UCancelaFechaCarta(ByVal cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal IdDeuda As Long, ByVal numeroCarta As Integer)
        Dim stb As New StringBuilder("")
        With stb
            .Append("UPDATE DeudasGenericas")
            .AppendFormat("   SET ")


            If numeroCarta = 50 Or numeroCarta = 100 Then .Append("      FechaCarta1 = null")
            If numeroCarta = 51 Or numeroCarta = 200 Then .Append("      FechaCarta2 = null")
            If numeroCarta = 52 Or numeroCarta = 300 Then .Append("      FechaCarta3 = null")

            .AppendFormat(" WHERE Cuenta = {0}", cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            .AppendFormat("      AND IdDeuda = {0}", IdDeuda)
        End With
        Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Returns the Cuenta of the row matching the full key, or 0 when none matches. Periodo appears
    ''' only in the exception message, which is raised when more than one row matches.
    ''' </summary>
    Public Function DeudasGenericas_Existe(ByVal cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String, ByVal IdDeuda As Long) As Long
        Dim Dt As DataTable
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("SELECT Cuenta")
            .AppendLine(" FROM DeudasGenericas")
            .AppendFormat(" WHERE Cuenta = {0}", cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            .AppendFormat("      AND IdDeuda = {0}", IdDeuda)
        End With
        Dt = GetDataTable(stb.ToString)
        If Dt.Rows.Count = 0 Then Return 0
        If Dt.Rows.Count = 1 Then Return Long.Parse(Dt.Rows(0)("Cuenta").ToString)
        Throw New Exception("Existen " & Dt.Rows.Count.ToString & " registros para la Cuenta " & cuenta.ToString & "en el Periodo '" & Periodo & "'")
    End Function

    ''' <summary>
    ''' True when exactly one row matches the account, tax type, municipality, Periodo and Importe,
    ''' and False when none matches. Importe is compared for exact equality, so 10.5 does not match
    ''' a stored 10.50001. More than one match throws.
    ''' </summary>
    Public Function DeudasGenericas_ExistePeriodo(ByVal cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String, ByVal Importe As Decimal) As Boolean
        Dim Dt As DataTable
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("SELECT Cuenta")
            .AppendLine(" FROM DeudasGenericas")
            .AppendFormat(" WHERE Cuenta = {0}", cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            .AppendLine("   AND Periodo = '" & EscaparTexto(Periodo) & "'")
            .AppendFormat(System.Globalization.CultureInfo.InvariantCulture, "   AND Importe = {0}", Importe)
        End With
        Dt = GetDataTable(stb.ToString)
        If Dt.Rows.Count = 0 Then Return False
        If Dt.Rows.Count = 1 Then Return True
        Throw New Exception("Existen " & Dt.Rows.Count.ToString & " registros para la Cuenta " & cuenta.ToString & "en el Periodo '" & Periodo & "'")
    End Function

    ''' <summary>
    ''' Marks the matching rows as DarDeBaja, with the given payment date and collected amount, then
    ''' passes the text to Sincroniza_I. IdDeuda is not part of the filter, so it can affect several
    ''' rows.
    ''' </summary>
    Public Sub DeudasGenericas_UInforme(ByVal cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String, ByVal Importe As Decimal, ByVal FechaPago As DateTime)
        Dim stb As New StringBuilder("")
        With stb
            .Append("UPDATE DeudasGenericas SET ")
            .Append(" DarDeBaja = 'True'")
            .Append(" ,FechaPago = '" & ObtenerFecha(FechaPago, True) & "'")
            .Append(" ,ImporteCobrado = " & Importe.ToString(System.Globalization.CultureInfo.InvariantCulture))


            .AppendFormat(" WHERE Cuenta = {0}", cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)

            ' Periodo exactly "CONV.  " (with two trailing spaces) adds no period filter, so every
            ' row of the account is updated. Otherwise the first 4 and last 3 characters are
            ' joined with a slash, so 1234567 becomes '1234/567'. A short value repeats itself:
            ' Left and Right of "12" both return "12", which gives '12/12'.
            If Periodo <> "CONV.  " Then .AppendLine("   AND Periodo = '" & EscaparTexto(Left(Periodo.ToString, 4)) & "/" & EscaparTexto(Right(Periodo.ToString, 3)) & "'") Else .Append("")

        End With
        Execute(stb.ToString)
        Sincroniza_I(stb.ToString, "DeudasGenericas")
    End Sub

    ''' <summary>
    ''' Returns the account's rows that are not marked DarDeBaja, ordered by FechaPago. SQL Server
    ''' sorts NULLs first in ascending order, so unpaid rows lead. Periodo is not used in the query.
    ''' </summary>
    Public Function DeudasGenericas_GPeriodosPendientes(ByVal cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String) As DataTable
        Dim stb As New StringBuilder("")
        With stb
            Call SelectTexto(stb)
            .AppendFormat(" WHERE Cuenta = {0}", cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
            .AppendLine(" and (DarDeBaja is null or DarDeBaja = 0)")
            .AppendLine("  ORDER BY FechaPago ASC")
        End With
        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Deletes every row of the account for the tax type and municipality, whatever its IdDeuda.
    ''' Periodo is not used, and nothing is passed to Sincroniza_I.
    ''' </summary>
    Public Sub DeudasGenericas_DPagos(ByVal cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Periodo As String)
        Dim stb As New StringBuilder("")
        With stb
            .Append("DELETE FROM DeudasGenericas")
            .AppendFormat(" WHERE Cuenta = {0}", cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)

        End With
        Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Deletes every row for the tax type and municipality across all accounts, with no call to
    ''' Sincroniza_I.
    ''' </summary>
    Public Sub DeudasGenericas_DDeudas(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer)
        Dim stb As New StringBuilder("")
        With stb
            .Append("DELETE FROM DeudasGenericas")
            .AppendFormat(" WHERE IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
        End With
        Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Computes the next IdDeuda within one account, tax type and municipality as MAX + 1. For
    ''' example, a maximum of 7 gives 8. The value is parsed as an Integer, so a stored maximum
    ''' beyond Integer range throws, even though the return type is Long.
    ''' </summary>
    Public Function GetProximoId(ByVal cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As Long
        Dim Maximo As Integer = 0
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .Append("SELECT MAX(IdDeuda) AS maximo FROM DeudasGenericas")
            .AppendFormat(" WHERE Cuenta = {0}", cuenta)
            .AppendFormat("      AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      AND IdMunicipio = {0}", IdMunicipio)
        End With
        Dim Dt As DataTable = GetDataTable(stb.ToString)
        ' MAX without GROUP BY always returns one row, so the initial 0 is returned only if that
        ' row is absent.
        If Dt.Rows.Count > 0 Then
            ' With no matching rows, MAX yields NULL, the DBNull converts to an empty string, and
            ' numbering starts at 1.
            If Not String.IsNullOrEmpty(Dt.Rows(0)("maximo").ToString) Then
                Maximo = Integer.Parse(Dt.Rows(0)("maximo").ToString) + 1
            Else
                Maximo = 1
            End If
        End If
        Return Maximo
    End Function

End Class

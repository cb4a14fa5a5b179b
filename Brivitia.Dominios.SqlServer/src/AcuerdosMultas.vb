Imports Brivitia.Datos
Imports System.Text
Public Class AcuerdosMultas
    Inherits Comunes
    ''' <summary>
    ''' The DataAccess given here is handed to Comunes, and every Execute and GetDataTable call in
    ''' this class depends on it.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so that a value placed between quotes stays one SQL literal; for
    ''' example a'b becomes a''b. A Nothing value comes back as Nothing, and String.Format renders
    ''' that as an empty string, which gives ''.
    ''' </summary>
    Private Function EscaparTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return Nothing
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Inserts one row using the idPromesaDePago supplied by the caller; no id is generated here.
    ''' GetProximoCodigoPromesaDePago returns the current maximum plus one for an IdMulta, and can
    ''' supply this value.
    ''' </summary>
    Public Sub AcuerdosMultas_I(ByVal idPromesaDePago As Long, ByVal FechaCreacion As DateTime, ByVal idUsuario As String, ByVal IdMulta As Int32, ByVal patenteVehiculo As String, ByVal estado As String, ByVal cantidadCuotas As Int16, ByVal cantidadPeriodos As Int16, ByVal formaVencimiento As String, importetotal As Decimal, ByVal tipoPromesa As String, ByVal primerVencimiento As DateTime)
        Dim SQL As New System.Text.StringBuilder("")
        Dim stb As StringBuilder
        ' stb and SQL refer to the same builder, so everything appended through stb ends up in
        ' SQL.ToString.
        stb = SQL
        stb.Length = 0
        With stb
            .AppendLine("INSERT INTO AcuerdosMultas ")
            .AppendLine("   (")
            .AppendLine("    idPromesaDePago")
            .AppendLine("   ,fechaCreacion")
            .AppendLine("   ,idUsuario")
            .AppendLine("   ,IdMulta")
            .AppendLine("   ,estado")
            .AppendLine("   ,cantidadCuotas")
            .AppendLine("   ,cantidadPeriodos")
            .AppendLine("   ,formaVencimiento")
            .AppendLine("   ,importeTotal")
            .AppendLine("   ,tipoPromesa")
            .AppendLine("   ,primerVencimiento")
            .AppendLine(" ) VALUES (")
            ' AppendFormat adds no line break, so the whole VALUES list ends up on one line; each
            ' piece starts with spaces or a comma so the tokens stay apart.
            .AppendFormat("    {0}  ", idPromesaDePago)
            ' traerHoraReal True keeps the real hours, minutes and seconds of the creation date
            ' rather than midnight.
            .AppendFormat("   ,'{0}'", getSQLFecha(FechaCreacion, True))
            ' A Nothing idUsuario becomes an empty quoted string here, not SQL NULL.
            .AppendFormat("   ,'{0}'", EscaparTexto(idUsuario))
            .AppendFormat("   ,{0}", IdMulta.ToString())
            .AppendFormat("   ,'{0}'", EscaparTexto(estado))
            .AppendFormat("   ,{0}", cantidadCuotas.ToString())
            .AppendFormat("   ,{0}", cantidadPeriodos.ToString())
            .AppendFormat("   ,'{0}'", EscaparTexto(formaVencimiento))
            ' Invariant culture keeps the decimal point as "." whatever the thread culture is; for
            ' example 1234.5 is written as 1234.5, not 1234,5.
            .AppendFormat("   ,{0}", importetotal.ToString(System.Globalization.CultureInfo.InvariantCulture))
            ' ToString is called on tipoPromesa, so it must not be Nothing here.
            .AppendFormat("   ,'{0}'", EscaparTexto(tipoPromesa.ToString()))
            .AppendFormat("   ,'{0}'", getSQLFecha(primerVencimiento, True))
            ' The format string has no placeholder, so this only appends the closing parenthesis.
            .AppendFormat(")", "")
        End With
        ' Execute runs first and the identical text then goes to Sincroniza_I; if Execute throws,
        ' Sincroniza_I is not reached.
        Execute(SQL.ToString)
        Sincroniza_I(SQL.ToString, "AcuerdosMultas")
    End Sub

    ''' <summary>
    ''' Rewrites every non-key column of the row matched by both idPromesaDePago and IdMulta. If no
    ''' row matches, nothing changes, but the text still goes to Sincroniza_I.
    ''' </summary>
    Public Sub AcuerdosMultas_U(ByVal idPromesaDePago As Long, ByVal FechaCreacion As DateTime, ByVal idUsuario As String, ByVal IdMulta As Int32, ByVal patenteVehiculo As String, ByVal estado As String, ByVal cantidadCuotas As Int16, ByVal cantidadPeriodos As Int16, ByVal formaVencimiento As String, ByVal importetotal As Decimal, ByVal tipoPromesa As String, ByVal primerVencimiento As DateTime)
        Dim SQL As New System.Text.StringBuilder("")
        Dim stb As StringBuilder
        stb = SQL
        stb.Length = 0
        With stb
            .AppendLine("UPDATE AcuerdosMultas ")
            .AppendLine("   SET ")
            .AppendFormat("   fechaCreacion = '{0}'", getSQLFecha(FechaCreacion, True))
            .AppendFormat("   ,idUsuario = '{0}'", EscaparTexto(idUsuario))
            .AppendFormat("   ,estado = '{0}'", EscaparTexto(estado))
            .AppendFormat("   ,cantidadCuotas = {0}", cantidadCuotas.ToString())
            .AppendFormat("   ,cantidadPeriodos = {0}", cantidadPeriodos.ToString())
            .AppendFormat("   ,formaVencimiento = '{0}'", EscaparTexto(formaVencimiento))
            .AppendFormat("   ,importeTotal = {0}", importetotal.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("   ,tipoPromesa = '{0}'", EscaparTexto(tipoPromesa.ToString()))
            .AppendFormat("   ,primerVencimiento = '{0}'", getSQLFecha(primerVencimiento, True))
            ' The leading space separates WHERE from the last SET item, which sits on the same
            ' line because the SET items were appended without line breaks.
            .AppendLine(" WHERE idPromesaDePago = " & idPromesaDePago)
            .AppendFormat("   AND IdMulta = {0}", IdMulta.ToString())
        End With
        Execute(SQL.ToString)
        Sincroniza_I(SQL.ToString, "AcuerdosMultas")
    End Sub

    ''' <summary>
    ''' Writes only idMotivoQuiebre. SelectTexto joins this column to MotivosQuiebres to show
    ''' NombreMotivoQuiebre.
    ''' </summary>
    Public Sub setMotivoQuiebre(ByVal idPromesaDePago As Long, ByVal IdMulta As Int32, ByVal idMotivoQuiebre As Long)
        Dim SQL As New System.Text.StringBuilder("")
        Dim stb As StringBuilder
        stb = SQL
        stb.Length = 0
        With stb
            .AppendLine("UPDATE AcuerdosMultas ")
            .AppendLine("   SET ")
            .AppendFormat("   idMotivoQuiebre = {0}", idMotivoQuiebre)
            .AppendLine(" WHERE idPromesaDePago = " & idPromesaDePago)
            .AppendFormat("   AND IdMulta = {0}", IdMulta.ToString())
        End With
        Execute(SQL.ToString)
        Sincroniza_I(SQL.ToString, "AcuerdosMultas")
    End Sub

    ''' <summary>
    ''' Removes the row matched by both keys. The same DELETE text is then passed to Sincroniza_I.
    ''' </summary>
    Public Sub Acuerdos_D(ByVal idPromesaDePago As Long, ByVal IdMulta As Int32)
        Dim SQL As New System.Text.StringBuilder("")
        With SQL
            .AppendLine("DELETE FROM AcuerdosMultas ")
            .AppendLine(" WHERE idPromesaDePago = " & idPromesaDePago.ToString)
            .AppendFormat("   AND IdMulta = {0}", IdMulta.ToString())
        End With
        Execute(SQL.ToString)
        Sincroniza_I(SQL.ToString, "AcuerdosMultas")
    End Sub

    ''' <summary>
    ''' Sets the row to QUEBRADA and records the user who made the change. A row whose estado is
    ''' CUMPLIDA is left unchanged. A row that is already QUEBRADA is rewritten, but only its
    ''' IdUsuario actually changes.
    ''' </summary>
    Public Sub AcuerdosMultas_Q(ByVal idPromesaDePago As Long, ByVal IdMulta As Int32, ByVal idUsuario As String)
        Dim SQL As New System.Text.StringBuilder("")
        Dim stb As StringBuilder
        stb = SQL
        stb.Length = 0
        With stb
            .AppendLine("UPDATE AcuerdosMultas ")
            .AppendLine("   SET Estado = 'QUEBRADA'")
            .AppendLine("      ,IdUsuario = '" & EscaparTexto(idUsuario) & "'")
            .AppendFormat(" WHERE idPromesaDePago = {0} AND estado <> 'CUMPLIDA'", idPromesaDePago)
            .AppendFormat("   AND IdMulta = {0}", IdMulta.ToString())
        End With
        Execute(SQL.ToString)
        Sincroniza_I(SQL.ToString, "AcuerdosMultas")
    End Sub

    ''' <summary>
    ''' Clears the builder before writing the shared SELECT, so it must be called before any WHERE
    ''' or ORDER BY text is appended; earlier content is lost.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT P.IdPromesaDePago")
            .AppendLine("      ,P.FechaCreacion")
            .AppendLine("      ,P.IdUsuario")
            .AppendLine("      ,P.IdMulta")
            .AppendLine("      ,P.Estado")
            .AppendLine("      ,P.CantidadCuotas")
            .AppendLine("      ,P.CantidadPeriodos")
            .AppendLine("      ,P.FormaVencimiento")
            .AppendLine("      ,P.ImporteTotal")
            .AppendLine("      ,P.TipoPromesa")
            .AppendLine("      ,P.PrimerVencimiento")
            .AppendLine("      ,MQ.NombreMotivoQuiebre")
            .AppendLine(" FROM AcuerdosMultas P")
            ' LEFT JOIN keeps promises that have no idMotivoQuiebre; for those rows
            ' NombreMotivoQuiebre comes back as NULL.
            .AppendLine(" LEFT JOIN MotivosQuiebres MQ ON MQ.IdMotivoQuiebre = P.IdMotivoQuiebre")
        End With
    End Sub

    ''' <summary>
    ''' Returns all rows, newest fechaCreacion first, and names the table so callers can find it by
    ''' that name.
    ''' </summary>
    Public Function AcuerdosMultas_GA() As DataTable
        Dim SQL As New System.Text.StringBuilder("")
        With SQL
            SelectTexto(SQL)
            .AppendLine(" ORDER BY fechaCreacion DESC")
            Dim dt As DataTable = GetDataTable(SQL.ToString)
            dt.TableName = "AcuerdosMultas"
            Return dt
        End With
    End Function
    ''' <summary>
    ''' Report over the Acuerdos table with account data from Cuentas. The date range is inclusive
    ''' at both ends, and each optional filter is added only when its argument is non-empty or
    ''' positive.
    ''' </summary>
    Public Function GetInforme(fechaDesde As DateTime, fechaHasta As DateTime, tipoFecha As String, idLocalidad As Integer, idMulta As Integer, nombreTenedor As String, estadoPromesa As String, idUsuario As String) As DataTable
        Dim SQL As New System.Text.StringBuilder("")
        With SQL
            .Length = 0
            .AppendLine("SELECT P.IdPromesaDePago")
            .AppendLine("      ,P.FechaCreacion")
            .AppendLine("      ,P.IdUsuario AS UsuarioAltaPromesa")
            .AppendLine("      ,P.Estado")
            .AppendLine("      ,MQ.NombreMotivoQuiebre")
            .AppendLine("      ,P.CantidadCuotas")
            .AppendLine("      ,P.ImporteTotal")
            .AppendLine("      ,T.Titular")
            .AppendLine("      ,P.PrimerVencimiento")
            .AppendLine("      ,T.IdDato")
            .AppendLine(" FROM Acuerdos P")
            .AppendLine(" LEFT JOIN MotivosQuiebres MQ ON MQ.IdMotivoQuiebre = P.IdMotivoQuiebre")
            .AppendLine(" LEFT JOIN Cuentas T ON T.Cuenta = P.Cuenta AND T.IdTipoImpuesto = P.IdTipoImpuesto AND T.IdMulta = P.IdMulta")
            ' "VENCIMIENTO" filters on PrimerVencimiento; any other value, including Nothing,
            ' filters on FechaCreacion.
            If tipoFecha = "VENCIMIENTO" Then
                .AppendLine(" WHERE P.PrimerVencimiento >= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND P.PrimerVencimiento <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine(" WHERE P.FechaCreacion >= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND P.FechaCreacion <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            End If
            ' LIKE with % on both sides matches any user id that contains the text.
            If Not String.IsNullOrEmpty(idUsuario) Then .Append("   AND P.idUsuario LIKE '%" & EscaparTexto(idUsuario) & "%'")
            ' A value of 0 or less adds no filter. A positive value is compared with T.IdDato, so
            ' promises with no matching Cuentas row drop out of the result.
            If Not (idMulta <= 0) Then .AppendLine("   AND T.IdDato = " & idMulta.ToString)
            ' estadoPromesa is appended as written, so the caller must pass a complete SQL
            ' condition, not a bare state name.
            If Not String.IsNullOrEmpty(estadoPromesa) Then .AppendFormat("   AND " & estadoPromesa, "")
            .AppendFormat(" ORDER BY P.IdPromesaDePago", "")
        End With
        Dim dt As DataTable = GetDataTable(SQL.ToString)
        dt.TableName = "Informe de Acuerdos"
        Return dt
    End Function

    ''' <summary>
    ''' Lists one row per detail installment of AcuerdosMultasDetalle, with promise state, locality
    ''' and vehicle plate from the joined tables. "PAGO" ranges over FechaPago; any other tipoFecha
    ''' ranges over FechaCuota.
    ''' </summary>
    Public Function GetInformeDetalle(fechaDesde As DateTime, fechaHasta As DateTime, tipoFecha As String, idUsuario As String, NroCuota As Integer, Periodo As String, estadoCuota As String, idLocalidad As Long, tipoPromesa As String) As DataTable
        Dim SQL As New System.Text.StringBuilder("")
        With SQL
            .Length = 0
            .AppendLine("SELECT L.NombreLocalidad")
            .AppendLine("      ,D.IdPromesaDePago")
            .AppendLine("      ,P.Estado")
            .AppendLine("      ,D.Periodo")
            .AppendLine("      ,D.NumeroCuota")
            .AppendLine("      ,D.idUsuario")
            .AppendLine("      ,D.FechaCuota")
            .AppendLine("      ,D.Importe")
            .AppendLine("      ,D.FechaPago")
            .AppendLine("      ,K.PatenteVehiculo")
            .AppendLine(" FROM AcuerdosMultasDetalle D")
            .AppendLine(" LEFT JOIN Acuerdos P ON P.idPromesaDePago = D.idPromesaDePago ")
            .AppendLine(" LEFT JOIN Datos K ON K.idDato = P.idDato ")
            .AppendLine(" LEFT JOIN Localidades L ON L.IdLocalidad = K.IdLocalidad")
            If tipoFecha = "PAGO" Then
                .AppendLine(" WHERE D.FechaPago >= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND D.FechaPago <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine(" WHERE D.FechaCuota>= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND D.FechaCuota <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            End If
            ' Here the user filter is an exact match on the detail row's user, unlike the
            ' substring match in GetInforme.
            If Not String.IsNullOrEmpty(idUsuario) Then .Append("   AND D.idUsuario = '" & EscaparTexto(idUsuario) & "'")
            If Not (NroCuota <= 0) Then .Append("   AND D.NumeroCuota = " & NroCuota.ToString)
            If Not String.IsNullOrEmpty(Periodo) Then .Append("   AND D.Periodo = '" & EscaparTexto(Periodo) & "'")
            ' estadoCuota is inserted as a full SQL condition, in the same way as estadoPromesa in
            ' GetInforme.
            If Not String.IsNullOrEmpty(estadoCuota) Then .AppendFormat("   AND " & estadoCuota)
            If Not String.IsNullOrEmpty(tipoPromesa) Then .AppendFormat("   AND P.TipoPromesa = '{0}' ", EscaparTexto(tipoPromesa))
            ' Any idLocalidad of 0 or more filters by locality; only a negative value returns all
            ' localities.
            If Not (idLocalidad < 0) Then .AppendFormat("    AND K.idLocalidad = {0} ", idLocalidad)
            .AppendFormat(" ORDER BY D.IdPromesaDePago, D.NumeroCuota ", "")
        End With
        Dim dt As DataTable = GetDataTable(SQL.ToString)
        dt.TableName = "Informe de Promesas De Pagos Detalles"
        Return dt
    End Function
    ''' <summary>
    ''' Like GetInformeDetalle, but reads AcuerdosDetalle and folds detail rows into one row per
    ''' promise and installment number. It can also filter on the promise's Estado.
    ''' </summary>
    Public Function GetInformeDetallePorCuota(fechaDesde As DateTime, fechaHasta As DateTime, tipoFecha As String, idUsuario As String, NroCuota As Integer, Periodo As String, estadoCuota As String, idLocalidad As Long, tipoPromesa As String, estadoDePromesa As String) As DataTable
        Dim SQL As New System.Text.StringBuilder("")
        With SQL
            .Length = 0
            .AppendLine("Select L.NombreLocalidad ")
            .AppendLine("      ,D.IdPromesaDePago ")
            .AppendLine("      ,P.Estado ")
            .AppendLine("      ,D.NumeroCuota ")
            ' For each group, COUNT gives how many periods the installment covers and SUM gives
            ' its total. For example, installment 2 covering three periods of 100 each yields
            ' CantPeriodos 3 and TotalCuota 300.
            .AppendLine("      ,COUNT(D.Periodo) as CantPeriodos ")
            .AppendLine("      ,P.idUsuario ")
            .AppendLine("      ,P.FechaCreacion ")
            .AppendLine("      ,Sum(D.Importe) as TotalCuota ")
            .AppendLine("      ,K.PatenteVehiculo ")
            .AppendLine("      ,P.idDato ")
            .AppendLine(" FROM AcuerdosDetalle D ")
            .AppendLine(" LEFT JOIN Acuerdos P ON P.idPromesaDePago = D.idPromesaDePago  ")
            .AppendLine(" LEFT JOIN Datos K ON K.idDato = P.idDato  ")
            .AppendLine(" LEFT JOIN Localidades L ON L.IdLocalidad = K.IdLocalidad ")
            If tipoFecha = "PAGO" Then
                .AppendLine(" WHERE D.FechaPago >= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND D.FechaPago <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine(" WHERE D.FechaCuota>= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND D.FechaCuota <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            End If
            If Not String.IsNullOrEmpty(idUsuario) Then .Append("   AND D.idUsuario = '" & EscaparTexto(idUsuario) & "'")
            If Not (NroCuota <= 0) Then .AppendFormat("   AND D.NumeroCuota = " & NroCuota.ToString)
            If Not String.IsNullOrEmpty(Periodo) Then .Append("   AND D.Periodo = '" & EscaparTexto(Periodo) & "'")
            If Not String.IsNullOrEmpty(estadoCuota) Then .AppendFormat("   AND " & estadoCuota)
            If Not String.IsNullOrEmpty(estadoDePromesa) Then .AppendFormat("   AND P.Estado = '{0}' ", EscaparTexto(estadoDePromesa))
            If Not String.IsNullOrEmpty(tipoPromesa) Then .AppendFormat("   AND P.TipoPromesa = '{0}' ", EscaparTexto(tipoPromesa))
            If Not (idLocalidad < 0) Then .AppendFormat("    AND K.idLocalidad = {0} ", idLocalidad)
            ' Every non-aggregated column in the SELECT is listed here, so adding a column to the
            ' SELECT also requires adding it to this GROUP BY.
            .AppendFormat("  GROUP BY L.NombreLocalidad, D.IdPromesaDePago, P.Estado, D.NumeroCuota, P.IdUsuario, P.FechaCreacion, K.PatenteVehiculo, P.idDato ", "")
            .AppendFormat("  ORDER BY D.IdPromesaDePago ", "")
        End With
        Dim dt As DataTable = GetDataTable(SQL.ToString)
        dt.TableName = "Informe de Promesas De Pagos Detalles"
        Return dt
    End Function
    ''' <summary>
    ''' Returns, for each ACTIVA promise, the detail periods that match the filters, joined into a
    ''' single text column. NroCuota is a string here and is matched as a substring.
    ''' </summary>
    Public Function GetInformePeriodo(fechaDesde As DateTime, fechaHasta As DateTime, tipoFecha As String, idUsuario As String, NroCuota As String, Periodo As String, estadoCuota As String, idLocalidad As Long, tipoPromesa As String) As DataTable
        Dim SQL As New System.Text.StringBuilder("")
        With SQL
            .Length = 0
            .AppendLine(" SELECT S.PatenteVehiculo AS Patente, S.Titular, S.Periodos, S.NombreLocalidad AS Localidad, S.IdPromesaDePago, S.IdDato ")
            .AppendLine(" FROM (")
            .AppendLine("    SELECT ")
            .AppendLine("       P.PatenteVehiculo, K.Titular,  L.NombreLocalidad,  P.idPromesaDePago, P.idDato, ")
            ' The correlated subquery with FOR XML PATH('') joins the matching periods into one
            ' string, each followed by ", ". For example, periods 01 and 02 become "01, 02, ".
            .AppendLine("       (SELECT CAST(D.Periodo + ', ' AS VARCHAR(MAX)) ")
            .AppendLine("          FROM AcuerdosDetalle D")
            .AppendLine("          WHERE (")
            .AppendLine("              D.IdPromesaDePago = P.IdPromesaDePago ")
            ' The date and detail filters sit inside the subquery, so they choose which periods
            ' are listed rather than which promises appear.
            If tipoFecha = "PAGO" Then
                .AppendLine(" AND  D.FechaPago >= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND D.FechaPago <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            Else
                .AppendLine(" AND  D.FechaCuota>= '" & fechaDesde.ToString("yyyyMMdd HH:mm:ss") & "' AND D.FechaCuota <= '" & fechaHasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            End If
            If Not String.IsNullOrEmpty(idUsuario) Then .Append("   AND D.idUsuario LIKE '%" & EscaparTexto(idUsuario) & "%'")
            If Not String.IsNullOrEmpty(NroCuota) Then .Append("   AND D.NumeroCuota LIKE '%" & EscaparTexto(NroCuota) & "%'")
            If Not String.IsNullOrEmpty(Periodo) Then .Append("   AND D.Periodo LIKE '%" & EscaparTexto(Periodo) & "%'")
            If Not String.IsNullOrEmpty(estadoCuota) Then .AppendFormat("   AND " & estadoCuota, "")
            .AppendLine("           )")
            .AppendLine("          FOR XML PATH ('')")
            .AppendLine("       ) AS Periodos")
            .AppendLine("    FROM Acuerdos P ")
            .AppendLine("    LEFT JOIN Datos K ON")
            .AppendLine("       K.IdDato = P.IdDato")
            .AppendLine("    LEFT JOIN Localidades L ON ")
            .AppendLine("       K.IdLocalidad = L.IdLocalidad ")
            .AppendLine("    WHERE ")
            ' Only promises whose Estado is ACTIVA are considered.
            .AppendLine("       P.Estado = 'ACTIVA' ")
            If Not String.IsNullOrEmpty(tipoPromesa) Then .AppendFormat("   AND P.TipoPromesa = '{0}' ", EscaparTexto(tipoPromesa))
            ' Unlike the detail reports, here only a positive idLocalidad filters; 0 returns every
            ' locality.
            If idLocalidad > 0 Then .AppendFormat("       AND K.idLocalidad = {0} ", idLocalidad)
            .AppendLine(" ) S ")
            ' A promise with no matching detail rows gets NULL from the subquery, and this
            ' condition drops it.
            .AppendLine(" WHERE NOT S.Periodos IS NULL")
            .AppendLine(" ORDER BY S.NombreLocalidad, S.PatenteVehiculo")
        End With
        Dim dt As DataTable = GetDataTable(SQL.ToString)
        dt.TableName = "Informe de Promesas De Pagos Detalles"
        Return dt
    End Function
    ''' <summary>
    ''' Returns the row, if any, matching both keys, with the same columns as AcuerdosMultas_GA.
    ''' </summary>
    Public Function AcuerdosMultas_G1(ByVal IdPromesaDePago As Long, ByVal IdMulta As Int32, ByVal idUsuario As String) As DataTable
        Dim SQL As New System.Text.StringBuilder("")
        With SQL
            SelectTexto(SQL)
            .AppendLine(" WHERE idPromesaDePago  = " & IdPromesaDePago.ToString)
            .AppendFormat("   AND IdMulta = {0}", IdMulta.ToString())
            Return GetDataTable(SQL.ToString)
        End With
    End Function

    ''' <summary>
    ''' columna goes into the WHERE clause as written, so it must name a column of the SelectTexto
    ''' query. valor is escaped and matched as a substring.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        Dim SQL As New System.Text.StringBuilder("")
        With SQL
            SelectTexto(SQL)
            .AppendLine(" WHERE " & columna & " LIKE '%" & EscaparTexto(valor) & "%'")
            Return GetDataTable(SQL.ToString)
        End With
    End Function
    ''' <summary>
    ''' MAX always returns one row. When IdMulta has no promises, the value is NULL, whose ToString
    ''' is empty, so 0 is returned.
    ''' </summary>
    Public Function GetUltimoCodigoPromesaDePago(ByVal IdMulta As Int32) As Long
        Dim SQL As New System.Text.StringBuilder("")
        With SQL
            .AppendLine("SELECT MAX(idPromesaDePago) maximo FROM AcuerdosMultas")
            .AppendFormat("   WHERE IdMulta = {0}", IdMulta.ToString())
            Dim dt As DataTable = GetDataTable(SQL.ToString)
            If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
                Return Int64.Parse(dt.Rows(0)("maximo").ToString)
            Else
                Return 0
            End If
        End With
    End Function
    ''' <summary>
    ''' Returns the highest idPromesaDePago in ACTIVA state for the IdMulta, or -1 when there is
    ''' none.
    ''' </summary>
    Public Function GetPromesaActiva(ByVal IdMulta As Int32) As Long
        Dim SQL As New System.Text.StringBuilder("")
        With SQL
            .AppendFormat("SELECT MAX(idPromesaDePago) maximo FROM AcuerdosMultas WHERE IdMulta = {0} AND Estado = 'ACTIVA'", IdMulta.ToString)
            Dim dt As DataTable = GetDataTable(SQL.ToString)
            If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
                Return Int64.Parse(dt.Rows(0)("maximo").ToString)
            Else
                Return -1
            End If
        End With
    End Function
    ''' <summary>
    ''' If several rows are ACTIVA, the type from the first row returned is used. An empty string
    ''' means no active promise, or an empty type.
    ''' </summary>
    Public Function GetTipoPromesaActiva(ByVal IdMulta As Int32) As String
        Dim SQL As New System.Text.StringBuilder("")
        With SQL
            .AppendFormat("SELECT TipoPromesa FROM AcuerdosMultas WHERE IdMulta = {0} AND Estado = 'ACTIVA' ", IdMulta)
            Dim dt As DataTable = GetDataTable(SQL.ToString)
            If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("TipoPromesa").ToString) Then
                Return dt.Rows(0)("TipoPromesa").ToString
            Else
                Return ""
            End If
        End With
    End Function
    ''' <summary>
    ''' The next code is the current maximum plus one; for example, a maximum of 41 gives 42, and an
    ''' IdMulta with no promises gives 1.
    ''' </summary>
    Public Function GetProximoCodigoPromesaDePago(ByVal IdMulta As Int32) As Long
        Dim proximoCodigo As Long
        Dim maximoActual As Long
        maximoActual = GetUltimoCodigoPromesaDePago(IdMulta)
        proximoCodigo = 0
        ' A Long passed to IsNothing is boxed and is never Nothing, so this branch always runs.
        If Not IsNothing(maximoActual) Then
            proximoCodigo = maximoActual + 1
        End If
        Return proximoCodigo
    End Function
    ''' <summary>
    ''' Builds a fixed-width yyyyMMdd HH:mm:ss text from the date parts, with month, day and time
    ''' parts zero-padded to two digits. With traerHoraReal False the time is always 00:00:00.
    ''' </summary>
    Public Function getSQLFecha(ByVal fecha As DateTime, traerHoraReal As Boolean) As String
        Dim sb As New System.Text.StringBuilder("")
        With sb
            .Append(fecha.Year.ToString("0000"))
            .Append(fecha.Month.ToString("00"))
            .Append(fecha.Day.ToString("00"))
            If traerHoraReal Then
                .Append(" ")
                .Append(fecha.Hour.ToString("00"))
                .Append(":")
                .Append(fecha.Minute.ToString("00"))
                .Append(":")
                .Append(fecha.Second.ToString("00"))
            Else
                .Append(" 00:00:00")
            End If
        End With
        Return sb.ToString
    End Function
    ''' <summary>
    ''' Looks up the installment date of the given period in the ACTIVA promise for an IdMulta. When
    ''' several rows match, only the first one returned is used.
    ''' </summary>
    Public Function GetVencimiento(ByVal IdMulta As Int32, ByVal periodo As String) As DateTime
        Dim SQL As New System.Text.StringBuilder("")
        With SQL
            .AppendLine(" Select D.FechaCuota AS Vencimiento ")
            .AppendLine(" FROM AcuerdosMultasDetalle D ")
            .AppendLine(" LEFT JOIN AcuerdosMultas P ON ")
            .AppendLine("          P.IdPromesaDePago = D.IdPromesaDePago ")
            .AppendLine("          WHERE ")
            .AppendLine(" P.Estado = 'ACTIVA' ")
            .AppendFormat("   AND P.IdMulta = {0}", IdMulta.ToString())
            .AppendFormat(" AND D.Periodo = '{0}' ", EscaparTexto(periodo))
            Dim dt As DataTable = GetDataTable(SQL.ToString)
            ' No row gives DateTime.MinValue. A row with an empty date falls through to the final
            ' Return.
            If dt.Rows.Count > 0 Then
                If Not String.IsNullOrEmpty(dt.Rows(0)("Vencimiento").ToString) Then
                    Return DateTime.Parse(dt.Rows(0)("Vencimiento").ToString)
                End If
            Else
                Return DateTime.MinValue
            End If
        End With
        ' Nothing returned as a DateTime is that type's default value, so this result equals
        ' DateTime.MinValue.
        Return Nothing
    End Function
End Class

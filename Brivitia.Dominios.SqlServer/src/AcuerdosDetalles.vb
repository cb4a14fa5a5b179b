' Reads and writes the installment rows in AcuerdosDetalle that belong to payment-agreement
' headers in Acuerdos. Each row is keyed by plan id, account, tax type and municipality, plus a
' period. Most methods build SQL text in a StringBuilder, quoting strings through EscaparTexto and
' dates through getSQLFecha, then run it with Execute or GetDataTable. Each write passes the same
' SQL text on to Sincroniza_I. AcuerdosDetalles_U returns the plan id of the active header, and
' ControlarCumplida takes that id and marks the header CUMPLIDA once no unpaid rows remain.
Imports Brivitia.Datos
Imports System.Text
Imports System.Data.SqlClient
Imports Brivitia.Dominios

Public Class AcuerdosDetalles
    Inherits Comunes

    Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, so a'b becomes
    ''' a''b. Nothing is returned as Nothing, and AppendFormat writes that as an empty string
    ''' between the quotes.
    ''' </summary>
    Private Shared Function EscaparTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return Nothing
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' SqlCommandBuilder.QuoteIdentifier wraps the name in square brackets and doubles any ']'
    ''' inside it, so Periodo becomes [Periodo]. This lets a caller-supplied column name go into the
    ''' WHERE clause as an identifier.
    ''' </summary>
    Private Shared Function NombreColumna(ByVal columna As String) As String
        Using builder As New SqlCommandBuilder()
            Return builder.QuoteIdentifier(columna)
        End Using
    End Function

#Region "Method Insert"

    ''' <summary>
    ''' Inserts one installment row with twelve columns. Numbers are written as bare literals and
    ''' strings as escaped quoted literals. IdAlerta is always written as NULL. idUsuario must not
    ''' be Nothing, because ToString is called on it before escaping.
    ''' </summary>
    Public Sub AcuerdosDetalles_I(ByVal idPromesaDePago As Int64, _
                                      ByVal Cuenta As Int64, _
                                      ByVal IdTipoImpuesto As Int32, _
                                      ByVal IdMunicipio As Int32, _
                                      ByVal Periodo As String, _
                                      ByVal Importe As Decimal, _
                                      ByVal NroDeCuota As Int16, _
                                      ByVal FechaVencimiento As Date, _
                                      ByVal FechaPagoCuota As Date,
                                      ByVal idUsuario As String,
                                      ByVal NumeroAcuerdoExterno As Int32)

        Dim sqlCmd As New StringBuilder("")

        With sqlCmd
            .Length = 0
            .AppendLine("INSERT INTO AcuerdosDetalle ")
            .AppendLine("   (")
            .AppendLine("    idPromesaDePago")
            .AppendLine("   ,Cuenta")
            .AppendLine("   ,IdTipoImpuesto")
            .AppendLine("   ,IdMunicipio")
            .AppendLine("   ,Periodo")
            .AppendLine("   ,Importe")
            .AppendLine("   ,NumeroCuota")
            .AppendLine("   ,FechaCuota")
            .AppendLine("   ,FechaPago")
            .AppendLine("   ,IdUsuario")
            .AppendLine("   ,IdAlerta")
            .AppendLine("   ,NumeroAcuerdoExterno")
            .AppendLine(" ) VALUES (")
            ' The AppendFormat calls add no line breaks, so each value fragment starts with its
            ' own comma and spaces to keep the VALUES list well formed.
            .AppendFormat("    {0}  ", idPromesaDePago.ToString)
            .AppendFormat("   ,{0}", Cuenta.ToString)
            .AppendFormat("   ,{0}", IdTipoImpuesto.ToString)
            .AppendFormat("   ,{0}", IdMunicipio.ToString)
            .AppendFormat("   ,'{0}'", EscaparTexto(Periodo))
            ' Invariant culture always writes a '.' decimal separator, so 1234.5 stays one SQL
            ' value. Under a culture that writes "1234,5", the comma would split it into two
            ' values.
            .AppendFormat("   ,{0}", Importe.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("   ,{0}", NroDeCuota)
            ' The due date keeps its time of day, because getSQLFecha is called with True.
            .AppendFormat("   ,'{0}'", getSQLFecha(FechaVencimiento, True))
            ' An unset Date in VB equals Nothing, the default value at midnight of year 1, and
            ' that case is stored as NULL, meaning the installment is unpaid.
            If FechaPagoCuota = Nothing Then
                .AppendFormat("           ,null")

            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaPagoCuota, True))
            End If
            .AppendFormat("   ,'{0}'", EscaparTexto(idUsuario.ToString))
            .AppendLine(" ,null")
            .AppendFormat("   ,{0}", NumeroAcuerdoExterno)
            .AppendFormat(")")
        End With

        ' Sincroniza_I is only reached after Execute returns, so if Execute throws, the statement
        ' is not passed on for syncing.
        Execute(sqlCmd.ToString)

        Sincroniza_I(sqlCmd.ToString, "AcuerdosDetalle")

    End Sub


#End Region

#Region "Method Update"

    ''' <summary>
    ''' Records the payment date on the installment for the given period, then returns the id of the
    ''' active plan that owns it, or -1 when there is none.
    ''' </summary>
    Public Function AcuerdosDetalles_U(ByVal Cuenta As Int64, _
                                      ByVal IdTipoImpuesto As Int32, _
                                      ByVal IdMunicipio As Int32, _
                                      ByVal Periodo As String, _
                                      ByVal fechaPagoCuota As Date) As Int64

        Dim sqlCmd As New StringBuilder("")
        Dim idPromesaDePago As Int64
        sqlCmd.Length = 0
        With sqlCmd
            .AppendLine(" UPDATE D")
            .AppendLine(" SET")
            ' No line break follows SET, so the next fragment must start with a space, as " FROM"
            ' does.
            .AppendFormat("   FechaPago = '{0}'", getSQLFecha(fechaPagoCuota, True))
            .AppendLine(" FROM AcuerdosDetalle D")
            ' Because the WHERE clause tests columns of P, including Estado, a detail row with no
            ' matching header never qualifies, so this LEFT JOIN filters like an inner join. Only
            ' rows whose header is ACTIVA are updated.
            .AppendLine("LEFT JOIN Acuerdos P ON")
            .AppendLine("  P.idPromesaDePago = D.idPromesaDePago")
            .AppendLine(" AND P.Cuenta = D.Cuenta")
            .AppendLine(" AND P.IdTipoImpuesto = D.IdTipoImpuesto")
            .AppendLine(" AND P.IdMunicipio = D.IdMunicipio")
            .AppendFormat(" WHERE P.Cuenta = {0} AND P.IdTipoImpuesto = {1} AND P.IdMunicipio = {2} AND D.Periodo = '{3}' AND P.Estado = 'ACTIVA'", Cuenta, IdTipoImpuesto, IdMunicipio, EscaparTexto(Periodo))
        End With

        Execute(sqlCmd.ToString)

        Sincroniza_I(sqlCmd.ToString, "AcuerdosDetalle")

        ' The update does not change any join or filter column, so this lookup matches the same
        ' active rows that were just updated.
        idPromesaDePago = getIdPromesaDePagoPorCuota(Cuenta, IdTipoImpuesto, IdMunicipio, Periodo)
        Return idPromesaDePago
    End Function

    ''' <summary>
    ''' Same shape as AcuerdosDetalles_U, but it changes the due date and the user instead of the
    ''' payment date. It returns the same plan-id lookup.
    ''' </summary>
    Public Function AcuerdosDetalles_UFechaVto(ByVal Cuenta As Int64, _
                                      ByVal IdTipoImpuesto As Int32, _
                                      ByVal IdMunicipio As Int32, _
                                      ByVal Periodo As String, _
                                      ByVal fechaVto As Date,
                                      ByVal idUsuario As String) As Int64

        Dim sqlCmd As New StringBuilder("")
        Dim idPromesaDePago As Int64
        sqlCmd.Length = 0
        With sqlCmd
            .AppendLine(" UPDATE D")
            .AppendLine(" SET")
            .AppendFormat("   FechaCuota = '{0}'", getSQLFecha(fechaVto, True))
            ' The comma is inside the format string, so both assignments stay in a single SET
            ' list.
            .AppendFormat("   , IdUsuario = '{0}'", EscaparTexto(idUsuario))
            .AppendLine(" FROM AcuerdosDetalle D")
            .AppendLine("LEFT JOIN Acuerdos P ON")
            .AppendLine("  P.idPromesaDePago = D.idPromesaDePago")
            .AppendLine(" AND P.Cuenta = D.Cuenta")
            .AppendLine(" AND P.IdTipoImpuesto = D.IdTipoImpuesto")
            .AppendLine(" AND P.IdMunicipio = D.IdMunicipio")
            .AppendFormat(" WHERE P.Cuenta = {0} AND P.IdTipoImpuesto = {1} AND P.IdMunicipio = {2} AND D.Periodo = '{3}' AND P.Estado = 'ACTIVA'", Cuenta, IdTipoImpuesto, IdMunicipio, EscaparTexto(Periodo))
        End With

        Execute(sqlCmd.ToString)

        Sincroniza_I(sqlCmd.ToString, "AcuerdosDetalle")

        idPromesaDePago = getIdPromesaDePagoPorCuota(Cuenta, IdTipoImpuesto, IdMunicipio, Periodo)
        Return idPromesaDePago
    End Function


    ''' <summary>
    ''' Returns the highest plan id among detail rows for this account, tax type, municipality and
    ''' period whose header is ACTIVA. If plans 7 and 12 both match, it returns 12.
    ''' </summary>
    Public Function getIdPromesaDePagoPorCuota(ByVal cuenta As Int64, _
                                      ByVal IdTipoImpuesto As Int32, _
                                      ByVal IdMunicipio As Int32, _
                                      ByVal periodo As String) As Int64

        Dim sqlCmd As New StringBuilder("")
        Dim id As Int64

        sqlCmd.Length = 0

        With sqlCmd
            .AppendLine(" SELECT Max(D.idPromesaDePago) as id ")
            .AppendLine(" FROM AcuerdosDetalle D ")
            .AppendLine(" LEFT JOIN Acuerdos P ON ")
            .AppendLine("  P.idPromesaDePago = D.idPromesaDePago ")
            .AppendLine(" AND P.Cuenta = D.Cuenta")
            .AppendLine(" AND P.IdTipoImpuesto = D.IdTipoImpuesto")
            .AppendLine(" AND P.IdMunicipio = D.IdMunicipio")
            .AppendFormat(" WHERE  P.Cuenta = {0} AND P.IdTipoImpuesto = {1} AND P.IdMunicipio = {2} AND D.Periodo = '{3}' AND P.Estado = 'ACTIVA'", cuenta, IdTipoImpuesto, IdMunicipio, EscaparTexto(periodo))
        End With

        Dim dtCambio = GetDataTable(sqlCmd.ToString)

        ' MAX without GROUP BY always yields exactly one row, so Rows(0) exists. When nothing
        ' matches, that row holds DBNull, whose ToString is empty, and the method returns -1.
        If Not String.IsNullOrEmpty(dtCambio.Rows(0).Item("id").ToString) Then
            id = Int64.Parse(dtCambio.Rows(0).Item("id").ToString)
        Else
            id = -1
        End If

        Return id

    End Function


    ''' <summary>
    ''' Same lookup as getIdPromesaDePagoPorCuota without the period filter, so it picks the highest
    ''' active plan id for the account in any period.
    ''' </summary>
    Public Function getIdPromesaDePagoPorDato(ByVal cuenta As Int64, _
                                      ByVal IdTipoImpuesto As Int32, _
                                      ByVal IdMunicipio As Int32) As Int64

        Dim sqlCmd As New StringBuilder("")
        Dim id As Int64

        sqlCmd.Length = 0

        With sqlCmd
            .AppendLine(" SELECT Max(D.idPromesaDePago) as id ")
            .AppendLine(" FROM AcuerdosDetalle D ")
            .AppendLine(" LEFT JOIN Acuerdos P ON ")
            .AppendLine("  P.idPromesaDePago = D.idPromesaDePago ")
            .AppendLine(" AND P.Cuenta = D.Cuenta")
            .AppendLine(" AND P.IdTipoImpuesto = D.IdTipoImpuesto")
            .AppendLine(" AND P.IdMunicipio = D.IdMunicipio")
            .AppendFormat(" WHERE P.Cuenta = {0} AND P.IdTipoImpuesto = {1} AND P.IdMunicipio = {2} AND P.Estado = 'ACTIVA'", cuenta, IdTipoImpuesto, IdMunicipio)
        End With

        Dim dtCambio = GetDataTable(sqlCmd.ToString)

        If Not String.IsNullOrEmpty(dtCambio.Rows(0).Item("id").ToString) Then
            id = Int64.Parse(dtCambio.Rows(0).Item("id").ToString)
        Else
            id = -1
        End If

        Return id

    End Function


    ''' <summary>
    ''' Counts unpaid rows of one plan, without looking at the header state.
    ''' </summary>
    Public Function cantidadCuotasPendientes(ByVal idPromesaDePago As Int64, _
                                          ByVal cuenta As Int64, _
                                          ByVal IdTipoImpuesto As Int32, _
                                          ByVal IdMunicipio As Int32) As Integer

        Dim sqlCmd As New StringBuilder("")

        sqlCmd.Length = 0

        With sqlCmd
            ' COUNT skips NULLs, so only rows whose CASE yields 1, meaning FechaPago is null, are
            ' counted. With three rows and one paid, the result is 2.
            .AppendLine(" SELECT Count(case when D.FechaPago is null then 1 else NULL end) as Pendientes")
            .AppendLine(" FROM AcuerdosDetalle D")
            .AppendFormat("  WHERE(D.IdPromesaDePago = {0})", idPromesaDePago)
            .AppendLine(" AND Cuenta = " & cuenta.ToString)
            .AppendLine(" AND IdTipoImpuesto = " & IdTipoImpuesto.ToString)
            .AppendLine(" AND IdMunicipio = " & IdMunicipio.ToString)
        End With

        Dim dt = GetDataTable(sqlCmd.ToString)

        ' The aggregate always returns one row, and the count is 0 when the plan has no rows at
        ' all.
        Return Integer.Parse(dt.Rows(0).Item("Pendientes").ToString)


    End Function

    ''' <summary>
    ''' Returns -1 when no active plan matches the period. Because only ids above 0 go on to the
    ''' count, a plan id of 0 also gives -1.
    ''' </summary>
    Public Function cantidadCuotasPendientesPorCuota(ByVal cuenta As Int64, _
                                          ByVal IdTipoImpuesto As Int32, _
                                          ByVal IdMunicipio As Int32, _
                                          ByVal periodo As String) As Int32

        Dim idPromesaDePago As Int64 = getIdPromesaDePagoPorCuota(cuenta, IdTipoImpuesto, IdMunicipio, periodo)
        Dim cantidad As Int32 = -1

        If idPromesaDePago > 0 Then
            cantidad = cantidadCuotasPendientes(idPromesaDePago, cuenta, IdTipoImpuesto, IdMunicipio)
        Else
            cantidad = -1
        End If

        Return cantidad
    End Function

    ''' <summary>
    ''' Same as cantidadCuotasPendientesPorCuota, but the plan is chosen across all periods of the
    ''' account.
    ''' </summary>
    Public Function cantidadCuotasPendientesPorDato(ByVal cuenta As Int64, _
                                          ByVal IdTipoImpuesto As Int32, _
                                          ByVal IdMunicipio As Int32) As Int32

        Dim idPromesaDePago As Int64 = getIdPromesaDePagoPorDato(cuenta, IdTipoImpuesto, IdMunicipio)
        Dim cantidad As Int32 = -1

        If idPromesaDePago > 0 Then
            cantidad = cantidadCuotasPendientes(idPromesaDePago, cuenta, IdTipoImpuesto, IdMunicipio)
        Else
            cantidad = -1
        End If


        Return cantidad

    End Function


    ''' <summary>
    ''' Marks the header CUMPLIDA when none of its installments remain unpaid. The header's current
    ''' Estado is not checked.
    ''' </summary>
    Public Sub ControlarCumplida(ByVal idPromesaDePago As Int64, _
                                          ByVal cuenta As Int64, _
                                          ByVal IdTipoImpuesto As Int32, _
                                          ByVal IdMunicipio As Int32)

        Dim sqlCmd As New StringBuilder("")

        Dim cantidad As Int32 = cantidadCuotasPendientes(idPromesaDePago, cuenta, IdTipoImpuesto, IdMunicipio)

        ' A plan with no detail rows also counts 0 here, so it too is marked CUMPLIDA.
        If cantidad = 0 Then
            sqlCmd.Length = 0

            With sqlCmd
                .AppendLine("UPDATE Acuerdos ")
                .AppendLine("   SET ")
                .AppendLine("   estado = 'CUMPLIDA'")
                .AppendLine(" WHERE idPromesaDePago = " & idPromesaDePago)
                .AppendLine(" AND Cuenta = " & cuenta.ToString)
                .AppendLine(" AND IdTipoImpuesto = " & IdTipoImpuesto.ToString)
                .AppendLine(" AND IdMunicipio = " & IdMunicipio.ToString)

            End With

            Execute(sqlCmd.ToString)

            ' This statement is passed to Sincroniza_I under the name PromesasDePagos, not under
            ' the Acuerdos table it updates.
            Sincroniza_I(sqlCmd.ToString, "PromesasDePagos")

        End If
    End Sub

#End Region

#Region "Method Delete"

    'delete
    Public Sub AcuerdosDetalles_D(ByVal idPromesaDePago As Int64, _
                                          ByVal cuenta As Int64, _
                                          ByVal IdTipoImpuesto As Int32, _
                                          ByVal IdMunicipio As Int32)

        ' Deletes every installment row of the plan in one statement. The header row in Acuerdos
        ' is left as it is.
        Dim sqlCmd As New StringBuilder("")

        With sqlCmd
            .AppendLine("DELETE FROM AcuerdosDetalle ")
            .AppendLine(" WHERE idPromesaDePago = " & idPromesaDePago.ToString)
            .AppendLine(" AND Cuenta = " & cuenta.ToString)
            .AppendLine(" AND IdTipoImpuesto = " & IdTipoImpuesto.ToString)
            .AppendLine(" AND IdMunicipio = " & IdMunicipio.ToString)

        End With

        Execute(sqlCmd.ToString)

        Sincroniza_I(sqlCmd.ToString, "AcuerdosDetalle")

    End Sub

#End Region


#Region "Method Selects"

    ''' <summary>
    ''' Clears the builder and writes the shared column list with no WHERE or ORDER BY, so callers
    ''' append their own clauses. The list does not include NumeroAcuerdoExterno.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT ")
            .AppendLine("    idPromesaDePago")
            .AppendLine("    ,Cuenta")
            .AppendLine("    ,IdTipoImpuesto")
            .AppendLine("    ,IdMunicipio")
            .AppendLine("   ,Periodo")
            .AppendLine("   ,Importe")
            .AppendLine("   ,NumeroCuota")
            .AppendLine("   ,FechaCuota")
            .AppendLine("   ,FechaPago")
            .AppendLine("   ,IdUsuario")
            .AppendLine("   ,IdAlerta")
            .AppendLine("  FROM AcuerdosDetalle")
        End With
    End Sub

    Public Function AcuerdosDetalles_GA() As System.Data.DataTable

        Dim sqlCmd As New StringBuilder("")
        SelectTexto(sqlCmd)
        With sqlCmd
            ' fechaCreacion is not in the selected list, which SQL Server accepts on a
            ' non-DISTINCT query as long as the column exists on AcuerdosDetalle.
            .AppendLine(" ORDER BY fechaCreacion DESC")
        End With

        Dim dt As System.Data.DataTable = GetDataTable(sqlCmd.ToString)
        ' The table is named so callers that look it up by name find AcuerdosDetalle.
        dt.TableName = "AcuerdosDetalle"

        Return dt
    End Function

    ''' <summary>
    ''' Returns all installment rows of one plan in full key order, filtered but not sorted.
    ''' </summary>
    Public Function AcuerdosDetalles_G1(ByVal IdPromesaDePago As Int64, _
                                          ByVal cuenta As Int64, _
                                          ByVal IdTipoImpuesto As Int32, _
                                          ByVal IdMunicipio As Int32) As System.Data.DataTable

        Dim sqlCmd As New StringBuilder("")

        SelectTexto(sqlCmd)

        With sqlCmd
            .AppendLine(" WHERE idPromesaDePago  = " & IdPromesaDePago.ToString)
            .AppendFormat(" AND Cuenta = {0} AND IdTipoImpuesto = {1} AND IdMunicipio = {2} ", cuenta, IdTipoImpuesto, IdMunicipio)
        End With

        Return GetDataTable(sqlCmd.ToString)
    End Function

    Public Function Buscar(ByVal columna As String, ByVal valor As String) As System.Data.DataTable

        Dim sqlCmd As New StringBuilder("")
        SelectTexto(sqlCmd)

        With sqlCmd
            ' Does a contains-match on any column. Percent signs and underscores inside valor
            ' still act as LIKE wildcards, because EscaparTexto only handles quotes.
            .AppendLine(" WHERE " & NombreColumna(columna) & " LIKE '%" & EscaparTexto(valor) & "%'")
        End With

        Return GetDataTable(sqlCmd.ToString)
    End Function

    ''' <summary>
    ''' Builds the form yyyyMMdd HH:mm:ss, which SQL Server reads the same way regardless of its
    ''' language or DATEFORMAT settings.
    ''' </summary>
    Public Function getSQLFecha(ByVal fecha As Date, ByVal traerHoraReal As Boolean) As String
        Dim stbValores As New System.Text.StringBuilder("")
        With stbValores
            ' Each part is zero-padded, so month 3 and day 5 become 0305 after the four-digit
            ' year.
            .Append(fecha.Year.ToString("0000"))
            .Append(fecha.Month.ToString("00"))
            .Append(fecha.Day.ToString("00"))

            ' Hour is 0 to 23, so this is 24-hour time. With False, the time is forced to
            ' midnight.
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

        Return stbValores.ToString
    End Function

#End Region


    ''' <summary>
    ''' Returns each distinct due date that still has an unpaid row, earliest first. GROUP BY merges
    ''' rows that share a date.
    ''' </summary>
    Public Function GetFechaCuotasPendientes(ByVal idPromesaDePago As Int64, _
                                          ByVal cuenta As Int64, _
                                          ByVal IdTipoImpuesto As Int32, _
                                          ByVal IdMunicipio As Int32) As DataTable

        Dim sqlCmd = New System.Text.StringBuilder("")

        With sqlCmd
            .AppendLine("SELECT FechaCuota FROM AcuerdosDetalle")
            .AppendLine(" WHERE IdPromesaDePago = " & idPromesaDePago.ToString)
            .AppendLine(" AND Cuenta = " & cuenta.ToString)
            .AppendLine(" AND IdTipoImpuesto = " & IdTipoImpuesto.ToString)
            .AppendLine(" AND IdMunicipio = " & IdMunicipio.ToString)
            .AppendLine("   AND FechaPago IS NULL")
            ' GROUP BY on the single selected column acts like DISTINCT here.
            .AppendLine(" GROUP BY FechaCuota ")
            .AppendLine(" ORDER BY FechaCuota ")
        End With

        Return GetDataTable(sqlCmd.ToString)

    End Function

    ''' <summary>
    ''' Returns the unpaid rows of one installment number in an active plan. SELECT * over the join
    ''' returns the columns of both tables, so key columns appear twice.
    ''' </summary>
    Public Function GetCuotasPendientes(ByVal idPromesaDePago As Int64, _
                                          ByVal cuenta As Int64, _
                                          ByVal IdTipoImpuesto As Int32, _
                                          ByVal IdMunicipio As Int32, _
                                          ByVal NumeroCuota As Int32) As DataTable

        Dim sqlCmd = New System.Text.StringBuilder("")

        With sqlCmd
            .AppendLine("SELECT * FROM AcuerdosDetalle AD")
            .AppendLine("INNER JOIN Acuerdos A ON A.IdMunicipio = AD.IdMunicipio ")
            .AppendLine(" AND A.IdtipoImpuesto = AD.IdtipoImpuesto ")
            .AppendLine(" AND A.Cuenta = AD.Cuenta")
            .AppendLine(" AND A.IdPromesaDePago = AD.IdPromesaDePago")
            .AppendLine(" WHERE AD.IdPromesaDePago = " & idPromesaDePago.ToString)
            .AppendLine(" AND AD.Cuenta = " & cuenta.ToString)
            .AppendLine(" AND AD.IdTipoImpuesto = " & IdTipoImpuesto.ToString)
            .AppendLine(" AND AD.IdMunicipio = " & IdMunicipio.ToString)
            .AppendLine(" AND AD.NumeroCuota = " & NumeroCuota.ToString)
            .AppendLine(" AND AD.FechaPago IS NULL")
            ' Estado is unqualified, so SQL Server can resolve it only if it exists in just one of
            ' the joined tables.
            .AppendLine(" AND Estado = 'ACTIVA'")
            ' NumeroCuota is fixed by the filter, so the rows are in practice ordered by Periodo.
            .AppendLine(" ORDER BY AD.NumeroCuota, AD.Periodo")
        End With

        Return GetDataTable(sqlCmd.ToString)

    End Function

    ''' <summary>
    ''' Lists the installment numbers of a plan, paid or not, in no guaranteed order.
    ''' </summary>
    Public Function GetCuotas(ByVal idPromesaDePago As Int64, _
                                          ByVal cuenta As Int64, _
                                          ByVal IdTipoImpuesto As Int32, _
                                          ByVal IdMunicipio As Int32) As DataTable

        Dim sqlCmd = New System.Text.StringBuilder("")

        With sqlCmd
            .AppendLine("SELECT DISTINCT NumeroCuota FROM AcuerdosDetalle")
            .AppendLine(" WHERE IdPromesaDePago = " & idPromesaDePago.ToString)
            .AppendLine(" AND Cuenta = " & cuenta.ToString)
            .AppendLine(" AND IdTipoImpuesto = " & IdTipoImpuesto.ToString)
            .AppendLine(" AND IdMunicipio = " & IdMunicipio.ToString)
        End With

        Return GetDataTable(sqlCmd.ToString)

    End Function


    ''' <summary>
    ''' Builds the export list of installments under active headers for one tax type and
    ''' municipality. Date range, holder name and account filters are optional.
    ''' </summary>
    Public Function GetAcuerdosExportacion(ByVal FechaDesde As Date, _
          ByVal FechaHasta As Date,
          ByVal IdTipoImpuesto As Integer,
          ByVal IdMunicipio As Integer,
          ByVal Cuenta As Int64,
          ByVal Titular As String
          ) As DataTable
        Dim stbValores As New System.Text.StringBuilder("")
        ' Holds alternating parameter names and values for ConsultarConParametros. Only the holder
        ' name goes in as a parameter, while the numbers are written straight into the text.
        Dim pares As New List(Of Object)
        With stbValores
            .AppendLine("SELECT A.FechaCreacion, *  FROM AcuerdosDetalle AD ")
            .AppendLine(" INNER JOIN Acuerdos A ON A.Cuenta = AD.Cuenta ")
            .AppendLine(" AND A.IdtipoImpuesto = AD.IdtipoImpuesto ")
            .AppendLine(" AND A.IdMunicipio = AD.IdMunicipio ")
            .AppendLine("  AND A.IdPromesaDePago = AD.IdPromesaDePago")
            .AppendLine(" WHERE Estado = 'ACTIVA'")
            'Fechas ****************************
            If FechaDesde.Year > 1 Then
                ' FechaDesde.Year greater than 1 means the date was set, and FechaHasta is only
                ' applied in that case. Style 120 cut to 11 characters gives the date plus a
                ' space, and SQL Server ignores trailing spaces when it compares, so both end days
                ' are included.
                .AppendLine(vbTab & " AND CONVERT(varchar(11), A.FechaCreacion, 120) >= '" + FechaDesde.ToString("yyyy-MM-dd") + "'")
                .AppendLine(vbTab & " AND CONVERT(varchar(11), A.FechaCreacion, 120) <= '" + FechaHasta.ToString("yyyy-MM-dd") + "'")
            End If
            '***** Fechas ***********************
            .AppendFormat("  AND AD.IdTipoImpuesto = {0}", IdTipoImpuesto)
            ' Tax type and municipality are always filtered, so the export never spans several of
            ' either.
            .AppendFormat("  AND AD.IdMunicipio = {0}", IdMunicipio)
            ' An empty or Nothing name adds no filter. Otherwise only accounts whose Cuentas name
            ' contains the text are kept.
            If Not String.IsNullOrEmpty(Titular) Then
                .Append("  AND EXISTS (SELECT 1 FROM Cuentas C WHERE C.Cuenta = AD.Cuenta AND C.IdTipoImpuesto = AD.IdTipoImpuesto AND C.IdMunicipio = AD.IdMunicipio AND C.Nombre LIKE @Titular)")
                pares.AddRange({"@Titular", "%" & Titular & "%"})
            End If
            'Numero de cuenta **********
            If Cuenta <> 0 Then
                ' An account of 0 means no account filter. The fragment begins with spaces,
                ' because AppendFormat adds no line break.
                .AppendFormat("  AND AD.Cuenta = {0}", Cuenta)
            End If
            '**************************
            .AppendLine(" ORDER BY AD.Cuenta, AD.IdtipoImpuesto, AD.IdMunicipio, AD.Periodo")
        End With

        ' The SQL text, the data access object from the base class and the flattened name and
        ' value pairs are passed to ConsultarConParametros.
        Return Brivitia.SqlServer.ConsultarConParametros(_da, stbValores.ToString, pares.ToArray())

    End Function


End Class

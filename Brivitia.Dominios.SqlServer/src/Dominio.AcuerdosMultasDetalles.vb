Imports System.Text
Imports Brivitia.Datos

''' <summary>
''' Builds SQL text for rows of AcuerdosMultasDetalle, which are keyed by idPromesaDePago together
''' with IdMulta, and runs it through the inherited Execute and GetDataTable. Each write method also
''' passes the exact same SQL text to Sincroniza_I, along with a table name.
''' </summary>
Public Class AcuerdosMultasDetalles
    Inherits Brivitia.Dominios.SqlServer.Comunes

#Region "Constructor"

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

#End Region

#Region "Metodos sin Transacciones"

    ''' <summary>
    ''' Inserts one detail row as a literal INSERT. Periodo and idUsuario have single quotes
    ''' doubled. IdAlerta is always written as NULL. Column order in the VALUES list must match the
    ''' column list above, because values are placed by position.
    ''' </summary>
    Public Sub AcuerdosMultasDetalles_I(ByVal idPromesaDePago As Long, ByVal IdMulta As Integer, ByVal Periodo As String, ByVal Importe As Decimal, ByVal NroDeCuota As Int16, ByVal FechaVencimiento As Date, ByVal FechaPagoCuota As Date, ByVal idUsuario As String, ByVal NumeroAcuerdoExterno As Integer)

        Dim stb As New StringBuilder("")

        With stb
            .Length = 0
            .AppendLine("INSERT INTO AcuerdosMultasDetalle ")
            .AppendLine("   (")
            .AppendLine("    idPromesaDePago")
            .AppendLine("   ,IdMulta")
            .AppendLine("   ,Periodo")
            .AppendLine("   ,Importe")
            .AppendLine("   ,NumeroCuota")
            .AppendLine("   ,FechaCuota")
            .AppendLine("   ,FechaPago")
            .AppendLine("   ,IdUsuario")
            .AppendLine("   ,IdAlerta")
            .AppendLine("   ,NumeroAcuerdoExterno")
            .AppendLine(" ) VALUES (")
            ' The value fragments are added without line breaks. Each one begins with spaces or a
            ' comma, so together they still form a valid VALUES list.
            .AppendFormat("    {0}  ", idPromesaDePago.ToString())
            .AppendFormat("   ,{0}", IdMulta.ToString())
            .AppendFormat("   ,'{0}'", Replace(Periodo, "'", "''"))
            ' Invariant culture always gives a point as the decimal separator, whatever the thread
            ' culture is. For example, 1234.5 is written as 1234.5, not as 1234,5, which SQL would
            ' read as two values.
            .AppendFormat("   ,{0}", Importe.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendFormat("   ,{0}", NroDeCuota)
            ' getSQLFecha produces the unseparated form yyyyMMdd HH:mm:ss. SQL Server reads that
            ' form the same way under any language or dateformat setting.
            .AppendFormat("   ,'{0}'", getSQLFecha(FechaVencimiento, True))
            ' A Date compared to Nothing tests for the default value, midnight of year 1. That
            ' value stands for "not paid" and is stored as NULL rather than as a date.
            If FechaPagoCuota = Nothing Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", ObtenerFecha(FechaPagoCuota, True))
            End If

            .AppendFormat("   ,'{0}'", Replace(idUsuario.ToString(), "'", "''"))
            ' AppendLine puts a line break before NumeroAcuerdoExterno. This only changes the
            ' layout of the text, not its meaning.
            .AppendLine(" ,null")
            .AppendFormat("   ,{0}", NumeroAcuerdoExterno)
            .AppendFormat(")")
        End With

        ' The statement runs first, and the same text is then handed to Sincroniza_I under the
        ' name AcuerdosDetalle.
        Me.Execute(stb.ToString)
        Me.Sincroniza_I(stb.ToString, "AcuerdosDetalle")
    End Sub


    'Actualiza la fecha de pago de la cuota cuando se manda a imputar con pago.

    Public Function AcuerdosMultasDetalles_U(ByVal IdPromesaDePago As Integer, ByVal IdMulta As Integer, ByVal Periodo As String, ByVal fechaPagoCuota As Date) As Integer

        ' Sets FechaPago on the rows for the given agreement, multa and period, but only while the
        ' parent AcuerdosMultas row is ACTIVA. The WHERE clause tests P columns, so the LEFT JOIN
        ' acts like an inner join. The return value is not a row count. It comes from
        ' getIdPromesaDePagoPorCuota: the largest active agreement id that has this period, or -1.
        Dim stb As New StringBuilder("")

        Dim idPago As Integer

        With stb
            .Length = 0
            .AppendLine(" UPDATE D")
            .AppendLine(" SET")
            ' AppendFormat adds no line break here. The next fragment starts with a space, so FROM
            ' stays separated from the date.
            .AppendFormat("   FechaPago = '{0}'", getSQLFecha(fechaPagoCuota, True))
            .AppendLine(" FROM AcuerdosMultasDetalle D")

            .AppendLine("LEFT JOIN AcuerdosMultas P ON")
            .AppendLine("  P.idPromesaDePago = D.idPromesaDePago")
            .AppendLine(" AND P.IdMulta = D.IdMulta")

            .AppendFormat(" WHERE P.IdPromesaDePago = {0} AND P.IdMulta = {1} AND D.Periodo = '{2}' AND P.Estado = 'ACTIVA'", IdPromesaDePago, IdMulta, Replace(Periodo, "'", "''"))
        End With

        Me.Execute(stb.ToString)
        Me.Sincroniza_I(stb.ToString, "AcuerdosMultasDetalle")

        Return getIdPromesaDePagoPorCuota(IdMulta, Periodo)
    End Function

    ''' <summary>
    ''' Returns MAX(idPromesaDePago) over the detail rows of active agreements for this multa and
    ''' period. For example, if active agreements 5 and 9 both have the period, the result is 9. An
    ''' aggregate with no GROUP BY always returns exactly one row, so Rows(0) exists even when
    ''' nothing matches.
    ''' </summary>
    Public Function getIdPromesaDePagoPorCuota(ByVal IdMulta As Integer, ByVal periodo As String) As Integer
        Dim stb As New StringBuilder("")

        With stb
            .Length = 0

            .AppendLine(" SELECT Max(D.idPromesaDePago) as id ")
            .AppendLine(" FROM AcuerdosMultasDetalle D ")

            .AppendLine(" LEFT JOIN AcuerdosMultas P ON ")
            .AppendLine("  P.idPromesaDePago = D.idPromesaDePago ")

            .AppendLine(" AND P.IdMulta = D.IdMulta")

            .AppendFormat(" WHERE  P.IdMulta = {0} AND D.Periodo = '{1}' AND P.Estado = 'ACTIVA'", IdMulta, Replace(periodo, "'", "''"))

        End With

        Dim d As DataTable = Me.GetDataTable(stb.ToString)

        ' When nothing matches, MAX is NULL. DBNull.ToString gives an empty string, which selects
        ' the -1 result.
        If Not String.IsNullOrEmpty(d.Rows(0)("id").ToString) Then

            Return Integer.Parse(d.Rows(0)("id").ToString)

        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Same MAX lookup as getIdPromesaDePagoPorCuota, but across every period of the multa. It
    ''' returns a Long, or -1 when there is no active agreement.
    ''' </summary>
    Public Function getIdPromesaDePagoPorDato(ByVal IdMulta As Integer) As Long
        Dim stb As New StringBuilder("")

        With stb
            .Length = 0

            .AppendLine(" SELECT Max(D.idPromesaDePago) as id ")
            .AppendLine(" FROM AcuerdosMultasDetalle D ")

            .AppendLine(" LEFT JOIN AcuerdosMultas P ON ")
            .AppendLine("  P.idPromesaDePago = D.idPromesaDePago ")

            .AppendLine(" AND P.IdMulta = D.IdMulta")

            .AppendFormat(" WHERE P.IdMulta = {0} AND P.Estado = 'ACTIVA'", IdMulta)

        End With

        Dim d As DataTable = Me.GetDataTable(stb.ToString)

        If Not String.IsNullOrEmpty(d.Rows(0)("id").ToString) Then

            Return Long.Parse(d.Rows(0)("id").ToString)

        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' COUNT skips NULLs, so the CASE counts only rows whose FechaPago is NULL. For example, with 3
    ''' rows of which 1 is paid, the result is 2. With no matching rows at all, the result is 0.
    ''' </summary>
    Public Function cantidadCuotasPendientes(ByVal idPromesaDePago As Long, ByVal IdMulta As Integer) As Integer
        Dim stb As New StringBuilder("")

        With stb
            .Length = 0

            .AppendLine(" SELECT Count(case when D.FechaPago is null then 1 else NULL end) as Pendientes")
            .AppendLine(" FROM AcuerdosMultasDetalle D")
            ' This fragment has no line break. The AND clause that follows starts with a space.
            .AppendFormat("  WHERE(D.IdPromesaDePago = {0})", idPromesaDePago)
            .AppendLine(" AND IdMulta = " + IdMulta.ToString())
        End With

        Dim dt As DataTable = Me.GetDataTable(stb.ToString)

        Return Integer.Parse(dt.Rows(0)("Pendientes").ToString)
    End Function

    ''' <summary>
    ''' Finds the active agreement for the period, then counts its unpaid rows. The result is -1
    ''' when no agreement is found, 0 when every row is paid, and otherwise the number of open rows.
    ''' </summary>
    Public Function cantidadCuotasPendientesPorCuota(ByVal IdMulta As Integer, ByVal periodo As String) As Integer
        Dim idPromesaDePago As Long = getIdPromesaDePagoPorCuota(IdMulta, periodo)

        ' Any id that is not positive, including the -1 sentinel, is treated as no agreement.
        If idPromesaDePago > 0 Then
            Return cantidadCuotasPendientes(idPromesaDePago, IdMulta)
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Same as cantidadCuotasPendientesPorCuota, but the agreement is looked up by multa alone,
    ''' ignoring the period.
    ''' </summary>
    Public Function cantidadCuotasPendientesPorDato(ByVal IdMulta As Integer) As Integer
        Dim idPromesaDePago As Long = getIdPromesaDePagoPorDato(IdMulta)

        If idPromesaDePago > 0 Then
            Return cantidadCuotasPendientes(idPromesaDePago, IdMulta)
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Marks the agreement CUMPLIDA when its pending count is 0. That count is also 0 when the
    ''' agreement has no detail rows at all, so such an agreement is marked as well.
    ''' </summary>
    Public Sub ControlarCumplida(ByVal idPromesaDePago As Long, ByVal IdMulta As Integer)

        If cantidadCuotasPendientes(idPromesaDePago, IdMulta) = 0 Then

            Dim stb As New StringBuilder("")

            With stb
                .Length = 0
                .AppendLine("UPDATE AcuerdosMultas ")
                .AppendLine("   SET ")
                .AppendLine("   estado = 'CUMPLIDA'")
                .AppendLine(" WHERE idPromesaDePago = " & idPromesaDePago)
                .AppendLine(" AND IdMulta = " + IdMulta.ToString())
            End With

            Me.Execute(stb.ToString)
            ' Synchronised under the name PromesasDePagos, because this statement updates
            ' AcuerdosMultas and not the detail table.
            Me.Sincroniza_I(stb.ToString, "PromesasDePagos")

        End If

    End Sub

    ''' <summary>
    ''' Deletes every detail row of the agreement and multa pair, paid or not. The statement is then
    ''' synchronised like the insert.
    ''' </summary>
    Public Sub AcuerdosDetalles_D(ByVal idPromesaDePago As Long, ByVal IdMulta As Integer)

        Dim stb As New StringBuilder("")

        With stb
            .AppendLine("DELETE FROM AcuerdosMultasDetalle ")
            .AppendLine(" WHERE idPromesaDePago = " & idPromesaDePago.ToString())
            .AppendLine(" AND IdMulta = " + IdMulta.ToString())
        End With

        Me.Execute(stb.ToString)
        Me.Sincroniza_I(stb.ToString, "AcuerdosDetalle")
    End Sub

#End Region

#Region "Consultas"

    ''' <summary>
    ''' Clears the builder and then writes the shared SELECT list. Callers must call it first and
    ''' append their WHERE or ORDER BY text afterwards, because it wipes anything already in the
    ''' builder.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)
        With stb
            .Length = 0
            .AppendLine("SELECT ")
            .AppendLine("    idPromesaDePago")
            .AppendLine("    ,IdMulta")
            .AppendLine("   ,Periodo")
            .AppendLine("   ,Importe")
            .AppendLine("   ,NumeroCuota")
            .AppendLine("   ,FechaCuota")
            .AppendLine("   ,FechaPago")
            .AppendLine("   ,IdUsuario")
            .AppendLine("   ,IdAlerta")
            .AppendLine("  FROM AcuerdosMultasDetalle")

        End With
    End Sub

    ''' <summary>
    ''' Returns every row, newest first. SQL Server allows ordering by fechaCreacion even though
    ''' that column is not in the select list. The table is named so callers can find it by name.
    ''' </summary>
    Public Function AcuerdosMultasDetalles_GA() As DataTable

        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" ORDER BY fechaCreacion DESC")
        End With
        Dim d As DataTable = Me.GetDataTable(stb.ToString)
        d.TableName = "AcuerdosMultasDetalle"

        Return d

    End Function

    Public Function AcuerdosMultasDetalles_G1(ByVal IdPromesaDePago As Long, ByVal IdMulta As Integer) As DataTable
        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE idPromesaDePago  = " + IdPromesaDePago.ToString())
            .AppendFormat(" AND IdMulta = {0} ", IdMulta)
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Substring search: the column name goes through NombreColumnaSQL, and the value has its
    ''' quotes doubled and is wrapped in %. A % or _ inside valor still acts as a LIKE wildcard.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable
        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendLine(" WHERE " & NombreColumnaSQL(columna) & " LIKE '%" & Replace(valor, "'", "''") & "%'")
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Turns a column name into one bracketed identifier. The name is trimmed, one enclosing pair
    ''' of brackets is removed and its ]] unescaped, then every ] is escaped and the name is
    ''' bracketed again. For example, Periodo becomes [Periodo], and [Per]]x] becomes [Per]]x].
    ''' Nothing or blank input becomes [].
    ''' </summary>
    Private Shared Function NombreColumnaSQL(ByVal columna As String) As String
        Dim nombre As String = If(columna, String.Empty).Trim()
        ' The length test keeps a single [ from being stripped. The StartsWith and EndsWith checks
        ' both hold for that one character.
        If nombre.StartsWith("[") AndAlso nombre.EndsWith("]") AndAlso nombre.Length >= 2 Then
            nombre = nombre.Substring(1, nombre.Length - 2).Replace("]]", "]")
        End If
        Return "[" & nombre.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Formats with fixed-width zero padding: a 4-digit year, then 2-digit month and day, then the
    ''' time. For example, 9:05:03 becomes " 09:05:03". When traerHoraReal is False, the time is
    ''' always 00:00:00.
    ''' </summary>
    Public Function getSQLFecha(ByVal fecha As Date, ByVal traerHoraReal As Boolean) As String
        Dim stb As New StringBuilder("")
        With stb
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

        Return stb.ToString
    End Function


    '-------------------FECHAS DE CUOTAS A IMPUTAR -----------------------------

    Public Function GetFechaCuotasPendientes(ByVal idPromesaDePago As Long, ByVal IdMulta As Integer) As DataTable

        ' GROUP BY gives one row per distinct due date among the unpaid rows, in ascending order.
        Dim stb As New StringBuilder("")

        With stb
            .AppendLine("SELECT FechaCuota FROM AcuerdosMultasDetalle")
            .AppendLine(" WHERE IdPromesaDePago = " + idPromesaDePago.ToString)
            .AppendLine(" AND IdMulta = " + IdMulta.ToString())
            .AppendLine("   AND FechaPago IS NULL")
            .AppendLine(" GROUP BY FechaCuota ")
            .AppendLine(" ORDER BY FechaCuota ")
        End With

        Return Me.GetDataTable(stb.ToString)

    End Function
    ''' <summary>
    ''' A NumeroCuota of 0 means all instalment numbers. Only unpaid rows are returned.
    ''' </summary>
    Public Function GetCuotasPendientes(ByVal idPromesaDePago As Long, ByVal IdMulta As Integer, ByVal NumeroCuota As Integer) As DataTable
        Dim stb As New StringBuilder("")

        With stb
            .AppendLine("SELECT * FROM AcuerdosMultasDetalle")
            .AppendLine(" WHERE IdPromesaDePago = " + idPromesaDePago.ToString)
            .AppendLine(" AND IdMulta = " + IdMulta.ToString())

            If NumeroCuota <> 0 Then
                .AppendLine(" AND NumeroCuota = " + NumeroCuota.ToString)
            End If

            .AppendLine(" AND FechaPago IS NULL")
            .AppendLine(" ORDER BY NumeroCuota, Periodo")
        End With

        Return Me.GetDataTable(stb.ToString)

    End Function

    Public Function GetCuotas(ByVal idPromesaDePago As Long, ByVal IdMulta As Integer) As DataTable
        Dim stb As New StringBuilder("")

        With stb
            .AppendLine("SELECT DISTINCT NumeroCuota FROM AcuerdosMultasDetalle")
            .AppendLine(" WHERE IdPromesaDePago = " + idPromesaDePago.ToString)
            .AppendLine(" AND IdMulta = " + IdMulta.ToString())
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function


    '--------------------------------PARA EXPORTAR ACUERDOS-----

    Public Function GetAcuerdosExportacion(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal IdMulta As Integer, ByVal Titular As String) As DataTable
        ' Active agreements with their Multas data. Rows with NumeroCuota 0 are left out. The date
        ' range applies only when FechaDesde is not the default Date, and then both bounds are
        ' added.
        Dim stb As New StringBuilder("")
        Dim pares As New List(Of Object)

        With stb
            .AppendLine("SELECT A.FechaCreacion, * , M.Rebeldia FROM AcuerdosMultasDetalle AD ")
            .AppendLine(" INNER JOIN AcuerdosMultas A ON  A.IdMulta = AD.IdMulta ")
            .AppendLine("  AND A.IdPromesaDePago = AD.IdPromesaDePago")
            .AppendLine(" INNER JOIN Multas M ON M.IdMulta = A.IdMulta")
            .AppendLine(" WHERE Estado = 'ACTIVA'")
            .AppendLine("  AND AD.NumeroCuota <> 0 ")

            If FechaDesde.Year > 1 Then
                ' CONVERT style 120 cut to varchar(11) keeps the date part plus a trailing space.
                ' SQL Server ignores trailing spaces when comparing, so both bounds include whole
                ' days.
                .AppendLine(vbTab & " AND CONVERT(varchar(11), A.FechaCreacion, 120) >= '" & FechaDesde.ToString("yyyy-MM-dd") & "'")
                .AppendLine(vbTab & " AND CONVERT(varchar(11), A.FechaCreacion, 120) <= '" & FechaHasta.ToString("yyyy-MM-dd") & "'")
            End If

            If IdMulta <> 0 Then
                .AppendFormat("  AND AD.IdMulta = {0}", IdMulta)
            End If

            If Not String.IsNullOrEmpty(Titular) Then
                ' Titular is sent as a parameter rather than inlined. The pares list holds the
                ' name followed by the %-wrapped value, and that list goes to
                ' ConsultarConParametros with _da.
                .Append("  AND  M.Infractor  LIKE @Titular")
                pares.AddRange({"@Titular", "%" & Titular & "%"})
            End If

            .AppendLine(" ORDER BY AD.IdMulta, AD.Periodo")

        End With

        Return Brivitia.SqlServer.ConsultarConParametros(_da, stb.ToString, pares.ToArray())
    End Function

#End Region

End Class

' Reads, creates, copies and deletes court bookings in the turnoCancha table, building each SQL
' statement as text and running it through the inherited GetDataTable and Execute. Text values
' pass through Texto and numeric ones through Numero before being spliced in. GrabarTurno writes
' one booking and, when it is fixed, 52 weekly repeats; QuitarTruno removes one date or the rest
' of such a weekly series; duplicarSemana copies a date range one week ahead. The two Recuperar
' functions return bookings joined with client and visitor contact data.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.Datos
Imports System.Text

Public Class Turnos
    Inherits Brivitia.SqlServer.Comunes


    ''' <summary>
    ''' The base class keeps the DataAccess; QuitarTruno hands it on as _da.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil. Nothing gives an empty string, so a DBNull read with ToString is written as
    ''' '' rather than NULL.
    ''' </summary>
    Private Shared Function Texto(ByVal valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns bare digits or the word NULL, so callers splice the result without quotes.
    ''' Long.TryParse accepts a sign and surrounding spaces, so " 42 " gives 42, while "", "4.5" or
    ''' "12a" give NULL; DBNull.ToString is empty and also gives NULL.
    ''' </summary>
    Private Shared Function Numero(ByVal valor As String) As String
        Dim resultado As Long
        If Long.TryParse(valor, resultado) Then
            Return resultado.ToString
        End If
        Return "NULL"
    End Function

    ''' <summary>
    ''' Copies every booking of each day from fDesde to fhasta inclusive to the date seven days
    ''' later, one INSERT per row: fDesde on the 1st and fhasta on the 7th copy days 1 to 7 onto
    ''' days 8 to 14. With a range longer than seven days, a later day may already hold rows this
    ''' call inserted, and those are copied a further week on.
    ''' </summary>
    Public Sub duplicarSemana(ByVal fDesde As DateTime, ByVal fhasta As DateTime, ByVal idcancha As Integer)

        Dim SqlStr As New StringBuilder("")

        Dim dt As New DataTable

        Dim FechaGrabar As DateTime = fDesde
        Dim fechaCopiar As DateTime = fDesde.AddDays(7)

        Do While FechaGrabar <= fhasta

            ' The builder is reused for every statement, so it is emptied before each one.
            SqlStr.Length = 0
            With SqlStr
                .AppendLine(" select * from turnoCancha where ")
                .AppendLine(" idCancha=" & idcancha.ToString)
                .AppendLine(" and fechaturno = '" & ObtenerFecha(FechaGrabar, False, False) & "'")
            End With

            dt = GetDataTable(SqlStr.ToString)

            For Each dr As DataRow In dt.Rows

                SqlStr.Length = 0
                With SqlStr
                    .AppendLine(" Insert into turnocancha ")
                    ' Only these nine columns are carried over. Any other column of the new row
                    ' takes the table default.
                    .AppendLine(" (idCancha, fechaturno, horario, TipoDocSocio, NroDocSocio, TipoDocVisitante, NroDocVisitante, idCliente, TurnoFijo) ")
                    .AppendLine(" VALUES (")
                    .AppendLine("   " & Numero(dr("idCancha").ToString))
                    .AppendLine("   ,'" & ObtenerFecha(fechaCopiar, False, False) & "'")
                    .AppendLine("   ,'" & Texto(dr("horario").ToString) & "'")
                    .AppendLine("   ,'" & Texto(dr("TipoDocSocio").ToString) & "'")
                    .AppendLine("   ," & Numero(dr("NroDocSocio").ToString))
                    .AppendLine("   ,'" & Texto(dr("TipoDocVisitante").ToString) & "'")
                    .AppendLine("   ," & Numero(dr("NroDocVisitante").ToString))
                    .AppendLine("   ," & Numero(dr("idCliente").ToString))
                    ' A null TurnoFijo stays NULL; otherwise its text, such as True or False from
                    ' a bit column, is quoted, which SQL Server converts back to a bit.
                    .AppendLine("   ," & If(dr.IsNull("TurnoFijo"), "NULL", "'" & dr("TurnoFijo").ToString & "'"))
                    .AppendLine(")")
                End With

                Execute(SqlStr.ToString)
            Next

            ' Both dates advance together, keeping the target exactly seven days after the source.
            fechaCopiar = fechaCopiar.AddDays(1)
            FechaGrabar = FechaGrabar.AddDays(1)
        Loop
    End Sub

    ''' <summary>
    ''' turnofijo chooses the delete and is also matched against the stored TurnoFijo, so the
    ''' single-date delete leaves a fixed booking on that date untouched.
    ''' </summary>
    Public Sub QuitarTruno(ByVal idCancha As Integer, ByVal fecha As DateTime, ByVal horario As String, ByVal turnofijo As Boolean)

        Dim SqlStr As New StringBuilder("")

        ' A fixed booking is cut from this date onward on this date's weekday, as the weekly series
        ' was made, keeping earlier weeks. A single booking removes only this date.
        If turnofijo = True Then 'Lo que se corta, es la cadena de turnos fijos de aqui para adelante
            With SqlStr
                .AppendLine(" delete ")
                .AppendLine(" from turnoCancha where ")
                .AppendLine(" idCancha=" & idCancha.ToString)
                .AppendLine(" and fechaturno >= '" & ObtenerFecha(fecha, False, False) & "'")
                ' Both sides use DATEPART under the same DATEFIRST setting, so the same weekday is
                ' matched whatever that setting is; @fecha is bound at the execute call below.
                .AppendLine(" and DATEPART(weekday, fechaturno) = DATEPART(weekday, @fecha)")
                .AppendLine(" and horario = '" & Texto(horario) & "'")
                .AppendLine(" and turnoFijo='" & turnofijo & "'")
            End With
        Else
            With SqlStr
                .AppendLine(" Delete from turnoCancha where ")
                .AppendLine(" idCancha=" & idCancha.ToString)
                .AppendLine(" and fechaturno = '" & ObtenerFecha(fecha, False, False) & "'")
                .AppendLine(" and horario = '" & Texto(horario) & "'")
                .AppendLine(" and turnoFijo='" & turnofijo & "'")
            End With
        End If

        ' Binds fecha to @fecha for the weekday test of the fixed branch.
        Brivitia.SqlServer.SqlParametrizado.EjecutarConParametros(_da, SqlStr.ToString, "@fecha", fecha)

    End Sub

    Public Sub GrabarTurno(ByVal idCancha As Integer, ByVal fecha As DateTime, ByVal horario As String, ByVal turnofijo As Boolean, ByVal idCliente As Int64, ByVal tipodocVisitante As String, ByVal nrodocVisitante As String)

        Dim SqlStr As New StringBuilder("")

        SqlStr.Length = 0
        With SqlStr
            .AppendLine(" Insert into turnocancha ")
            .AppendLine(" (idCancha,fechaturno,horario,idCliente,tipodocVisitante,nrodocVisitante,TurnoFijo) ")
            .AppendLine(" VALUES (")
            .AppendLine("   " & idCancha.ToString)
            .AppendLine("   ,'" & ObtenerFecha(fecha, False, False) & "'")
            .AppendLine("   ,'" & Texto(horario) & "'")
            ' Client and visitor columns exclude each other: a positive idCliente leaves both
            ' visitor columns NULL; zero or negative stores NULL as idCliente, and a non-numeric
            ' nrodocVisitante also becomes NULL.
            If idCliente > 0 Then
                .AppendLine("   ," & idCliente.ToString)
                .AppendLine("   ,NULL")
                .AppendLine("   ,NULL")
            Else
                .AppendLine("   ,NULL")
                .AppendLine("   ,'" & Texto(tipodocVisitante) & "'")
                .AppendLine("   ," & Numero(nrodocVisitante))
            End If
            .AppendLine("   ,'" & turnofijo.ToString & "'")
            .AppendLine(")")
        End With
        Execute(SqlStr.ToString)

        ' A fixed booking gets 52 more rows, each seven days after the previous, 53 in all; the
        ' last lands 364 days after fecha on the same weekday, the pattern QuitarTruno's weekday
        ' match cuts.
        If turnofijo = True Then 'Se propaga el turno fijo 52 semanas mas
            Dim FechaGrabar As DateTime = fecha.AddDays(7)
            For i As Integer = 1 To 52
                SqlStr.Length = 0
                With SqlStr
                    .AppendLine(" Insert into turnocancha ")
                    .AppendLine(" (idCancha,fechaturno,horario,idCliente, tipodocVisitante,nrodocVisitante,TurnoFijo) ")
                    .AppendLine(" VALUES (")
                    .AppendLine("   " & idCancha.ToString)
                    .AppendLine("   ,'" & ObtenerFecha(FechaGrabar, False, False) & "'")
                    .AppendLine("   ,'" & Texto(horario) & "'")
                    If idCliente > 0 Then
                        .AppendLine("   ," & idCliente.ToString)
                        .AppendLine("   ,NULL")
                        .AppendLine("   ,NULL")
                    Else
                        .AppendLine("   ,NULL")
                        .AppendLine("   ,'" & Texto(tipodocVisitante) & "'")
                        .AppendLine("   ," & Numero(nrodocVisitante))
                    End If
                    .AppendLine("   ,'" & turnofijo.ToString & "'")
                    .AppendLine(")")
                End With
                Execute(SqlStr.ToString)
                FechaGrabar = FechaGrabar.AddDays(7)
            Next

        End If


    End Sub

    ''' <summary>
    ''' Returns all bookings of one court on one date; the left joins keep a booking with no
    ''' matching client or visitor row, with those columns null.
    ''' </summary>
    Public Function RecuperarTurnos(ByVal fechaTurno As DateTime, ByVal idCancha As Integer) As DataTable

        Dim Sqlstr As New StringBuilder
        Dim dt As New DataTable

        With Sqlstr
            .Length = 0

            .AppendLine("SELECT tc.idCancha ")
            .AppendLine("       ,tc.fechaTurno as fecha")
            .AppendLine("       ,tc.horario as horarioGrabar")
            .AppendLine("       ,tc.idCliente")
            .AppendLine("       ,TC.TipodocVisitante")
            .AppendLine("       ,TC.NrodocVisitante")
            .AppendLine("     ,S.NombreCliente")
            .AppendLine("     ,S.Telefono as TelProp")
            .AppendLine("     ,S.Celular as CelProp")
            .AppendLine("     ,V.nombreVisitante")
            .AppendLine("     ,V.telefono as TelVis")
            .AppendLine("     ,V.celular as CelVis")
            ' horario takes the first two characters without colons and horario2 the next three
            ' without colon or quote: 09:30 gives 09 and 30, while 9:30 gives 9 and 30.
            .AppendLine("       ,replace(substring(tc.horario,1, 2),':','')  AS horario ")
            .AppendLine("       ,replace(replace('''' + substring(tc.horario,3,3),':',''),'''','')  AS horario2 ")
            .AppendLine("       ,'' AS Monto")
            .AppendLine("       ,'' AS MontoVisitante")
            .AppendLine("       ,tc.TurnoFijo")
            .AppendLine(" FROM TurnoCancha TC ")
            .AppendLine(" LEFT JOIN Clientes S ON TC.idCliente= S.idCliente")
            .AppendLine(" LEFT JOIN Visitantes V ON TC.TipoDocVisitante = V.TipoDocVisitante AND TC.NroDocVisitante = V.NroDocVisitante")
            .AppendLine(" WHERE TC.fechaturno = '" & ObtenerFecha(fechaTurno, False, False) & "'")
            .AppendLine("   AND TC.idCancha = " & idCancha)
            ' The sort is on stored text, so 10:00 precedes 9:00 when hours lack a leading zero.
            .AppendLine(" ORDER BY TC.horario ASC")
        End With

        Return Me.GetDataTable(Sqlstr.ToString)

    End Function
    ''' <summary>
    ''' Same columns as RecuperarTurnos except the client name comes from NombrePropietario, over
    ''' every date from fechaDesde to fechaHasta, both ends included by BETWEEN.
    ''' </summary>
    Public Function RecuperarTurnosSemana(ByVal fechaDesde As DateTime, ByVal fechaHasta As DateTime, ByVal idCancha As Integer) As DataTable

        Dim Sqlstr As New StringBuilder
        Dim dt As New DataTable

        With Sqlstr
            .Length = 0

            .AppendLine("SELECT tc.idCancha ")
            .AppendLine("       ,tc.fechaTurno as fecha")
            .AppendLine("       ,tc.horario as horarioGrabar")
            .AppendLine("       ,tc.idCliente")
            .AppendLine("       ,TC.TipodocVisitante")
            .AppendLine("       ,TC.NrodocVisitante")
            .AppendLine("     ,S.NombrePropietario")
            .AppendLine("     ,S.Telefono as TelProp")
            .AppendLine("     ,S.Celular as CelProp")
            .AppendLine("     ,V.nombreVisitante")
            .AppendLine("     ,V.telefono as TelVis")
            .AppendLine("     ,V.celular as CelVis")
            .AppendLine("       ,replace(substring(tc.horario,1, 2),':','')  AS horario ")
            .AppendLine("       ,replace(replace('''' + substring(tc.horario,3,3),':',''),'''','')  AS horario2 ")
            .AppendLine("       ,'' AS Monto")
            .AppendLine("       ,'' AS MontoVisitante")
            .AppendLine("       ,tc.TurnoFijo")
            .AppendLine(" from TurnoCancha TC ")
            .AppendLine(" LEFT JOIN Clientes S ON TC.idCliente = S.idCliente")
            .AppendLine(" LEFT JOIN Visitantes V ON TC.TipoDocVisitante = V.TipoDocVisitante AND TC.NroDocVisitante = V.NroDocVisitante")
            .AppendLine(" WHERE ")
            .AppendLine("  TC.fechaturno between '" & ObtenerFecha(fechaDesde, False, False) & "' and '" & ObtenerFecha(fechaHasta, False, False) & "'")
            .AppendLine("   and tc.idCancha = " & idCancha)
            ' Ordering is by horario only, so bookings of different dates at the same time sit
            ' together rather than grouped by day.
            .AppendLine(" order by tc.horario asc")
        End With

        Dim DtTurnos As DataTable = Me.GetDataTable(Sqlstr.ToString)
        Sqlstr = Nothing

        Return DtTurnos

    End Function

End Class

' Manages court bookings in turnoCancha, each held by either a member or a visitor identified by
' document type and number. GrabarTurno writes one booking, and for a fixed slot also writes
' weekly copies a year ahead. QuitarTruno removes a single booking or that weekly series.
' duplicarSemana copies each day's bookings one week forward. The two Recuperar methods read
' bookings with the holder's name and phones and split the time text into hour and minute columns.
' Dates enter the SQL text through the inherited ObtenerFecha, and document numbers through
' NumeroSql.
Imports System.Text
Imports Brivitia.SqlServer
Imports Brivitia.Datos
Imports Brivitia.Entidades
Imports Brivitia.SiClub.Entidades

Public Class Turnos
  Inherits Comunes

  Public Sub New(ByVal da As DataAccess)
    MyBase.New(da)
  End Sub

  ''' <summary>
  ''' Parses the text as a Long and returns that number's own text, so only an integer reaches the
  ''' SQL. For example, " 123" gives 123. Null, empty or "12a" throws ArgumentException.
  ''' </summary>
  Private Function NumeroSql(ByVal valor As String) As String
    Dim numero As Long
    If Long.TryParse(valor, numero) Then Return numero.ToString()
    Throw New ArgumentException("Número de documento inválido.")
  End Function

  ''' <summary>
  ''' For each day from fDesde through fhasta inclusive, reads that court's bookings and inserts
  ''' copies dated seven days later. For example, Monday the 1st through Sunday the 7th fills the
  ''' 8th through the 14th. If fhasta is before fDesde, nothing happens.
  ''' </summary>
  Public Sub duplicarSemana(fDesde As Date, fhasta As Date, idcancha As Integer)
    Dim stb As New StringBuilder("")
    Dim dt As New DataTable, fOrigen As Date, fdestino As Date
    fOrigen = fDesde
    fdestino = fDesde.AddDays(7)

    ' Both dates advance together, so the gap stays seven days. When the range spans more than
    ' seven days, the later days are read after copies were already inserted into them, so those
    ' copies are copied again.
    While fOrigen <= fhasta
      ' The builder is shared with the inserts inside the loop, so it is cleared before each day's
      ' query.
      stb.Length = 0
      With stb
        .AppendLine(" select * from turnoCancha where ")
        .AppendLine(" idCancha=" & idcancha.ToString)
        .AppendLine(" and fechaturno = '" & Me.ObtenerFecha(fOrigen) & "'")

        dt = GetDataTable(stb.ToString)
        For Each dr As DataRow In dt.Rows
          stb.Length = 0
          With stb
            .AppendLine(" Insert into turnocancha ")
            .AppendLine(" (idCancha, fechaturno, horario, TipoDocSocio, NroDocSocio, TipoDocVisitante, NroDocVisitante, TurnoFijo) ")
            .AppendLine(" VALUES (")
            .AppendLine("   " & dr("idCancha").ToString)
            .AppendLine("   ,'" & Me.ObtenerFecha(fdestino) & "'")
            .AppendLine("   ,'" & dr("horario").ToString.Replace("'", "''") & "'")
            .AppendLine("   ,'" & dr("TipoDocSocio").ToString.Replace("'", "''") & "'")
            ' Numeric document columns become a NULL literal when DBNull and raw text otherwise.
            ' The document type columns are always quoted, so a DBNull there becomes an empty
            ' string, because DBNull's text is empty.
            .AppendLine("   ," & If(IsDBNull(dr("NroDocSocio")), "NULL", dr("NroDocSocio").ToString))
            .AppendLine("   ,'" & dr("TipoDocVisitante").ToString.Replace("'", "''") & "'")
            .AppendLine("   ," & If(IsDBNull(dr("NroDocVisitante")), "NULL", dr("NroDocVisitante").ToString))
            .AppendLine("   ," & If(IsDBNull(dr("TurnoFijo")), "NULL", "'" & dr("TurnoFijo").ToString & "'"))

            .AppendLine(")")
          End With
          Execute(stb.ToString)
        Next
      End With
      fdestino = fdestino.AddDays(1)
      fOrigen = fOrigen.AddDays(1)
    End While
  End Sub
  Public Sub QuitarTruno(ByVal idCancha As Integer _
                         , ByVal fecha As Date _
                         , ByVal horario As String _
                         , ByVal turnofijo As Boolean)
    Dim stb As New StringBuilder("")

    ' For a fixed slot, every fixed row on this court and time from fecha onward on fecha's
    ' weekday is removed, as the weekly series was made. Otherwise only the row on that exact
    ' date goes.
    If turnofijo Then
      With stb
        .AppendLine(" delete ")
        .AppendLine(" from turnoCancha where ")
        .AppendLine(" idCancha=" & idCancha.ToString)
        .AppendLine(" and fechaturno >= '" & Me.ObtenerFecha(fecha) & "'")
        ' The weekday comes from the @fecha parameter bound in the call below. Both sides use the
        ' server's DATEFIRST setting, so the match does not depend on it.
        .AppendLine(" and DATEPART(weekday, fechaturno) = DATEPART(weekday, @fecha)")
        .AppendLine(" and horario = '" & If(horario, "").Replace("'", "''") & "'")
        ' A Boolean concatenated into a string yields True or False. GrabarTurno stores
        ' turnofijo.ToString, the same text, so the filter matches the rows it wrote.
        .AppendLine(" and turnoFijo='" & turnofijo & "'")
      End With
    Else
      With stb
        .AppendLine(" Delete from turnoCancha where ")
        .AppendLine(" idCancha=" & idCancha.ToString)
        .AppendLine(" and fechaturno = '" & Me.ObtenerFecha(fecha) & "'")
        .AppendLine(" and horario = '" & If(horario, "").Replace("'", "''") & "'")
        .AppendLine(" and turnoFijo='" & turnofijo & "'")
      End With
    End If


    ' Both branches run through EjecutarConParametros with @fecha bound, though only the
    ' fixed-slot text references it.
    EjecutarConParametros(_da, stb.ToString, "@fecha", fecha)
  End Sub
  ''' <summary>
  ''' A non-empty tipodocSocio makes this a member booking with the visitor columns NULL; otherwise
  ''' the member columns are NULL. NumeroSql runs while the text is built, so a non-numeric document
  ''' number throws before the first insert.
  ''' </summary>
  Public Sub GrabarTurno(ByVal idCancha As Integer _
                       , ByVal fecha As Date _
                       , ByVal horario As String _
                       , ByVal turnofijo As Boolean _
                       , ByVal tipodocSocio As String _
                       , ByVal nrodocSocio As String _
                       , ByVal tipodocVisitante As String _
                       , ByVal nrodocVisitante As String)
    Dim stb As New StringBuilder("")

    stb.Length = 0
    With stb
      .AppendLine(" Insert into turnocancha ")
      .AppendLine(" (idCancha,fechaturno,horario,TipoDocSocio,NroDocSocio,tipodocVisitante,nrodocVisitante,TurnoFijo) ")
      .AppendLine(" VALUES (")
      .AppendLine("   " & idCancha.ToString)
      .AppendLine("   ,'" & Me.ObtenerFecha(fecha) & "'")
      .AppendLine("   ,'" & If(horario, "").Replace("'", "''") & "'")
      If Not String.IsNullOrEmpty(tipodocSocio) Then
        .AppendLine("   ,'" & tipodocSocio.Replace("'", "''") & "'")
        .AppendLine("   ," & NumeroSql(nrodocSocio))
        .AppendLine("   ,NULL")
        .AppendLine("   ,NULL")
      Else
        .AppendLine("   ,NULL")
        .AppendLine("   ,NULL")
        .AppendLine("   ,'" & If(tipodocVisitante, "").Replace("'", "''") & "'")
        .AppendLine("   ," & NumeroSql(nrodocVisitante))
      End If
      .AppendLine("   ,'" & turnofijo.ToString & "'")
      .AppendLine(")")
    End With
    Execute(stb.ToString)


    ' The series adds 52 rows at seven-day steps starting a week after fecha. That makes 53 rows
    ' on the same weekday, the last 364 days after fecha. QuitarTruno's fixed branch removes them
    ' by that weekday from a given date onward.
    If turnofijo Then
      Dim fechaAux As Date
      fechaAux = fecha.AddDays(7)
      For i As Integer = 1 To 52
        stb.Length = 0
        With stb
          .AppendLine(" Insert into turnocancha ")
          .AppendLine(" (idCancha,fechaturno,horario,TipoDocSocio,NroDocSocio,tipodocVisitante,nrodocVisitante,TurnoFijo) ")
          .AppendLine(" VALUES (")
          .AppendLine("   " & idCancha.ToString)
          .AppendLine("   ,'" & Me.ObtenerFecha(fechaAux) & "'")
          .AppendLine("   ,'" & If(horario, "").Replace("'", "''") & "'")
          If Not String.IsNullOrEmpty(tipodocSocio) Then
            .AppendLine("   ,'" & tipodocSocio.Replace("'", "''") & "'")
            .AppendLine("   ," & NumeroSql(nrodocSocio))
            .AppendLine("   ,NULL")
            .AppendLine("   ,NULL")
          Else
            .AppendLine("   ,NULL")
            .AppendLine("   ,NULL")
            .AppendLine("   ,'" & If(tipodocVisitante, "").Replace("'", "''") & "'")
            .AppendLine("   ," & NumeroSql(nrodocVisitante))
          End If
          .AppendLine("   ,'" & turnofijo.ToString & "'")
          .AppendLine(")")
        End With
        Execute(stb.ToString)

        fechaAux = fechaAux.AddDays(7)
      Next

    End If


  End Sub

  ''' <summary>
  ''' Returns one day's bookings for a court. Socios and Visitantes are both left-joined, so the
  ''' name and phone columns of whichever party is not set come back null. Rows are sorted by
  ''' horario as text.
  ''' </summary>
  Public Function RecuperarTurnos(ByVal fechaTurno As Date, ByVal idCancha As Integer) As DataTable
    Dim stb As New StringBuilder("")
    Dim dt As New DataTable

    stb.Length = 0
    With stb
      .AppendLine("SELECT tc.idCancha ")
      .AppendLine("       ,tc.fechaTurno as fecha")
      .AppendLine("       ,tc.horario as horarioGrabar")
      .AppendLine("       ,tc.TipodocSocio")
      .AppendLine("       ,tc.NrodocSocio")

      .AppendLine("       ,TC.TipodocVisitante")
      .AppendLine("       ,TC.NrodocVisitante")
      .AppendLine("     ,S.NombreSocio")
      .AppendLine("     ,S.Telefono as TelSoc")
      .AppendLine("     ,S.Celular as CelSoc")
      .AppendLine("     ,V.nombreVisitante")
      .AppendLine("     ,V.telefono as TelVis")
      .AppendLine("     ,V.celular as CelVis")

      ' horario keeps the first two characters without ':'. horario2 keeps characters 3 to 5
      ' without ':'. For example, 09:30 gives 09 and 30, and 9:30 gives 9 and 30. The quote
      ' prepended in horario2 is stripped again by the outer replace.
      .AppendLine("       ,replace(substring(tc.horario,1, 2),':','')  AS horario ")
      .AppendLine("       ,replace(replace('''' + substring(tc.horario,3,3),':',''),'''','')  AS horario2 ")

      ' Monto and MontoVisitante are returned as empty text columns; nothing here fills them.
      .AppendLine("       ,'' AS Monto")
      .AppendLine("       ,'' AS MontoVisitante")
      .AppendLine("       ,tc.TurnoFijo")

      .AppendLine(" FROM TurnoCancha TC ")
      .AppendLine(" LEFT JOIN Socios S ON TC.TipoDocSocio = S.TipoDocSocio AND TC.NroDocSocio = S.NroDocSocio")

      .AppendLine(" LEFT JOIN Visitantes V ON TC.TipoDocVisitante = V.TipoDocVisitante AND TC.NroDocVisitante = V.NroDocVisitante")

      .AppendLine(" WHERE TC.fechaturno = '" & ObtenerFecha(fechaTurno) & "'")
      .AppendLine("   AND TC.idCancha = " & idCancha)
      .AppendLine(" ORDER BY TC.horario ASC")
    End With


    Return GetDataTable(stb.ToString)
  End Function


  ''' <summary>
  ''' Uses the same columns and split as RecuperarTurnos over a date range. Rows are ordered only by
  ''' horario, so bookings from different days interleave, and the fecha column is what tells them
  ''' apart.
  ''' </summary>
  Public Function RecuperarTurnosSemana(ByVal fechaDesde As Date, ByVal fechaHasta As Date, ByVal idCancha As Integer) As DataTable
    Dim stb As New StringBuilder("")
    Dim dt As New DataTable


    With stb
      .Length = 0
      .AppendLine("SELECT tc.idCancha ")
      .AppendLine("       ,tc.fechaTurno as fecha")
      .AppendLine("       ,tc.horario as horarioGrabar")
      .AppendLine("       ,tc.TipodocSocio")
      .AppendLine("       ,tc.NrodocSocio")

      .AppendLine("       ,TC.TipodocVisitante")
      .AppendLine("       ,TC.NrodocVisitante")
      .AppendLine("     ,S.NombreSocio")
      .AppendLine("     ,S.Telefono as TelSoc")
      .AppendLine("     ,S.Celular as CelSoc")
      .AppendLine("     ,V.nombreVisitante")
      .AppendLine("     ,V.telefono as TelVis")
      .AppendLine("     ,V.celular as CelVis")

      .AppendLine("       ,replace(substring(tc.horario,1, 2),':','')  AS horario ")
      .AppendLine("       ,replace(replace('''' + substring(tc.horario,3,3),':',''),'''','')  AS horario2 ")

      .AppendLine("       ,'' AS Monto")
      .AppendLine("       ,'' AS MontoVisitante")

      .AppendLine("       ,tc.TurnoFijo")

      .AppendLine(" from TurnoCancha TC ")
      .AppendLine(" LEFT JOIN Socios S ON TC.TipoDocSocio = S.TipoDocSocio AND TC.NroDocSocio = S.NroDocSocio")

      .AppendLine(" LEFT JOIN Visitantes V ON TC.TipoDocVisitante = V.TipoDocVisitante AND TC.NroDocVisitante = V.NroDocVisitante")

      .AppendLine(" WHERE ")
      ' BETWEEN includes both fechaDesde and fechaHasta.
      .AppendLine("  TC.fechaturno between '" & ObtenerFecha(fechaDesde) & "' and '" & ObtenerFecha(fechaHasta) & "'")
      .AppendLine("   and tc.idCancha = " & idCancha)
      .AppendLine(" order by tc.horario asc")
    End With


    Return GetDataTable(stb.ToString)
  End Function


End Class

' Records work visits in VisitasTrabajos. Each visit is numbered by the caller, tied to a
' MotivosIngreso row and optionally tied to one person identified by document type and number.
' Writes build literal SQL, with dates formatted by the inherited ObtenerFecha, and pass it to
' Execute. Reads share SelectTexto, which inner joins MotivosIngreso and left joins Personas. A
' visit without a matching reason therefore never appears, while one without a matching person
' still does, with a NULL NombrePersona. The readers differ only in how they filter on visit
' number, FechaIngreso and reason.
Imports Brivitia.Datos
Imports System.Text
Imports Brivitia.Entidades
Imports Brivitia.SqlServer

Public Class VisitasTrabajos
    Inherits Brivitia.SqlServer.Comunes

    Sub New(ByVal da As DataAccess)
        MyBase.new(da)
    End Sub

    ''' <summary>
    ''' Takes MAX of NumeroVisitaTrabajo. On an empty table the single row carries a NULL maximo.
    ''' </summary>
    Public Function VisitasTrabajos_GetIdMaximo() As DataTable

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("SELECT MAX(NumeroVisitaTrabajo) AS maximo ")
            .AppendLine(" FROM VisitasTrabajos")
        End With

        Return GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' The caller supplies NumeroVisitaTrabajo. IdMotivoIngreso arrives as a string and is written
    ''' as a quoted literal.
    ''' </summary>
    Public Sub VisitasTrabajos_I(ByVal NumeroVisitaTrabajo As Long, ByVal IdMotivoIngreso As String, _
    ByVal FechaIngreso As Date, ByVal FechaEgreso As Date, ByVal Comentarios As String, ByVal IdUsuario As String, _
    ByVal TipoDocPersona As String, ByVal NroDocPersona As Long)

        Dim sql As New StringBuilder("")

        With sql
            .Length = 0
            .AppendLine("INSERT INTO VisitasTrabajos ")
            .AppendLine("  (NumeroVisitaTrabajo")
            .AppendLine("   ,IdMotivoIngreso")
            .AppendLine("   ,FechaIngreso")
            .AppendLine("   ,FechaEgreso")
            .AppendLine("   ,Comentarios")
            .AppendLine("   ,IdUsuario")
            .AppendLine("   ,TipoDocPersona")
            .AppendLine("   ,NroDocPersona")
            .AppendLine(") VALUES (")
            .AppendLine(NumeroVisitaTrabajo.ToString)
            .AppendLine(", '" & Replace(IdMotivoIngreso, "'", "''") & "' ")
            ' Both dates go through ObtenerFecha with the same two flags, and the result is
            ' wrapped in quotes here.
            .AppendLine(", '" & ObtenerFecha(FechaIngreso, True, False) & "' ")
            .AppendLine(", '" & ObtenerFecha(FechaEgreso, True, False) & "' ")
            .AppendLine(", '" & Replace(Comentarios, "'", "''") & "' ")
            .AppendLine(", '" & Replace(IdUsuario, "'", "''") & "' ")
            ' The person is stored only when NroDocPersona is positive. For 0 or a negative
            ' number, both person columns become NULL and TipoDocPersona is ignored, so a visit
            ' without a person is passed with NroDocPersona 0.
            If NroDocPersona > 0 Then
                .AppendLine("   ,'" & Replace(TipoDocPersona, "'", "''") & "'")
                .AppendLine("   ," & NroDocPersona.ToString)
            Else
                .AppendLine(" , NULL ")
                .AppendLine(" , NULL ")
            End If

            .AppendLine(")")
        End With

        Dim strsql As String = (sql.ToString)

        Execute(strsql)

    End Sub

    ''' <summary>
    ''' Rewrites every column of the visit with this number. The person columns are always taken
    ''' from the arguments, with no NULL branch as in VisitasTrabajos_I, so a NroDocPersona of 0 is
    ''' stored as 0.
    ''' </summary>
    Public Sub VisitasTrabajos_U(ByVal NumeroVisitaTrabajo As Long, ByVal IdMotivoIngreso As String, _
    ByVal FechaIngreso As Date, ByVal FechaEgreso As Date, ByVal Comentarios As String, ByVal IdUsuario As String, _
    ByVal TipoDocPersona As String, ByVal NroDocPersona As Long)

        Dim sql As New StringBuilder("")

        sql.Length = 0
        sql.AppendLine("UPDATE VisitasTrabajos SET ")
        sql.AppendLine("   IdMotivoIngreso = '" & Replace(IdMotivoIngreso, "'", "''") & "',")
        sql.AppendLine("   FechaIngreso = '" & ObtenerFecha(FechaIngreso, True, False) & "',")
        sql.AppendLine("   FechaEgreso = '" & ObtenerFecha(FechaEgreso, True, False) & "',")
        sql.AppendLine("   Comentarios = '" & Replace(Comentarios, "'", "''") & "',")
        sql.AppendLine("   IdUsuario = '" & Replace(IdUsuario, "'", "''") & "',")
        sql.AppendLine("   TipoDocPersona = '" & Replace(TipoDocPersona, "'", "''") & "',")
        sql.AppendLine("   NroDocPersona = " & NroDocPersona)
        sql.AppendLine("   WHERE NumeroVisitaTrabajo = " & NumeroVisitaTrabajo)

        Dim strsql As String = (sql.ToString)

        Execute(strsql)

    End Sub

    ''' <summary>
    ''' Deletes only the VisitasTrabajos row. Its rows in VisitasTrabajosPersonas are removed by
    ''' VisitasTrabajosPersonas_D, which this method does not call.
    ''' </summary>
    Public Sub VisitasTrabajos_D(ByVal NumeroVisitaTrabajo As Long)

        Dim sql As New System.Text.StringBuilder("")
        sql.Length = 0
        With sql
            .AppendLine("DELETE FROM VisitasTrabajos ")
            .AppendLine("  WHERE NumeroVisitaTrabajo = " & NumeroVisitaTrabajo.ToString)
        End With

        Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' The left join needs both TipoDocPersona and NroDocPersona to match. A visit stored with NULL
    ''' person columns still returns a row, with NombrePersona NULL.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        stb.Length = 0
        With stb
            .AppendLine("SELECT VT.NumeroVisitaTrabajo")
            .AppendLine(" ,VT.IdMotivoIngreso")
            .AppendLine(" ,MI.NombreMotivoIngreso")
            .AppendLine(" ,VT.FechaIngreso")
            .AppendLine(" ,VT.FechaEgreso")
            .AppendLine(" ,VT.Comentarios")
            .AppendLine(" ,VT.IdUsuario")
            .AppendLine(" ,VT.TipoDocPersona")
            .AppendLine(" ,VT.NroDocPersona")
            .AppendLine(" ,P.NombrePersona")
            .AppendLine(" FROM VisitasTrabajos VT")
            .AppendLine(" INNER JOIN MotivosIngreso MI ON MI.IdMotivoIngreso = VT.IdMotivoIngreso")
            .AppendLine(" LEFT JOIN Personas P ON P.TipoDocPersona = VT.TipoDocPersona")
            .AppendLine(" AND P.NroDocPersona = VT.NroDocPersona")
        End With
    End Sub

    Public Function VisitasTrabajos_GA(ByVal meses As Integer) As DataTable
        Dim sql As New StringBuilder
        Dim strsql As String
        SelectTexto(sql)
        ' Keeps visits that entered on or after the current local date minus meses months; meses 0
        ' means today. CONVERT style 120 truncated to varchar(11) keeps only yyyy-mm-dd plus a
        ' trailing space. A visit at any time on the cutoff day therefore compares as equal to the
        ' yyyy-MM-dd cutoff text and is kept.
        sql.AppendLine("  WHERE CONVERT(varchar(11), VT.FechaIngreso, 120) >= '" & DateTime.Now.AddMonths(meses * -1).ToString("yyyy-MM-dd") & "'")
        sql.AppendLine("  ORDER BY VT.NumeroVisitaTrabajo DESC ")
        strsql = sql.ToString
        Return GetDataTable(strsql)
    End Function

    Public Function VisitasTrabajos_G1(ByVal NumeroVisitaTrabajo As Long) As DataTable

        Dim sql As New StringBuilder
        sql.Length = 0
        SelectTexto(sql)
        ' The Long is inserted with its default formatting, which gives plain digits. An unknown
        ' number returns an empty table.
        sql.AppendFormat(" WHERE NumeroVisitaTrabajo = {0}", NumeroVisitaTrabajo)

        Return GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Only a lower bound is applied: every visit entered at or after FechaIngresoDesde. The
    ''' yyyyMMdd form has no separators, which SQL Server reads the same way under any language
    ''' setting.
    ''' </summary>
    Public Function VisitasTrabajos_GPorRangoFechas(ByVal FechaIngresoDesde As Date) As DataTable

        Dim sql As New StringBuilder
        SelectTexto(sql)
        sql.AppendLine(" WHERE VT.FechaIngreso >= '" & FechaIngresoDesde.ToString("yyyyMMdd HH:mm:ss") & "'")
        sql.AppendLine("  ORDER BY VT.NumeroVisitaTrabajo")

        Return GetDataTable(sql.ToString)


    End Function

    ''' <summary>
    ''' Both bounds are inclusive and include the time. A FechaIngresoHasta at midnight therefore
    ''' excludes later entries on that same day.
    ''' </summary>
    Public Function VisitasTrabajos_GVisitasTrabajos(ByVal FechaIngresoDesde As Date, ByVal FechaIngresoHasta As Date, ByVal Motivo As String) As DataTable

        Dim sql As New StringBuilder
        SelectTexto(sql)
        sql.AppendLine(" WHERE VT.FechaIngreso >= '" & FechaIngresoDesde.ToString("yyyyMMdd HH:mm:ss") & "'")
        sql.AppendLine(" AND VT.FechaIngreso <= '" & FechaIngresoHasta.ToString("yyyyMMdd HH:mm:ss") & "'")

        ' A null or empty Motivo applies no reason filter, so every reason in the date range is
        ' returned.
        If Not String.IsNullOrEmpty(Motivo) Then
            sql.AppendLine(" AND VT.IdMotivoIngreso = '" & Replace(Motivo.ToString, "'", "''") & "'")
        End If

        sql.AppendLine("  ORDER BY VT.NumeroVisitaTrabajo")
        Return GetDataTable(sql.ToString)

    End Function


End Class

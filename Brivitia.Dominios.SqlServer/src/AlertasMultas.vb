Imports Brivitia.Datos
Imports System.Text
Imports System.Collections.Generic

''' <summary>
''' Builds SQL text by concatenation for the AlertasMultas table and runs it through the inherited
''' Execute and GetDataTable. It also links rows of PromesasDePagosDetalles to an alert.
''' AlertasMultas_I takes the id from its caller, and GetProximoId offers MAX + 1 as a candidate.
''' Plain reads share the column list from SelectTexto; the reads that join other tables build their
''' own.
''' </summary>
Public Class AlertasMultas
    Inherits Comunes

#Region "Constructor"

    Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

#End Region

#Region "Metodos Generador"

    Public Sub AlertasMultas_I(idAlerta As Int64, fechaAlerta As DateTime, motivoAlerta As String, desactivar As Boolean, idMulta As Integer, prioridadAlta As Boolean, idTipoNotificacion As Integer)

        ' The column width is looked up on each call. Left cuts the text before the quotes are
        ' doubled, so a doubled quote is stored as one character and the stored text still fits,
        ' e.g. width 5 and ab'cdef gives ab'cd, written as 'ab''cd'.
        Dim anchoCampoMotivoAlerta As Integer = GetAnchoCampo("AlertasMultas", "MotivoAlerta")

        Dim insert As New StringBuilder("")
        With insert
            .Append("INSERT INTO AlertasMultas")
            .Append("           (IdAlerta")
            .Append("           ,FechaAlerta")
            .Append("           ,MotivoAlerta")
            .Append("           ,Desactivar")
            .Append("           ,IdMulta")
            .Append("           ,PrioridadAlta")
            .Append("           ,IdTipoNotificacion")
            .Append(")     VALUES(")
            .AppendFormat("           {0}", idAlerta)
            .AppendFormat("           ,'{0}'", ObtenerFecha(fechaAlerta, True))
            .AppendFormat("           ,'{0}'", Replace(Left(motivoAlerta, anchoCampoMotivoAlerta), "'", "''"))
            .AppendFormat("           ,{0}", GetStringFromBoolean(desactivar))
            .AppendFormat("           ,{0}", idMulta)
            .AppendFormat("           ,{0}", GetStringFromBoolean(prioridadAlta))
            ' Zero means no notification type and is written as NULL, so 0 is never stored as a
            ' type id.
            If idTipoNotificacion = 0 Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,{0}", idTipoNotificacion)
            End If
            .Append(")")
        End With
        Execute(insert.ToString())
    End Sub

    ''' <summary>
    ''' Rewrites every column except IdAlerta for the row with that id, using the same truncation,
    ''' quoting and 0-to-NULL rules as AlertasMultas_I. An id with no row matches nothing, so no row
    ''' is changed.
    ''' </summary>
    Public Sub AlertasMultas_U(idAlerta As Int64, fechaAlerta As DateTime, motivoAlerta As String, desactivar As Boolean, idMulta As Integer, prioridadAlta As Boolean, idTipoNotificacion As Integer)

        Dim anchoCampoMotivoAlerta As Integer = GetAnchoCampo("AlertasMultas", "MotivoAlerta")

        Dim update As New StringBuilder("")
        With update
            .Append("UPDATE AlertasMultas")
            .Append("   SET ")
            .AppendFormat("      FechaAlerta = '{0}'", ObtenerFecha(fechaAlerta, True))
            .AppendFormat("      ,MotivoAlerta = '{0}'", Replace(Left(motivoAlerta, anchoCampoMotivoAlerta), "'", "''"))
            .AppendFormat("      ,Desactivar = {0}", GetStringFromBoolean(desactivar))
            .AppendFormat("      ,IdMulta = {0}", idMulta)
            .AppendFormat("      ,PrioridadAlta = {0}", GetStringFromBoolean(prioridadAlta))
            If idTipoNotificacion = 0 Then
                .Append("      ,IdTipoNotificacion = null")
            Else
                .AppendFormat("      ,IdTipoNotificacion = {0}", idTipoNotificacion)
            End If
            .Append(" WHERE ")
            .AppendFormat("   IdAlerta = {0}", idAlerta)
        End With
        Execute(update.ToString())
    End Sub

    Public Sub AlertasMultas_D(ByVal idAlerta As Int64)

        Dim delete As New StringBuilder("")
        With delete
            .Append(" DELETE FROM  ")
            .Append(" AlertasMultas  ")
            .Append(" WHERE  ")
            .AppendFormat(" IdAlerta = {0}", idAlerta)
        End With
        Execute(delete.ToString())
    End Sub

    ''' <summary>
    ''' Sets idAlerta on the PromesasDePagosDetalles row for one idPromesaDePago and periodo.
    ''' Periodo is compared as a quoted string with its quotes doubled, so it must be in the same
    ''' form as the stored value.
    ''' </summary>
    Public Sub AddAlertaToDetalle(idPromesaDePago As Long, periodo As String, idAlerta As Int64)
        Dim update As New StringBuilder("")
        With update
            .Append("UPDATE PromesasDePagosDetalles")
            .Append("   SET ")
            .AppendFormat("      idAlerta = {0}", idAlerta)
            .Append(" WHERE ")
            .AppendFormat("   idPromesaDePago = {0}", idPromesaDePago)
            .AppendFormat("   AND periodo = '{0}'", Replace(periodo, "'", "''"))
        End With
        Execute(update.ToString())
    End Sub

    ''' <summary>
    ''' Appends the shared column list with table alias A and no WHERE. The text ends in a space
    ''' after the alias, so callers append their WHERE or ORDER BY directly.
    ''' </summary>
    Private Sub SelectTexto(stb As StringBuilder)
        With stb
            .Append("SELECT A.IdAlerta")
            .Append("      ,A.FechaAlerta")
            .Append("      ,A.MotivoAlerta")
            .Append("      ,A.Desactivar")
            .Append("      ,A.IdMulta")
            .Append("      ,A.PrioridadAlta")
            .Append("      ,A.IdTipoNotificacion")
            .Append("  FROM AlertasMultas A ")
        End With
    End Sub

    Public Function AlertasMultas_GA() As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .Append("  ORDER BY A.FechaAlerta")
        End With
        Return GetDataTable(sql.ToString())
    End Function

    ''' <summary>
    ''' Unlike the SelectTexto readers, this returns IdMulta under the name Multa, and the type's
    ''' name as TipoNotificacion instead of its id. The LEFT JOIN keeps alerts with no type or an
    ''' unknown type, which get a null name.
    ''' </summary>
    Public Function AlertasMultas_GA(ByVal idMulta As Integer, Optional ocultarFuturasPromesasDePago As Boolean = True) As DataTable

        Dim sql As New StringBuilder("")
        With sql
            .Length = 0
            .Append("SELECT A.IdAlerta")
            .Append("      ,A.FechaAlerta")
            .Append("      ,A.MotivoAlerta")
            .Append("      ,A.Desactivar")
            .Append("      ,A.IdMulta AS Multa")
            .Append("      ,A.PrioridadAlta")
            .Append("      ,T.NombreTipoNotificacion AS TipoNotificacion")
            .Append("  FROM AlertasMultas A")
            .Append("  LEFT JOIN TiposNotificaciones T ON ")
            .Append("      T.IdTipoNotificacion = A.IdTipoNotificacion ")
            .Append("  WHERE A.idMulta = " & idMulta)
            ' When the flag is True, which is the default, alerts of type 10 or 11 appear only
            ' once their day is today or earlier. Every other type, and alerts with no type,
            ' always appear. The IS NULL branch is needed because NULL <> 11 is unknown in SQL and
            ' would drop those rows. The parentheses keep the ORs from escaping the idMulta
            ' filter.
            If ocultarFuturasPromesasDePago Then
                .Append("  AND ")
                .Append("  (")
                ' Style 120 gives yyyy-mm-dd hh:mi:ss, and cutting it to 11 characters keeps only
                ' the date and a space. Times are therefore ignored and the strings sort in date
                ' order, so an alert later today still passes.
                .Append("  (A.IdTipoNotificacion = 11 OR A.IdTipoNotificacion = 10) AND (CONVERT(varchar(11), A.FechaAlerta , 120) <=  CONVERT(varchar(11), GETDATE(), 120))")
                .Append("  OR ")
                .Append("  (A.IdTipoNotificacion <> 11 AND A.IdTipoNotificacion <> 10) OR A.IdTipoNotificacion IS NULL")
                .Append("  )")
            End If
            .Append("  ORDER BY A.FechaAlerta")
        End With
        Return GetDataTable(sql.ToString())
    End Function

    Public Function AlertasMultas_G1(ByVal idAlerta As Int64) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendFormat("  WHERE A.IdAlerta = {0}", idAlerta)
        End With
        Return GetDataTable(sql.ToString())
    End Function

    ''' <summary>
    ''' Returns only alerts that are not deactivated, and the INNER JOIN drops alerts whose Multas
    ''' row is missing. Deuda is the fine's ImporteMulta. Each filter is optional: a default Date
    ''' for either bound, 0 for the type, and Nothing or "" for idOrigen each skip their condition.
    ''' </summary>
    Public Function AlertasMultas_GActivas(idOrigen As String, fechaDesde As DateTime, fechaHasta As DateTime, idTipoNotificacion As Integer) As DataTable

        Dim sql As New StringBuilder("")
        With sql
            .Append("SELECT A.IdAlerta")
            .Append("      ,A.FechaAlerta")
            .Append("      ,A.MotivoAlerta")
            .Append("      ,A.Desactivar")
            .Append("      ,A.IdMulta")
            .Append("      ,A.PrioridadAlta")
            .Append("      ,A.IdTipoNotificacion")
            .Append("      ,M.ImporteMulta As Deuda")
            .Append(" FROM AlertasMultas A ")
            .Append(" INNER JOIN Multas M ON M.IdMulta = A.IdMulta ")
            .Append(" WHERE A.Desactivar = 0")
            If fechaDesde <> Nothing Then
                ' Both bounds cover whole days and ignore the time of the arguments, running from
                ' 00:00:00 of fechaDesde to 23:59:59 of fechaHasta inclusive.
                .AppendFormat("	and A.FechaAlerta >= '{0} 00:00:00'", fechaDesde.ToString("yyyyMMdd"))
            End If
            If fechaHasta <> Nothing Then
                .AppendFormat("	and A.FechaAlerta <= '{0} 23:59:59'", fechaHasta.ToString("yyyyMMdd"))
            End If
            If idTipoNotificacion <> 0 Then
                .AppendFormat("	AND A.IdTipoNotificacion = {0}", idTipoNotificacion)
            End If
            If Not String.IsNullOrEmpty(idOrigen) Then
                .AppendFormat("	AND M.IdOrigen = '{0}'", Replace(idOrigen, "'", "''"))
            End If
            .Append(" ORDER BY A.FechaAlerta")
        End With
        Return GetDataTable(sql.ToString())
    End Function

    Public Function AlertasMultas_GDeUnaMulta(ByVal idMulta As Integer) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendFormat(" WHERE A.IdMulta = {0}", idMulta)
            .AppendLine(" ORDER BY A.FechaAlerta")
        End With
        Return GetDataTable(sql.ToString())
    End Function

    Public Function AlertasMultas_GDeUnaMultaActivas(ByVal idMulta As Long) As DataTable
        Dim sql As New StringBuilder("")
        With sql
            SelectTexto(sql)
            .AppendFormat(" WHERE A.IdMulta = {0}", idMulta)
            .Append(" AND A.Desactivar = 0")
        End With
        Return GetDataTable(sql.ToString())
    End Function

    ''' <summary>
    ''' Marks the alert as inactive and keeps the row. GActivas and GDeUnaMultaActivas then skip it,
    ''' and BorrarAlertasProximas leaves it in place.
    ''' </summary>
    Public Sub AlertasMultas_UDesactivar(idAlerta As Int64)

        Dim update As New StringBuilder("")
        With update
            .Append("UPDATE AlertasMultas")
            .Append("   SET ")
            .AppendFormat("      Desactivar = 1")
            .Append(" WHERE ")
            .AppendFormat("   IdAlerta = {0}", idAlerta)
        End With
        Execute(update.ToString())
    End Sub

    ''' <summary>
    ''' Returns MAX(IdAlerta) + 1, e.g. 41 gives 42. On an empty table the maximum is NULL, its text
    ''' is empty, and 1 is returned. The value 0 remains only if the query returns no row at all.
    ''' </summary>
    Public Function GetProximoId() As Int64
        Dim sql As New StringBuilder("")
        With sql
            .Length = 0
            .Append("SELECT MAX(IdAlerta) AS maximo FROM AlertasMultas")
        End With

        Dim dt As DataTable = GetDataTable(sql.ToString())

        Dim resultado As Integer = 0

        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0).Item("maximo").ToString()) Then
                resultado = Integer.Parse(dt.Rows(0).Item("maximo").ToString()) + 1
            Else
                resultado = 1
            End If

        End If

        Return resultado

    End Function

    ''' <summary>
    ''' Deletes the active alerts of one fine. The default FechaAlerta (Nothing, 0001-01-01) is not
    ''' after 1901-01-01, so every active alert is deleted. A later date keeps the alerts before
    ''' that day. Deactivated alerts are never deleted.
    ''' </summary>
    Public Sub BorrarAlertasProximas(idMulta As Integer, Optional ByVal FechaAlerta As Date = Nothing)
        Dim sql As New StringBuilder("")
        With sql
            .Append(" DELETE FROM  ")
            .Append(" AlertasMultas  ")
            .Append(" WHERE  ")
            .AppendFormat(" idMulta = {0} ", idMulta)
            ' AppendLine ends this condition with a line break, which separates it from the
            ' optional date condition.
            .AppendLine("   AND Desactivar = 0 ")
            'Si se recibe una fecha
            If FechaAlerta > #01/01/1901# Then
                .AppendFormat("   AND FechaAlerta >= '{0} 00:00:00'", FechaAlerta.ToString("yyyyMMdd"))
            End If

        End With
        Execute(sql.ToString())
    End Sub

    ''' <summary>
    ''' An empty list returns before any SQL is built, since a bare WHERE would not run. Each id
    ''' adds " idAlerta = n OR", and the last two characters are cut off, e.g. {5, 7} gives WHERE
    ''' idAlerta = 5 OR idAlerta = 7 followed by a space. A duplicate id only repeats a condition.
    ''' </summary>
    Public Sub BorrarAlertas(alertas As List(Of Long))
        If alertas.Count = 0 Then Return
        Dim sql As New StringBuilder("")
        Dim sqlStr As String
        With sql
            .Append(" DELETE FROM  ")
            .Append(" AlertasMultas  ")
            .Append(" WHERE  ")
            For Each alerta As Long In alertas
                .AppendFormat(" idAlerta = {0} OR", alerta)
            Next
        End With
        sqlStr = sql.ToString().Substring(0, sql.ToString().Length - 2)
        Execute(sqlStr)
    End Sub

#End Region

End Class

Imports System.Text
Imports Brivitia.Datos

''' <summary>
''' Reads and writes AlertasInmobiliario rows, each identified by IdAlerta and tied to one Partida,
''' IdTipoImpuesto and IdMunicipio. Writes here go only through Execute, with no Sincroniza_I call.
''' </summary>
Public Class AlertasInmobiliario

    Inherits Brivitia.Dominios.SqlServer.Comunes

#Region "Constructor"

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

#End Region


#Region "Metodos sin Transacciones"

    ''' <summary>
    ''' Inserts an alert under an id chosen by the caller, for example one obtained from
    ''' GetProximoId. An idTipoNotificacion of 0 is stored as NULL.
    ''' </summary>
    Public Sub AlertasInmobiliario_I(ByVal idAlerta As Long, ByVal fechaAlerta As Date, ByVal motivoAlerta As String, _
                                     ByVal desactivar As Boolean, ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, _
                                     ByVal prioridadAlta As Boolean, ByVal idTipoNotificacion As Integer)

        ' The column width is read once, so MotivoAlerta can be truncated to fit.
        Dim MaxLongDetalleAlerta As Integer = GetAnchoCampo("AlertasInmobiliario", "MotivoAlerta")

        Dim stb As New StringBuilder("")

        With stb
            ' Fragments are joined without line breaks. Each one starts with spaces or a comma, so
            ' the statement stays well formed.
            .Append("INSERT INTO AlertasInmobiliario")
            .Append("           (IdAlerta")
            .Append("           ,FechaAlerta")
            .Append("           ,MotivoAlerta")
            .Append("           ,Desactivar")
            .Append("           ,Partida")
            .AppendLine("           ,IdTipoImpuesto")
            .AppendLine("           ,IdMunicipio")
            .Append("           ,PrioridadAlta")
            .Append("           ,IdTipoNotificacion")
            .Append(")     VALUES(")
            .AppendFormat("           {0}", idAlerta)
            .AppendFormat("           ,'{0}'", ObtenerFecha(fechaAlerta, True))
            ' Truncation happens before the quotes are doubled. The doubled quotes collapse back
            ' when the statement is parsed, so the stored text still fits the column width.
            .AppendFormat("           ,'{0}'", Replace(Left(motivoAlerta, MaxLongDetalleAlerta), "'", "''"))
            .AppendFormat("           ,{0}", GetStringFromBoolean(desactivar))
            .AppendFormat("           ,{0}", Partida)
            .AppendFormat("           ,{0}", IdTipoImpuesto)
            .AppendFormat("           ,{0}", IdMunicipio)
            .AppendFormat("           ,{0}", GetStringFromBoolean(prioridadAlta))

            If idTipoNotificacion = 0 Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,{0}", idTipoNotificacion)
            End If

            .Append(")")
        End With

        Me.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Overwrites every column of the alert with the given IdAlerta. It applies the same width
    ''' truncation and the same 0-to-NULL rule for the notification type as the insert.
    ''' </summary>
    Public Sub AlertasInmobiliario_U(ByVal idAlerta As Long, ByVal fechaAlerta As Date, ByVal motivoAlerta As String, _
                                     ByVal desactivar As Boolean, ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, _
                                     ByVal prioridadAlta As Boolean, ByVal idTipoNotificacion As Integer)
        Dim stb As New StringBuilder("")

        With stb
            .Append("UPDATE AlertasInmobiliario")
            .Append("   SET ")
            .AppendFormat("      FechaAlerta = '{0}'", ObtenerFecha(fechaAlerta, True))
            .AppendFormat("      ,MotivoAlerta = '{0}'", Replace(Left(motivoAlerta, GetAnchoCampo("AlertasInmobiliario", "MotivoAlerta")), "'", "''"))
            .AppendFormat("      ,Desactivar = {0}", GetStringFromBoolean(desactivar))
            .AppendFormat("      ,Partida = {0}", Partida)
            .AppendFormat("      ,IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("      ,IdMunicipio = {0}", IdMunicipio)
            .AppendFormat("      ,PrioridadAlta = {0}", GetStringFromBoolean(prioridadAlta))

            If idTipoNotificacion = 0 Then
                .Append("      ,IdTipoNotificacion = null")
            Else
                .AppendFormat("      ,IdTipoNotificacion = {0}", idTipoNotificacion)
            End If
            .Append(" WHERE ")
            .AppendFormat("   IdAlerta = {0}", idAlerta)

        End With

        Me.Execute(stb.ToString)
    End Sub

    Public Sub AlertasInmobiliario_D(ByVal idAlerta As Long)
        Dim stb As New StringBuilder("")
        With stb
            .Append(" DELETE FROM  ")
            .Append(" AlertasInmobiliario  ")
            .Append(" WHERE  ")
            .AppendFormat(" IdAlerta = {0}", idAlerta)

        End With

        Me.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Deletes every alert of the partida, active or deactivated.
    ''' </summary>
    Public Sub AlertasInmobiliario_DPorPartida(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer)

        Dim stb As New StringBuilder

        With stb
            .Append(" DELETE FROM  ")
            .Append(" AlertasInmobiliario  ")
            .AppendFormat("   WHERE Partida = {0}", Partida)
            .AppendFormat("   AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("   AND IdMunicipio = {0}", IdMunicipio)
        End With
        Me.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Sets idAlerta on the AcuerdosDetalle rows that match the agreement, partida, tax type,
    ''' municipality and period. No other column is touched.
    ''' </summary>
    Public Sub AddAlertaToDetalle(ByVal idPromesaDePago As Long, ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, _
                                  ByVal periodo As String, ByVal idAlerta As Long)

        Dim stb As New StringBuilder("")

        With stb
            .Append("UPDATE AcuerdosDetalle")
            .Append("   SET ")
            .AppendFormat("      idAlerta = {0}", idAlerta)
            .Append(" WHERE ")
            .AppendFormat("   idPromesaDePago = {0}", idPromesaDePago)
            .AppendFormat("   AND Partida = {0}", Partida)
            .AppendFormat("   AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("   AND IdMunicipio = {0}", IdMunicipio)
            .AppendFormat("   AND periodo = '{0}'", Replace(periodo, "'", "''"))
        End With

        Me.Execute(stb.ToString)
    End Sub

#End Region

#Region "Consultas"

    ''' <summary>
    ''' Unlike a builder-resetting helper, this one only appends. Callers must pass an empty
    ''' builder, and they rely on the alias A in their WHERE clauses.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder)

        With stb
            .Append("SELECT A.IdAlerta")
            .Append("      ,A.FechaAlerta")
            .Append("      ,A.MotivoAlerta")
            .Append("      ,A.Desactivar")
            .Append("      ,A.Partida")
            .AppendLine("           ,A.IdTipoImpuesto")
            .AppendLine("           ,A.IdMunicipio")
            .Append("      ,A.PrioridadAlta")
            .Append("      ,A.IdTipoNotificacion")
            .Append("  FROM AlertasInmobiliario A ")
        End With

    End Sub

    Public Function AlertasInmobiliario_GA() As DataTable

        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .Append("  ORDER BY A.FechaAlerta")

        End With

        Return Me.GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Returns the notification type name as TipoNotificacion instead of its id. When
    ''' ocultarFuturasPromesasDePago is True, alerts of type 10 or 11 are shown only once their day
    ''' has arrived. Other types, and alerts with no type, always appear.
    ''' </summary>
    Public Function AlertasInmobiliario_GA(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, Optional ByVal ocultarFuturasPromesasDePago As Boolean = True) As DataTable

        Dim stb As New StringBuilder("")

        With stb
            .Length = 0

            .Append("SELECT A.IdAlerta")
            .Append("      ,A.FechaAlerta")
            .Append("      ,A.MotivoAlerta")
            .Append("      ,A.Desactivar")
            .Append("      ,A.Partida AS Partida")
            .AppendLine("           ,A.IdTipoImpuesto")
            .AppendLine("           ,A.IdMunicipio")
            .Append("      ,A.PrioridadAlta")
            .Append("      ,T.NombreTipoNotificacion AS TipoNotificacion")
            .Append("  FROM AlertasInmobiliario A")

            .Append("  LEFT JOIN TiposNotificaciones T ON ")
            .Append("      T.IdTipoNotificacion = A.IdTipoNotificacion ")


            .Append("  WHERE A.Partida = " & Partida & " AND A.IdTipoImpuesto = " & IdTipoImpuesto & " AND A.IdMunicipio = " & IdMunicipio)

            If ocultarFuturasPromesasDePago Then
                .Append("  AND ")
                .Append("  (")
                ' AND binds tighter than OR, so this reads (type 10 or 11 and due) OR (other type)
                ' OR (NULL type). For example, a type-10 alert dated tomorrow fails all three
                ' conditions and is hidden.
                .Append("  (A.IdTipoNotificacion = 11 OR A.IdTipoNotificacion = 10) AND (CONVERT(varchar(11), A.FechaAlerta , 120) <=  CONVERT(varchar(11), GETDATE(), 120))")
                .Append("  OR ")
                .Append("  (A.IdTipoNotificacion <> 11 AND A.IdTipoNotificacion <> 10) OR A.IdTipoNotificacion IS NULL")
                .Append("  )")
            End If

            .Append("  ORDER BY A.FechaAlerta")

        End With
        Return Me.GetDataTable(stb.ToString)

    End Function

    Public Function AlertasInmobiliario_G1(ByVal idAlerta As Long) As DataTable
        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendFormat("  WHERE A.IdAlerta = {0}", idAlerta)
        End With

        Return Me.GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Returns non-deactivated alerts with the taxpayer name and the sum of unpaid debt. The INNER
    ''' JOIN on rows where FechaCobro is NULL drops alerts whose partida has no unpaid debt. A
    ''' default date skips its bound, and a type of 0 means any type. For Prioridad, TODAS means
    ''' any, ALTA means 1, and any other text means 0.
    ''' </summary>
    Public Function AlertasInmobiliario_GActivas(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal fechaDesde As Date, _
                                                 ByVal fechaHasta As Date, ByVal idTipoNotificacion As Integer, _
                                                 ByVal TelefonoTenedor As String, ByVal Prioridad As String) As DataTable

        Dim stb As New StringBuilder("")

        With stb

            .AppendLine("SELECT A.IdAlerta")
            .AppendLine("      ,A.FechaAlerta")
            .AppendLine("      ,A.MotivoAlerta")
            .AppendLine("      ,A.Desactivar")
            .AppendLine("      ,A.Partida")
            .AppendLine("      ,A.IdTipoImpuesto")
            .AppendLine("      ,A.IdMunicipio")
            .AppendLine("      ,A.PrioridadAlta")
            .AppendLine("      ,A.IdTipoNotificacion")

            .AppendLine("      ,M.Contribuyente")
            .AppendLine("      ,SUM(D.Deuda) As Deuda  ")

            .AppendLine(" FROM AlertasInmobiliario A ")
            .AppendLine(" INNER JOIN Inmobiliario M ON M.Partida = A.Partida ")
            .AppendLine(" AND M.IdtipoImpuesto = A.IdtipoImpuesto AND M.IdMunicipio = A.IdMunicipio")
            .AppendLine("  INNER JOIN InmobiliarioDeuda D  ON D.Partida = M.Partida AND D.IdMunicipio = M.IdMunicipio AND D.IdtipoImpuesto = M.IdtipoImpuesto ")
            .AppendLine("  AND D.FechaCobro IS null  ")
            .AppendLine(" WHERE A.Desactivar = 0")


            If fechaDesde <> Nothing Then
                ' fechaDesde and fechaHasta are widened to the first and last second of their
                ' days, so both ends include the whole day.
                .AppendFormat(vbTab & "and A.FechaAlerta >= '{0} 00:00:00'", fechaDesde.ToString("yyyyMMdd"))
            End If

            If fechaHasta <> Nothing Then
                .AppendFormat(vbTab & "and A.FechaAlerta <= '{0} 23:59:59'", fechaHasta.ToString("yyyyMMdd"))
            End If

            If idTipoNotificacion <> 0 Then
                .AppendFormat(vbTab & "AND A.IdTipoNotificacion = {0}", idTipoNotificacion)
            End If

            If Prioridad <> "TODAS" Then
                .AppendLine("      AND A.PrioridadAlta = " & IIf(Prioridad = "ALTA", "1", "0").ToString)
            End If

            ' TelefonoTenedor is inserted as raw SQL text. It must be empty or a complete
            ' condition that starts with AND.
            .Append(TelefonoTenedor)

            .AppendFormat(vbTab & "AND M.IdTipoImpuesto = {0} AND  M.IdMunicipio = {1}", IdTipoImpuesto, IdMunicipio)

            ' Every non-aggregated select column must be listed here for SUM(D.Deuda) to be valid.
            .AppendLine(" GROUP BY A.IdAlerta      ,A.FechaAlerta ,A.MotivoAlerta, A.Desactivar, A.Partida, A.IdTipoImpuesto  ,A.IdMunicipio")
            .AppendLine(" ,A.PrioridadAlta ,A.IdTipoNotificacion  ,M.Contribuyente")
            .Append(" ORDER BY A.FechaAlerta")

        End With

        Return Me.GetDataTable(stb.ToString)

    End Function

    Public Function AlertasInmobiliario_GDeUnaPartida(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendFormat(" WHERE A.Partida = {0}", Partida)
            .AppendFormat("  AND A.IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("  AND A.IdMunicipio = {0}", IdMunicipio)
            .AppendLine(" ORDER BY A.FechaAlerta")
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Same filter as AlertasInmobiliario_GDeUnaPartida, restricted to alerts that are not
    ''' deactivated, with no ordering.
    ''' </summary>
    Public Function AlertasInmobiliario_GDeUnaPartidaActivas(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Dim stb As New StringBuilder("")

        With stb
            SelectTexto(stb)
            .AppendFormat(" WHERE A.Partida = {0}", Partida)
            .AppendFormat("  AND A.IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat("  AND A.IdMunicipio = {0}", IdMunicipio)
            .Append(" AND A.Desactivar = 0")
        End With

        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Sets the flag instead of deleting the row. A flagged alert drops out of
    ''' AlertasInmobiliario_GActivas and AlertasInmobiliario_GDeUnaPartidaActivas, and
    ''' BorrarAlertasProximas leaves it alone.
    ''' </summary>
    Public Sub AlertasInmobiliario_UDesactivar(ByVal idAlerta As Long)
        Dim stb As New StringBuilder("")

        With stb
            .Append("UPDATE AlertasInmobiliario")
            .Append("   SET ")
            .AppendFormat("      Desactivar = 1")
            .Append(" WHERE ")
            .AppendFormat("   IdAlerta = {0}", idAlerta)
        End With

        Me.Execute(stb.ToString)
    End Sub

    ''' <summary>
    ''' Returns MAX(IdAlerta) plus 1, for example 42 when the maximum is 41. An empty table gives a
    ''' NULL maximum, so the result is 1. A maximum above Integer.MaxValue makes Integer.Parse
    ''' throw.
    ''' </summary>
    Public Function GetProximoId() As Long
        Dim stb As New StringBuilder("")

        stb.Length = 0
        stb.Append("SELECT MAX(IdAlerta) AS maximo FROM AlertasInmobiliario")

        Dim dt As DataTable = Me.GetDataTable(stb.ToString)

        Dim r As Integer = 0

        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
                r = Integer.Parse(dt.Rows(0)("maximo").ToString) + 1
            Else
                r = 1
            End If
        End If

        Return r

    End Function

    ''' <summary>
    ''' Deletes only active alerts of the partida. With the default FechaAlerta, year 1 fails the
    ''' date test, so all of the partida's active alerts are removed. Otherwise only alerts dated
    ''' from that day onward are removed.
    ''' </summary>
    Public Sub BorrarAlertasProximas(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, _
                                     ByVal IdMunicipio As Integer, _
                                     Optional ByVal FechaAlerta As Date = Nothing)
        Dim stb As New StringBuilder("")
        With stb
            .Append(" DELETE FROM  ")
            .Append(" AlertasInmobiliario ")
            .Append(" WHERE  ")
            .AppendFormat(" Partida = {0} ", Partida)
            .AppendFormat(" AND IdTipoImpuesto = {0}", IdTipoImpuesto)
            .AppendFormat(" AND IdMunicipio = {0}", IdMunicipio)

            .AppendLine("   AND Desactivar = 0 ")

            If FechaAlerta > #1/1/1901# Then
                .AppendFormat("   AND FechaAlerta >= '{0} 00:00:00'", FechaAlerta.ToString("yyyyMMdd"))
            End If

        End With

        Me.Execute(stb.ToString)

    End Sub

    ''' <summary>
    ''' Deletes the listed ids in one statement. An empty list returns early, because it would leave
    ''' an empty WHERE clause. A Nothing list throws at Count.
    ''' </summary>
    Public Sub BorrarAlertas(ByVal alertas As List(Of Long))

        If alertas.Count = 0 Then Return

        Dim stb As New StringBuilder("")
        With stb
            .Append(" DELETE FROM  ")
            .Append(" AlertasInmobiliario ")
            .Append(" WHERE  ")

            For Each a As Long In alertas
                .AppendFormat(" idAlerta = {0} OR", a)
            Next

        End With

        ' Cuts the final OR from the text. For example, ids 3 and 7 give WHERE idAlerta = 3 OR
        ' idAlerta = 7. Repeated ids only repeat a condition.
        Dim strSQL As String = stb.ToString.Substring(0, stb.ToString.Length - 2)

        Me.Execute(strSQL)

    End Sub

#End Region

End Class

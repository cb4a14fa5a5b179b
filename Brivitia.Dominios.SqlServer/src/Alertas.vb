Imports Brivitia.Datos

Public Class Alertas
    Inherits Comunes

    Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value stays inside the '...' literal of the generated SQL,
    ''' so O'Neil becomes O''Neil. A Nothing value is returned unchanged.
    ''' </summary>
    Private Function EscaparComillas(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("'", "''")
    End Function

    Public Sub Alertas_I(ByVal idAlerta As Int64, ByVal fechaAlerta As DateTime, ByVal motivoAlerta As String, ByVal desactivar As Boolean, ByVal idDato As Int64, ByVal prioridadAlta As Boolean, ByVal idTipoNotificacion As Integer)
        ' Reads the column width from the table definition. The reason text is cut to this many
        ' characters before it goes into the statement, so a longer reason does not exceed the
        ' column.
        Dim anchoMotivoAlerta As Integer = Me.GetAnchoCampo("Alertas", "MotivoAlerta")
        Dim sql As New System.Text.StringBuilder("")
        With sql
            .Append("INSERT INTO Alertas")
            .Append("           (IdAlerta")
            .Append("           ,FechaAlerta")
            .Append("           ,MotivoAlerta")
            .Append("           ,Desactivar")
            .Append("           ,IdDato")
            .Append("           ,PrioridadAlta")
            .Append("           ,IdTipoNotificacion")
            .Append(")     VALUES(")
            ' IdAlerta is written explicitly rather than generated, so the caller must pass a
            ' value not already used. GetProximoId returns one above the current maximum.
            .AppendFormat("           {0}", idAlerta)
            .AppendFormat("           ,'{0}'", Me.ObtenerFecha(fechaAlerta, True))
            .AppendFormat("           ,'{0}'", EscaparComillas(Strings.Left(motivoAlerta, anchoMotivoAlerta)))
            .AppendFormat("           ,{0}", Me.GetStringFromBoolean(desactivar))
            .AppendFormat("           ,{0}", idDato)
            .AppendFormat("           ,{0}", Me.GetStringFromBoolean(prioridadAlta))
            ' Zero means no notification type and is stored as NULL rather than 0. The IS NULL
            ' branch of the filtered Alertas_GA keeps such rows.
            If idTipoNotificacion = 0 Then
                .Append("           ,null")
            Else
                .AppendFormat("           ,{0}", idTipoNotificacion)
            End If
            .Append(")")
        End With
        Me.Execute(sql.ToString)
    End Sub

    ''' <summary>
    ''' Overwrites every column of the row with this IdAlerta, so callers must pass all current
    ''' values and not only the changed ones. An id with no row changes nothing.
    ''' </summary>
    Public Sub Alertas_U(ByVal idAlerta As Int64, ByVal fechaAlerta As DateTime, ByVal motivoAlerta As String, ByVal desactivar As Boolean, ByVal idDato As Int64, ByVal prioridadAlta As Boolean, ByVal idTipoNotificacion As Integer)
        Dim anchoMotivoAlerta As Integer = Me.GetAnchoCampo("Alertas", "MotivoAlerta")
        Dim sql As New System.Text.StringBuilder("")
        With sql
            .Append("UPDATE Alertas")
            .Append("   SET ")
            .AppendFormat("      FechaAlerta = '{0}'", Me.ObtenerFecha(fechaAlerta, True))
            .AppendFormat("      ,MotivoAlerta = '{0}'", EscaparComillas(Strings.Left(motivoAlerta, anchoMotivoAlerta)))
            .AppendFormat("      ,Desactivar = {0}", Me.GetStringFromBoolean(desactivar))
            .AppendFormat("      ,IdDato = {0}", idDato)
            .AppendFormat("      ,PrioridadAlta = {0}", Me.GetStringFromBoolean(prioridadAlta))
            If idTipoNotificacion = 0 Then
                .Append("      ,IdTipoNotificacion = null")
            Else
                .AppendFormat("      ,IdTipoNotificacion = {0}", idTipoNotificacion)
            End If

            .Append(" WHERE ")
            .AppendFormat("   IdAlerta = {0}", idAlerta)
        End With
        Me.Execute(sql.ToString)
    End Sub

    Public Sub Alertas_D(ByVal idAlerta As Int64)
        Dim sql As New System.Text.StringBuilder("")
        With sql
            .Append(" DELETE FROM  ")
            .Append(" Alertas  ")
            .Append(" WHERE  ")
            .AppendFormat(" IdAlerta = {0}", idAlerta)
        End With
        Me.Execute(sql.ToString)
    End Sub

    ''' <summary>
    ''' Links an alert to payment promise detail rows found by promise id plus period text. Every
    ''' row matching both gets the same idAlerta.
    ''' </summary>
    Public Sub AddAlertaToDetalle(ByVal idPromesaDePago As Int64, ByVal periodo As String, ByVal idAlerta As Int64)
        Dim sql As New System.Text.StringBuilder("")
        With sql
            .Append("UPDATE PromesasDePagosDetalles")
            .Append("   SET ")
            .AppendFormat("      idAlerta = {0}", idAlerta)
            .Append(" WHERE ")
            .AppendFormat("   idPromesaDePago = {0}", idPromesaDePago)
            .AppendFormat("   AND periodo = '{0}'", EscaparComillas(periodo))
        End With
        Me.Execute(sql.ToString)
    End Sub


    ''' <summary>
    ''' Shared column list and FROM clause ending in alias A and a space. Callers append their own
    ''' WHERE or ORDER BY directly after it.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As System.Text.StringBuilder)
        With stb
            .Append("SELECT A.IdAlerta")
            .Append("      ,A.FechaAlerta")
            .Append("      ,A.MotivoAlerta")
            .Append("      ,A.Desactivar")
            .Append("      ,A.IdDato")
            .Append("      ,A.PrioridadAlta")
            .Append("      ,A.IdTipoNotificacion")
            .Append("  FROM Alertas A ")
        End With
    End Sub

    Public Function Alertas_GA() As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            Me.SelectTexto(stb)
            .Append("  ORDER BY A.FechaAlerta")
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Returns the alerts of one Dato with the notification type name instead of its id. The LEFT
    ''' JOIN keeps alerts whose type is NULL, with an empty TipoNotificacion.
    ''' </summary>
    Public Function Alertas_GA(ByVal idDato As Long, Optional ByVal ocultarFuturasPromesasDePago As Boolean = True) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Length = 0
            .Append("SELECT A.IdAlerta")
            .Append("      ,A.FechaAlerta")
            .Append("      ,A.MotivoAlerta")
            .Append("      ,A.Desactivar")
            .Append("      ,A.IdDato AS Dato")
            .Append("      ,A.PrioridadAlta")
            .Append("      ,T.NombreTipoNotificacion AS TipoNotificacion")
            .Append("  FROM Alertas A")
            .Append("  LEFT JOIN TiposNotificaciones T ON ")
            .Append("      T.IdTipoNotificacion = A.IdTipoNotificacion ")
            .Append("  WHERE A.idDato = " & idDato)
            If ocultarFuturasPromesasDePago Then
                'Solo muestro las promesas de pago que son alertables a la fecha actual o menor. Tambien se consideran alertas todo lo que NO es promesa de pago
                .Append("  AND ")
                ' Inside the parentheses AND binds before OR, so the group reads: (type 10 or 11
                ' and alert day not after today) or (any other type) or (no type). Style 120 cut
                ' to 11 characters keeps only the yyyy-mm-dd part and a space, so the comparison
                ' is by calendar day. A type 10 alert due tomorrow is hidden, while a type 3 alert
                ' due tomorrow is shown.
                .Append("  (")
                .Append("  (A.IdTipoNotificacion = 11 OR A.IdTipoNotificacion = 10) AND (CONVERT(varchar(11), A.FechaAlerta , 120) <=  CONVERT(varchar(11), GETDATE(), 120))")
                .Append("  OR ")
                .Append("  (A.IdTipoNotificacion <> 11 AND A.IdTipoNotificacion <> 10) OR A.IdTipoNotificacion IS NULL")
                .Append("  )")
            End If
            .Append("  ORDER BY A.FechaAlerta")
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function

    Public Function Alertas_G1(ByVal idAlerta As Int64) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            Me.SelectTexto(stb)
            .AppendFormat("  WHERE A.IdAlerta = {0}", idAlerta)
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' The three joins are INNER, so an alert appears only if its Dato, notification type and
    ''' locality all exist. An alert with NULL IdTipoNotificacion never appears here.
    ''' </summary>
    Public Function Alertas_GActivas(ByVal idTipoVehiculo As Integer, ByVal fechaDesde As Date, ByVal fechaHasta As Date, ByVal idLocalidad As Integer, ByVal idTipoNotificacion As Integer, ByVal TelefonoTenedor As String, ByVal Prioridad As String) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            .Append("SELECT A.IdAlerta")
            .Append("      ,A.FechaAlerta")
            .Append("      ,A.MotivoAlerta")
            .Append("      ,A.Desactivar")
            .Append("      ,A.IdDato")
            .Append("      ,D.IdLocalidad")
            .Append("      ,D.Titular")
            .Append("      ,D.PatenteVehiculo")
            .Append("      ,L.NombreLocalidad")
            .Append("      ,A.PrioridadAlta")
            .Append("      ,A.IdTipoNotificacion")
            .Append("       ,TN.NombreTipoNotificacion")
            .Append("      ,D.totalDeuda As Deuda")

            .Append(" FROM Alertas A ")
            .Append(" INNER JOIN Datos D ON D.IdDAto = A.IdDato ")
            .Append(" INNER JOIN TiposNotificaciones TN ON TN.IdTipoNotificacion = A.IdTipoNotificacion ")
            .Append(" INNER JOIN Localidades L ON L.IdLocalidad = D.IdLocalidad ")
            .Append(" WHERE A.Desactivar = 0")

            ' Comparing a Date with Nothing tests against the default date, so an unset Date skips
            ' this bound. The bound starts the day at midnight as yyyyMMdd 00:00:00, and the upper
            ' bound uses 23:59:59 so the whole last day is included.
            If Not fechaDesde = Nothing Then
                .AppendFormat(vbTab & "and A.FechaAlerta >= '{0} 00:00:00'", fechaDesde.ToString("yyyyMMdd"))
            End If
            If Not fechaHasta = Nothing Then
                .AppendFormat(vbTab & "and A.FechaAlerta <= '{0} 23:59:59'", fechaHasta.ToString("yyyyMMdd"))
            End If
            If idLocalidad <> 0 Then
                .AppendFormat(vbTab & "and D.IdLocalidad = {0}", idLocalidad)
            End If
            ' For an Integer, = Nothing means = 0, so zero switches this filter off, just as zero
            ' does for idLocalidad and idTipoVehiculo.
            If Not idTipoNotificacion = Nothing Then
                .AppendFormat(vbTab & "AND A.IdTipoNotificacion = {0}", idTipoNotificacion)
            End If
            If Not idTipoVehiculo = Nothing Then
                .Append("   AND D.idTipoVehiculo = " & idTipoVehiculo.ToString)
            End If

            ' Appended verbatim, so the caller must pass either an empty string or a complete
            ' condition that begins with a space and AND.
            .Append(TelefonoTenedor)

            ' TODAS applies no priority filter, ALTA selects PrioridadAlta = 1, and any other text
            ' selects 0.
            If Prioridad <> "TODAS" Then
                .AppendLine("      AND A.PrioridadAlta = " & IIf(Prioridad = "ALTA", "1", "0").ToString)
            End If

            .Append(" ORDER BY A.FechaAlerta")

        End With
        Return Me.GetDataTable(stb.ToString)
    End Function


    Public Function Alertas_GDeUnDato(ByVal idDato As Int64) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            Me.SelectTexto(stb)
            .AppendFormat(" WHERE A.IdDato = {0}", idDato)
            .AppendLine(" ORDER BY A.FechaAlerta")
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Returns the same rows as Alertas_GDeUnDato limited to alerts not deactivated, without
    ''' ordering.
    ''' </summary>
    Public Function Alertas_GDeUnDatoActivas(ByVal idDato As Int64) As DataTable
        Dim stb As New System.Text.StringBuilder("")
        With stb
            Me.SelectTexto(stb)
            .AppendFormat(" WHERE A.IdDato = {0}", idDato)
            .Append(" AND A.Desactivar = 0")
        End With
        Return Me.GetDataTable(stb.ToString)
    End Function


    ''' <summary>
    ''' Keeps the row but marks it deactivated. The Desactivar = 0 filters then exclude it from the
    ''' active queries, and BorrarAlertasProximas leaves it in place.
    ''' </summary>
    Public Sub Alertas_UDesactivar(ByVal idAlerta As Int64)
        Dim sql As New System.Text.StringBuilder("")
        With sql
            .Append("UPDATE Alertas")
            .Append("   SET ")
            .AppendFormat("      Desactivar = 1")
            .Append(" WHERE ")
            .AppendFormat("   IdAlerta = {0}", idAlerta)
        End With
        Me.Execute(sql.ToString)
    End Sub

    ''' <summary>
    ''' El puntero para insertar nuevas alertas
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetProximoId() As Int64
        ' MAX over IdAlerta + 1 gives one above the highest id, so ids 1, 2 and 7 yield 8. On an
        ' empty table MAX is NULL and the function returns 0.
        Dim id As Int64
        Dim sql As New System.Text.StringBuilder("")
        With sql
            .Append("SELECT max(IdAlerta + 1) as Numero FROM Alertas ")
        End With
        Dim dt As DataTable = Me.GetDataTable(sql.ToString)
        If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0)("Numero")) Then
            id = Int64.Parse(dt.Rows(0)("Numero").ToString)
        Else
            id = 0
        End If
        Return id
    End Function

    ''' <summary>
    ''' Deletes only the active alerts of one Dato, and deactivated ones are kept.
    ''' </summary>
    Public Sub BorrarAlertasProximas(ByVal idDato As Int64, Optional ByVal FechaAlerta As Date = Nothing)
        Dim sql As New System.Text.StringBuilder("")
        With sql
            .Append(" DELETE FROM  ")
            .Append(" Alertas  ")
            .Append(" WHERE  ")
            .AppendFormat(" idDato = {0} ", idDato)
            .AppendLine("   AND Desactivar = 0 ")
            ' The optional date defaults to Nothing, which is the year 1 date and fails this test.
            ' In that case every active alert of the Dato is deleted. With a real date, only
            ' alerts from the start of that day onward are removed.
            If FechaAlerta > #1/1/1901# Then
                .AppendFormat("   AND FechaAlerta >= '{0} 00:00:00'", FechaAlerta.ToString("yyyyMMdd"))
            End If
        End With
        Me.Execute(sql.ToString)

    End Sub

    Public Sub BorrarAlertas(ByVal alertas As List(Of Int64))
        ' An empty list returns before any SQL is built, so no statement ends in a bare WHERE.
        If alertas.Count = 0 Then Return
        Dim Sql As New System.Text.StringBuilder("")
        Dim Str As String
        With Sql
            .Append(" DELETE FROM  ")
            .Append(" Alertas  ")
            .Append(" WHERE  ")
            For Each a As Int64 In alertas
                .AppendFormat(" idAlerta = {0} OR", a)
            Next
        End With
        ' Cuts the trailing OR left by the loop. For ids 5 and 7 the condition becomes ' idAlerta
        ' = 5 OR idAlerta = 7 '.
        Str = Sql.ToString.Substring(0, Sql.ToString.Length - 2)
        Me.Execute(Str)
    End Sub

End Class

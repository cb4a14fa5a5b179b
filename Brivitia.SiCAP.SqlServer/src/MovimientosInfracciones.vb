' Writes and queries infraction movements, which are headers that can carry detail lines and
' visitor links in other tables. Every write runs its SQL with Execute and then passes the same
' text and table name to Sincroniza_I. Reads cover existence checks, the highest id, a date-range
' report and id lists for settlement. Settlement works through PeriodoLiquidacion:
' MarcarLiquidados stamps a period on unsettled rows, and LimpiarLiquidados clears that stamp for
' the same period number. Dates in the WHERE clauses are formatted by ObtenerFecha.
Imports Brivitia.Datos

Public Class MovimientosInfracciones
    Inherits Brivitia.SqlServer.Comunes


    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' The caller supplies IdMovimientoInfraccion. GetUltimoNroMovimiento and ValidarNroMovimiento
    ''' can be used to choose a free id. Each value is appended with a leading comma, so the column
    ''' order here must match the VALUES order.
    ''' </summary>
    Public Sub MovimientosInfracciones_I(ByVal IdMovimientoInfraccion As Integer, ByVal Fecha As Date _
                                        , ByVal idCliente As Int64 _
                                        , ByVal ImporteTotal As Decimal _
                                        , ByVal TipoDocVisitante As String _
                                        , ByVal NroDocVisitante As Integer _
                                        , ByVal PatenteVehiculo As String _
                                        , ByVal Ubicacion As String _
                                        , ByVal Observacion As String)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Length = 0
            .AppendLine("INSERT INTO MovimientosInfracciones ")
            .AppendLine("           (IdMovimientoInfraccion ")
            .AppendLine("           ,Fecha ")
            .AppendLine("           ,idCliente ")
            .AppendLine("           ,ImporteTotal ")
            .AppendLine("           ,TipoDocVisitante ")
            .AppendLine("           ,NroDocVisitante ")
            .AppendLine("           ,PatenteVehiculo ")
            .AppendLine("           ,Ubicacion ")
            .AppendLine("           ,Observacion")
            .AppendLine(") VALUES (")
            .AppendFormat(" {0}", IdMovimientoInfraccion)
            .AppendFormat(" ,'{0}'", ObtenerFecha(Fecha, True))
            .AppendFormat(" ,{0}", idCliente)
            .AppendFormat(" ,{0}", ImporteTotal.ToString(System.Globalization.CultureInfo.InvariantCulture))
            ' When TipoDocVisitante is Nothing, both document columns become NULL, and
            ' NroDocVisitante is ignored even if it is non-zero.
            If TipoDocVisitante IsNot Nothing Then
                .AppendFormat(" ,'{0}'", TipoDocVisitante.Replace("'", "''"))
                .AppendFormat(" ,{0}", NroDocVisitante)
            Else
                .AppendLine(" , null, null")
            End If
            If PatenteVehiculo IsNot Nothing Then
                .AppendFormat(" ,'{0}'", PatenteVehiculo.Replace("'", "''"))
            Else
                .AppendLine(" , null")
            End If
            ' A null Ubicacion or Observacion is stored as an empty string, not as NULL.
            .AppendFormat(" ,'{0}'", If(Ubicacion, "").Replace("'", "''"))
            .AppendFormat(" , '{0}'", If(Observacion, "").Replace("'", "''"))
            .AppendLine(")")
        End With
        Execute(stb.ToString)

        ' Sincroniza_I gets the exact SQL that was just executed. It runs only if Execute returned
        ' without throwing.
        Sincroniza_I(stb.ToString, "MovimientosInfracciones")
    End Sub

    Public Sub MovimientosInfracciones_D(ByVal IdMovimientoInfraccion As Int64)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .AppendLine("DELETE FROM MovimientosInfracciones")
            .AppendLine(" WHERE IdMovimientoInfraccion = " & IdMovimientoInfraccion.ToString)
        End With
        Execute(stb.ToString)

        Sincroniza_I(stb.ToString, "MovimientosInfracciones")
    End Sub

    ''' <summary>
    ''' Deletes the row whose id is one below the current maximum. For example, with a maximum of 50
    ''' it checks for row 49 and deletes it only if that row exists. With an empty table it checks
    ''' for row -1.
    ''' </summary>
    Public Sub MovimientosInfracciones_D_Ultimo()
        Dim Numero As Int64 = GetUltimoNroMovimiento() - 1
        If Existe(Numero) Then
            MovimientosInfracciones_D(Numero)
        End If
    End Sub

    ''' <summary>
    ''' Returns True as soon as any row has this id.
    ''' </summary>
    Public Function Existe(ByVal IdMovimientoInfraccion As Int64) As Boolean
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0

        With stb
            .AppendLine("SELECT IdMovimientoInfraccion FROM MovimientosInfracciones ")
            .AppendLine(" WHERE IdMovimientoInfraccion = " & IdMovimientoInfraccion.ToString)
        End With

        Dim dt As DataTable
        dt = GetDataTable(stb.ToString)
        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Builds a report SELECT with left joins, so a movement with no details, client or visitor
    ''' still appears with NULLs. It produces one row per detail line.
    ''' </summary>
    Private Function SelectInforme() As System.Text.StringBuilder
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0
        With stb
            .AppendLine("SELECT MI.IdMovimientoInfraccion AS Numero")
            .AppendLine("      ,MI.Fecha")
            .AppendLine("      ,P.NombreCliente AS Propietario")
            .AppendLine("      ,MI.idCliente")
            .AppendLine("      ,I.NombreInfraccion")
            .AppendLine("      ,T.NombreTipoInfraccion")
            .AppendLine("      ,MI.importeTotal AS Importe")
            .AppendLine("      ,V.NombreVisitante AS Visitante")
            .AppendLine("      ,MI.Ubicacion")
            .AppendLine("      ,MI.PatenteVehiculo")
            .AppendLine("      ,MI.Observacion")
            .AppendLine("FROM MovimientosInfracciones MI ")
            .AppendLine("LEFT JOIN MovimientosInfraccionesDetalles D ON D.IdMovimientoInfraccion = MI.IdMovimientoInfraccion ")
            .AppendLine("LEFT JOIN Infracciones I ON I.IdInfraccion = D.IdInfraccion ")
            .AppendLine("LEFT JOIN TiposInfracciones T ON T.IdTipoInfraccion = I.IdTipoInfraccion ")
            .AppendLine("LEFT JOIN Clientes P ON P.idCliente = MI.idCliente ")
            .AppendLine("LEFT JOIN Visitantes V ON V.TipoDocVisitante = MI.TipoDocVisitante AND V.NroDocVisitante = MI.NroDocVisitante ")
        End With
        Return stb
    End Function

    ''' <summary>
    ''' Returns one row per detail line, with Importe taken from the detail rather than the header.
    ''' Both date bounds are inclusive. An idCliente of 0 or below returns every client. The builder
    ''' from SelectInforme is cleared before use.
    ''' </summary>
    Public Function GetPorRangoFechas(ByVal Desde As Date, ByVal Hasta As Date, ByVal Periodo As Integer, ByVal idCliente As Int64) As DataTable
        Dim stb As System.Text.StringBuilder = SelectInforme()
        With stb
            .Length = 0
            .AppendLine("SELECT S.Numero, S.fecha, S.Propietario, S.idCliente ,S.IdInfraccion, S.NombreInfraccion, S.NombreTipoInfraccion, S.Importe, S.Visitante, S.Ubicacion, S.PatenteVehiculo, S.Observacion ")
            .AppendLine("FROM (SELECT  ")
            .AppendLine("       MI.IdMovimientoInfraccion as Numero ")
            .AppendLine("       , MI.Fecha ")
            .AppendLine("       , P.NombreCliente AS Propietario ")
            .AppendLine("	     , MI.idCliente ")
            .AppendLine("       ,I.IdInfraccion")
            .AppendLine("       , I.NombreInfraccion ")
            .AppendLine("       , T.NombreTipoInfraccion ")
            .AppendLine("       , D.importeTotal AS Importe ")
            ' Concatenates all linked visitor names, each prefixed with ' / ', and STUFF removes
            ' the first three characters. For names A and B, ' / A / B' becomes 'A / B'. With no
            ' visitors the column is NULL.
            .AppendLine("	     , STUFF((SELECT ' / ' + CAST(V.NombreVisitante AS VARCHAR(MAX))  ")
            .AppendLine("          FROM MovimientosInfraccionesVisitantes MV ")
            .AppendLine("          LEFT JOIN Visitantes V ")
            .AppendLine("			     ON V.NroDocVisitante = MV.NroDocVisitante AND V.TipoDocVisitante = MV.TipoDocVisitante ")
            .AppendLine("          WHERE ")
            .AppendLine("          ( ")
            .AppendLine("              MV.IdMovimientoInfraccion = MI.IdMovimientoInfraccion  ")
            .AppendLine("          ) ")
            .AppendLine("          FOR XML PATH (''))  ")
            .AppendLine("          ,1,3,'') AS Visitante ")
            .AppendLine("	     , MI.Ubicacion ")
            .AppendLine("       , MI.PatenteVehiculo ")
            .AppendLine("       , MI.Observacion ")
            .AppendLine("    FROM MovimientosInfracciones MI ")
            .AppendLine("    LEFT JOIN MovimientosInfraccionesDetalles D ON D.IdMovimientoInfraccion = MI.IdMovimientoInfraccion  ")
            .AppendLine("	  LEFT JOIN Clientes P ON P.idCliente = MI.idCliente ")
            .AppendLine("	  LEFT JOIN Infracciones I ON I.IdInfraccion = D.IdInfraccion  ")
            .AppendLine("	  LEFT JOIN TiposInfracciones T ON T.IdTipoInfraccion = I.IdTipoInfraccion  ")
            .AppendLine("    ) S ")
            .AppendLine("  WHERE ")
            .AppendFormat(" S.Fecha >= '{0}' AND S.Fecha <= '{1}' ", ObtenerFecha(Desde, True), ObtenerFecha(Hasta, True))
            If idCliente > 0 Then
                .AppendFormat(" AND S.idCliente = {0} ", idCliente.ToString)
            End If
        End With
        Return GetDataTable(stb.ToString)

    End Function

    ''' <summary>
    ''' Returns only the movement ids in the inclusive date range for one client. The client filter
    ''' is always applied here, so an idCliente of 0 matches only rows stored with client 0.
    ''' </summary>
    Public Function GetParaLiquidacion(ByVal Desde As Date, ByVal Hasta As Date, ByVal Periodo As Integer, ByVal idCliente As Int64) As DataTable
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .AppendLine("SELECT IdMovimientoInfraccion")
            .AppendLine("  FROM MovimientosInfracciones")
            .AppendLine("  WHERE ")
            .AppendFormat(" Fecha >= '{0}' AND Fecha <= '{1}' ", ObtenerFecha(Desde, True), ObtenerFecha(Hasta, True))
            .AppendFormat(" AND idCliente = {0} ", idCliente.ToString)
        End With
        Return GetDataTable(stb.ToString)
    End Function


    ''' <summary>
    ''' MAX returns NULL on an empty table. That reads back as an empty string, so the method
    ''' returns 0. The value is parsed as Int32 even though ids elsewhere are Int64.
    ''' </summary>
    Public Function GetUltimoNroMovimiento() As Integer
        Dim stb As New System.Text.StringBuilder("")
        Dim dt As DataTable
        Dim retorno As Integer = 0
        stb.Length = 0

        stb.Append("SELECT MAX(IdMovimientoInfraccion) AS Maximo FROM MovimientosInfracciones")

        dt = _da.GetDataTable(stb.ToString)

        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("Maximo").ToString) Then
            retorno = Int32.Parse(dt.Rows(0)("Maximo").ToString)
        End If

        Return retorno
    End Function

    ''' <summary>
    ''' Returns True when the number is still free, and False when a movement with that id already
    ''' exists.
    ''' </summary>
    Public Function ValidarNroMovimiento(ByVal nroMovimientoInfraccion As Integer) As Boolean
        Dim stb As New System.Text.StringBuilder("")
        Dim dt As DataTable
        Dim retorno As Boolean = True
        stb.Length = 0

        stb.Append("SELECT IdMovimientoInfraccion FROM movimientosinfracciones WHERE IdMovimientoInfraccion = " & nroMovimientoInfraccion.ToString)

        dt = _da.GetDataTable(stb.ToString)

        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("IdMovimientoInfraccion").ToString) Then
            retorno = False
        End If

        Return retorno
    End Function

    ''' <summary>
    ''' Stamps the period only on rows still unsettled, so movements already in an earlier period
    ''' keep it. Rows up to and including FechaHasta are affected.
    ''' </summary>
    Public Sub MarcarLiquidados(ByVal FechaHasta As Date, ByVal Periodo As Integer)
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0

        With stb
            .AppendLine("UPDATE MovimientosInfracciones")
            .AppendLine("   SET PeriodoLiquidacion = " & Periodo.ToString)
            .AppendLine(" WHERE PeriodoLiquidacion IS NULL")
            .AppendLine("  AND Fecha <= '" & ObtenerFecha(FechaHasta, True) & "'")
        End With
        Execute(stb.ToString)

        Sincroniza_I(stb.ToString, "MovimientosInfracciones")
    End Sub

    ''' <summary>
    ''' Undoes MarcarLiquidados for one period by setting its rows back to NULL, which makes them
    ''' eligible for the next marking.
    ''' </summary>
    Public Sub LimpiarLiquidados(ByVal Periodo As Integer)
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0

        With stb
            .AppendLine("UPDATE MovimientosInfracciones")
            .AppendLine("   SET PeriodoLiquidacion = NULL")
            .AppendLine(" WHERE PeriodoLiquidacion = " & Periodo.ToString)
        End With
        Execute(stb.ToString)

        Sincroniza_I(stb.ToString, "MovimientosInfracciones")
    End Sub
End Class

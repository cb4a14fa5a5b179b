' Builds SQL text for the boat-services table and for a date-range query over service movements.
' Each write method builds one statement, runs it with the inherited Execute, and then passes the
' same text and the table name to Sincroniza_I. Insert, update and delete all follow that same
' order. The read methods return DataTables: one lists every service with its category name, and
' the other lists movements filtered by date, settlement period and boat. Values are written into
' the text directly: strings with quotes doubled, decimals in invariant culture, and booleans as
' quoted words.
Imports System.Text
Imports Brivitia.Datos

Public Class ServiciosEmbarcaciones
    Inherits Brivitia.CysaBex.SqlServer.Comunes

    Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

#Region "Metodos INSERT/UPDATE/DELETE"

    ''' <summary>
    ''' Inserta un registro en la tabla ServiciosEmbarcaciones
    ''' </summary>
    ''' <param name="idServicioEmbarcacion">Id Servicio</param>
    ''' <param name="nombreServicioEmbarcacion">Nombre del Servicio</param>
    ''' <param name="idRubroServicioEmbarcacion">Id del Rubro</param>
    ''' <param name="precio">Precio</param>
    ''' <param name="activo">Activo</param>
    Sub ServiciosEmbarcaciones_I(ByVal idServicioEmbarcacion As Integer, ByVal nombreServicioEmbarcacion As String, ByVal idRubroServicioEmbarcacion As Integer, ByVal precio As Decimal, ByVal activo As Boolean)
        Dim strSQL As New StringBuilder
        strSQL.Length = 0
        With strSQL
            .AppendLine("INSERT INTO ServiciosEmbarcaciones (")
            .AppendLine("  IdServicioEmbarcacion, ")
            .AppendLine("  NombreServicioEmbarcacion, ")
            .AppendLine("  IdRubroServicioEmbarcacion, ")
            .AppendLine("  Precio, ")
            .AppendLine("  Activo ")
            .AppendLine(") VALUES (")
            .AppendLine(idServicioEmbarcacion.ToString & ", ")
            .AppendLine("'" & Replace(nombreServicioEmbarcacion, "'", "''") & "', ")
            .AppendLine(idRubroServicioEmbarcacion.ToString & ", ")
            ' Invariant culture keeps the decimal point as a dot. Under a comma-decimal culture,
            ' 1234.5 would become 1234,5 and split into two VALUES items.
            .AppendLine(precio.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", ")
            ' Boolean.ToString gives True or False, so the value is sent as the text 'True' or
            ' 'False'. SQL Server converts these strings when the column is bit.
            .AppendLine("'" & activo.ToString & "' ")
            .AppendLine(") ")
        End With
        Execute(strSQL.ToString)
        ' Runs only after Execute returns. It receives the exact INSERT text that ran. If Execute
        ' throws, this line is never reached.
        Sincroniza_I(strSQL.ToString, "ServiciosEmbarcaciones")
    End Sub

    ''' <summary>
    ''' Actualiza un registro en la tabla ServiciosEmbarcaciones
    ''' </summary>
    ''' <param name="idServicioEmbarcacion">Id Servicio</param>
    ''' <param name="nombreServicioEmbarcacion">Nombre del Servicio</param>
    ''' <param name="idRubroServicioEmbarcacion">Id del Rubro</param>
    ''' <param name="precio">Precio</param>
    ''' <param name="activo">Activo</param>
    Sub ServiciosEmbarcaciones_U(ByVal idServicioEmbarcacion As Integer, ByVal nombreServicioEmbarcacion As String, ByVal idRubroServicioEmbarcacion As Integer, ByVal precio As Decimal, ByVal activo As Boolean)
        Dim strSQL As New StringBuilder
        strSQL.Length = 0
        With strSQL
            .AppendLine("UPDATE ServiciosEmbarcaciones ")
            .AppendLine("   SET NombreServicioEmbarcacion = '" & Replace(nombreServicioEmbarcacion, "'", "''") & "'")
            .AppendLine("      ,IdRubroServicioEmbarcacion = " & idRubroServicioEmbarcacion.ToString)
            ' Uses the same invariant formatting as the insert. This matters because the price is
            ' written without quotes.
            .AppendLine("      ,Precio = " & precio.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendLine("      ,Activo = '" & activo.ToString & "' ")
            .AppendLine(" WHERE IdServicioEmbarcacion = " & idServicioEmbarcacion.ToString)
        End With
        Execute(strSQL.ToString)
        ' The update also goes through Sincroniza_I with the full UPDATE text, the same call the
        ' insert and delete use.
        Sincroniza_I(strSQL.ToString, "ServiciosEmbarcaciones")
    End Sub

    ''' <summary>
    ''' Borra un registro en la tabla ServiciosEmbarcaciones
    ''' </summary>
    ''' <param name="idServicioEmbarcacion">Id Servicio</param>
    Sub ServiciosEmbarcaciones_D(ByVal idServicioEmbarcacion As Integer)
        Dim strSQL As New StringBuilder
        With strSQL
            ' Uses Append instead of AppendLine, so both fragments end up on one line. The leading
            ' space in the second fragment keeps WHERE separate from the table name.
            .Append("DELETE FROM ServiciosEmbarcaciones ")
            .Append(" WHERE IdServicioEmbarcacion = " & idServicioEmbarcacion.ToString)
        End With
        Execute(strSQL.ToString)
        Sincroniza_I(strSQL.ToString, "ServiciosEmbarcaciones")
    End Sub

#End Region

    ''' <summary>
    ''' The LEFT JOIN keeps services whose category id has no match in RubrosServiciosEmbarcaciones.
    ''' For those rows, NombreRubroServicioEmbarcacion comes back as NULL.
    ''' </summary>
    Function ServiciosEmbarcaciones_GA() As DataTable
        Dim strSQL As New StringBuilder
        strSQL.Length = 0
        With strSQL
            .AppendLine("SELECT IdServicioEmbarcacion")
            .AppendLine("      ,C.NombreServicioEmbarcacion")
            .AppendLine("      ,C.IdRubroServicioEmbarcacion")
            .AppendLine("      ,R.NombreRubroServicioEmbarcacion")
            .AppendLine("      ,C.Precio")
            .AppendLine("      ,C.Activo ")
            .AppendLine(" FROM ServiciosEmbarcaciones C")
            .AppendLine(" LEFT JOIN RubrosServiciosEmbarcaciones R ON C.IdRubroServicioEmbarcacion = R.IdRubroServicioEmbarcacion ")
            .AppendLine(" ORDER BY C.NombreServicioEmbarcacion")
        End With

        Return GetDataTable(strSQL.ToString)

    End Function


    ''' <summary>
    ''' Returns movements between Desde and Hasta, both inclusive, together with each boat's
    ''' NombreEmbarcacion and Matricula. Results are narrowed by settlement period and optionally by
    ''' boat.
    ''' </summary>
    Public Function GetPorRangoFechas(ByVal Desde As Date, ByVal Hasta As Date, ByVal Periodo As Integer, codigoEmbarcacion As Long) As DataTable

        Dim strSQL As New StringBuilder

        With strSQL
            .Length = 0
            .AppendLine(" SELECT MS.IdMovimientoServicio")
            .AppendLine("       ,MS.Fecha")
            .AppendLine("       ,MS.IdEmbarcacion")
            .AppendLine("       ,E.NombreEmbarcacion")
            .AppendLine("       ,E.Matricula")
            .AppendLine("       ,MS.IdUsuario")
            .AppendLine("       ,MS.ImporteTotal")
            .AppendLine("       ,MS.PeriodoLiquidacion")
            .AppendLine("   FROM MovimientosServicios MS")
            .AppendLine("  INNER JOIN Embarcaciones E ON E.IdEmbarcacion = MS.IdEmbarcacion")
            ' Dates are written as text in yyyyMMdd HH:mm:ss format. Because the comparison
            ' includes the time, a Hasta value at 00:00:00 leaves out movements later on that day.
            .AppendLine(" WHERE MS.Fecha >= '" & Desde.ToString("yyyyMMdd HH:mm:ss") & "'")
            .AppendLine("   AND MS.Fecha <= '" & Hasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            ' Periodo 0 keeps only movements with no settlement period (NULL). A positive value
            ' keeps that exact period. A negative value adds no period filter.
            If Periodo = 0 Then
                .AppendLine("   AND MS.PeriodoLiquidacion IS NULL")
            ElseIf Periodo > 0 Then
                .AppendLine("   AND MS.PeriodoLiquidacion = " & Periodo.ToString)
            End If
            ' A code of 0 or less means all boats. The column name comes from
            ' Columnas.IdEmbarcacion.ToString rather than a literal.
            If codigoEmbarcacion > 0 Then
                .AppendLine("   AND E." & Brivitia.CysaBex.Entidades.Embarcacion.Columnas.IdEmbarcacion.ToString & " = " & codigoEmbarcacion.ToString)
            End If
            ' Movements are returned in date order, oldest first.
            .AppendLine("  ORDER BY MS.Fecha")
        End With

        Return GetDataTable(strSQL.ToString)

    End Function

End Class

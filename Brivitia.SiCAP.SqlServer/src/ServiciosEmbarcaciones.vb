' Maintains the ServiciosEmbarcaciones catalogue with insert, update, delete and a listing joined
' to its rubro names. Each write executes its SQL and then hands the same text to Sincroniza_I.
' GetPorRangoFechas reads MovimientosServicios joined to Embarcaciones instead, filtering by date,
' settlement period and vessel.
Imports Brivitia.Datos

Public Class ServiciosEmbarcaciones
    Inherits Brivitia.SqlServer.Comunes


    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' The caller chooses idServicioEmbarcacion. A null name is stored as an empty string, with
    ''' single quotes doubled.
    ''' </summary>
    Public Sub ServiciosEmbarcaciones_I(ByVal idServicioEmbarcacion As Integer, ByVal nombreServicioEmbarcacion As String, ByVal idRubroServicioEmbarcacion As Integer, ByVal precio As Decimal, ByVal activo As Boolean)
        Dim stb As New System.Text.StringBuilder("")

        stb.Length = 0

        With stb
            .AppendLine("INSERT INTO ServiciosEmbarcaciones (")
            .AppendLine("  IdServicioEmbarcacion, ")
            .AppendLine("  NombreServicioEmbarcacion, ")
            .AppendLine("  IdRubroServicioEmbarcacion, ")
            .AppendLine("  Precio, ")
            .AppendLine("  Activo ")
            .AppendLine(") VALUES (")
            .AppendLine(idServicioEmbarcacion.ToString & ", ")
            .AppendLine("'" & If(nombreServicioEmbarcacion, "").Replace("'", "''") & "', ")
            .AppendLine(idRubroServicioEmbarcacion.ToString & ", ")
            .AppendLine(precio.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", ")
            ' Boolean.ToString writes 'True' or 'False' as a quoted string. SQL Server converts
            ' these strings to bit values 1 and 0.
            .AppendLine("'" & activo.ToString & "' ")
            .AppendLine(") ")
        End With

        Execute(stb.ToString)

        Sincroniza_I(stb.ToString, "ServiciosEmbarcaciones")
    End Sub

    ''' <summary>
    ''' Overwrites every column except the key, using the same quoting rules as the insert.
    ''' </summary>
    Public Sub ServiciosEmbarcaciones_U(ByVal idServicioEmbarcacion As Integer, ByVal nombreServicioEmbarcacion As String, ByVal idRubroServicioEmbarcacion As Integer, ByVal precio As Decimal, ByVal activo As Boolean)
        Dim stb As New System.Text.StringBuilder("")

        stb.Length = 0

        With stb
            .AppendLine("UPDATE ServiciosEmbarcaciones ")
            .AppendLine("   SET NombreServicioEmbarcacion = '" & If(nombreServicioEmbarcacion, "").Replace("'", "''") & "'")
            .AppendLine("      ,IdRubroServicioEmbarcacion = " & idRubroServicioEmbarcacion.ToString)
            .AppendLine("      ,Precio = " & precio.ToString(System.Globalization.CultureInfo.InvariantCulture))
            .AppendLine("      ,Activo = '" & activo.ToString & "' ")
            .AppendLine(" WHERE IdServicioEmbarcacion = " & idServicioEmbarcacion.ToString)
        End With

        Execute(stb.ToString)

        Sincroniza_I(stb.ToString, "ServiciosEmbarcaciones")
    End Sub

    Public Sub ServiciosEmbarcaciones_D(ByVal idServicioEmbarcacion As Integer)
        Dim stb As New System.Text.StringBuilder("")

        With stb
            .Append("DELETE FROM ServiciosEmbarcaciones ")
            .Append(" WHERE IdServicioEmbarcacion = " & idServicioEmbarcacion.ToString)
        End With

        Execute(stb.ToString)

        Sincroniza_I(stb.ToString, "ServiciosEmbarcaciones")
    End Sub

    ''' <summary>
    ''' The left join keeps services whose rubro is missing, with a NULL rubro name. Results are
    ''' sorted by service name.
    ''' </summary>
    Public Function ServiciosEmbarcaciones_GA() As DataTable
        Dim stb As New System.Text.StringBuilder("")
        stb.Length = 0

        With stb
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

        Return GetDataTable(stb.ToString)
    End Function

    ''' <summary>
    ''' Both date bounds are inclusive and written in a yyyyMMdd form. An embarcation code of 0 or
    ''' below includes every vessel. The inner join drops movements whose vessel row is missing.
    ''' </summary>
    Public Function GetPorRangoFechas(ByVal Desde As Date, ByVal Hasta As Date, ByVal Periodo As Integer, ByVal codigoEmbarcacion As Int64) As DataTable
        Dim stb As New System.Text.StringBuilder
        With stb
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
            .AppendLine(" WHERE MS.Fecha >= '" & Desde.ToString("yyyyMMdd HH:mm:ss") & "'")
            .AppendLine("   AND MS.Fecha <= '" & Hasta.ToString("yyyyMMdd HH:mm:ss") & "'")
            ' The value of Periodo selects the filter: 0 returns only unsettled movements, a
            ' positive value returns only that period, and a negative value applies no period
            ' filter.
            If Periodo = 0 Then
                .AppendLine("   AND MS.PeriodoLiquidacion IS NULL")
            ElseIf Periodo > 0 Then
                .AppendLine("   AND MS.PeriodoLiquidacion = " & Periodo.ToString)
            End If
            If codigoEmbarcacion > 0 Then
                .AppendLine("   AND MS.IdEmbarcacion = " & codigoEmbarcacion.ToString)
            End If
            .AppendLine("  ORDER BY MS.Fecha")
        End With

        Return GetDataTable(stb.ToString)
    End Function

End Class

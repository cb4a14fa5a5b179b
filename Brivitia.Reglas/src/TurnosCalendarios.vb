Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' The turns booked on the calendar (table TurnosCalendarios), as the mobile app books them.
''' </summary>
Public Class TurnosCalendarios
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "TurnosCalendarios"
        da = accesoDatos
    End Sub

    ''' <summary>Sets the state of the turn with that unique id, on the caller's connection.</summary>
    Public Sub ActualizaEstadoPorIdUnico(ByVal idTurnoUnico As String, ByVal estado As EstadoTurno)
        SqlServer.EjecutarConParametros(da, "UPDATE TurnosCalendarios SET IdEstadoTurno = @estado WHERE IdTurnoUnico = @id",
                                        "@estado", If(estado Is Nothing, Nothing, CObj(estado.IdEstadoTurno)), "@id", idTurnoUnico)
    End Sub

    ''' <summary>The turns that start in the filters' range (whole days), with the name of their state; the calendar,
    ''' state and boat narrow them where given. The calendar is the application whose turns they are (IdAplicacion).</summary>
    Public Function GetPorRangoFechas(ByVal filtros As Filtros.GetPorRangoFechasFiltros) As DataTable
        Dim sql As String = "SELECT t.IdTurnoUnico, t.FechaDesde, t.FechaHoraLlegada, t.IdCliente, t.NombreCliente, t.IdEmbarcacion, t.NombreEmbarcacion, " &
            "t.IdTipoTurno, t.DestinoLibre, t.CantidadPasajeros, t.IdEstadoTurno, e.NombreEstadoTurno, t.EsEfectivo " &
            "FROM TurnosCalendarios t LEFT JOIN EstadosTurnos e ON e.IdEstadoTurno = t.IdEstadoTurno " &
            "WHERE t.FechaDesde >= @desde AND t.FechaDesde < @hasta"
        Dim pares As New List(Of Object) From {"@desde", filtros.FechaDesde.Date, "@hasta", filtros.FechaHasta.Date.AddDays(1)}
        If filtros.IdCalendario.HasValue Then
            sql &= " AND t.IdAplicacion = @calendario"
            pares.AddRange({"@calendario", filtros.IdCalendario.Value})
        End If
        If filtros.IdEstadoTurno.HasValue Then
            sql &= " AND t.IdEstadoTurno = @estado"
            pares.AddRange({"@estado", filtros.IdEstadoTurno.Value})
        End If
        If filtros.IdEmbarcacion.HasValue Then
            sql &= " AND t.IdEmbarcacion = @embarcacion"
            pares.AddRange({"@embarcacion", filtros.IdEmbarcacion.Value})
        End If
        Return EjecutaConConexion(Function() SqlServer.ConsultarConParametros(da, sql & " ORDER BY t.FechaDesde", pares.ToArray()))
    End Function

End Class

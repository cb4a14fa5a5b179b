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

End Class

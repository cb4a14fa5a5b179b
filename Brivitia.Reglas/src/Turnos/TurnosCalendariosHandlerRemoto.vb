Imports Brivitia.Datos
Imports Brivitia.Entidades

Namespace Turnos.Handlers

    ''' <summary>
    ''' Reads a turn booked from the mobile app, by the unique id its QR code carries.
    ''' </summary>
    Public Class TurnosCalendariosHandlerRemoto
        Inherits Base

        Public Sub New(ByVal accesoDatos As DataAccess)
            NombreEntidad = "TurnosCalendarios"
            da = accesoDatos
        End Sub

        Public Function GetUno(ByVal idTurnoUnico As String, ByVal accion As AccionesSiNoExisteRegistro) As TurnoCalendario
            Return EjecutaConConexion(Function() CargaEntidad(Of TurnoCalendario)(
                SqlServer.ConsultarConParametros(da, "SELECT * FROM TurnosCalendarios WHERE IdTurnoUnico = @id", "@id", idTurnoUnico),
                AddressOf TablaSimple(Of TurnoCalendario).Cargar, Function() New TurnoCalendario, accion, Function() "No existe el turno " & idTurnoUnico))
        End Function

    End Class

End Namespace

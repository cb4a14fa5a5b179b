' Reads a turn's QR payload, loads the turn, checks whether it can be confirmed and marks its
' reservation active. DeserializaCodigoQR turns the JSON text into a ConfirmarTurnoMovilJson.
' ObtenerTurno uses its TurnoId to fetch the TurnoCalendario and refreshes the linked reservation
' inside a transaction. ValidarConfirmarTurnoMovil runs debt and reservation-state checks on a
' connection and collects the outcome in a ValidarConfirmarTurnoMovilResult. ConfirmarTurno then
' sets the reservation to ACTIVA in its own transaction, and each step's output is the input of
' the next.
Option Explicit On
Option Strict On

Imports Brivitia.Datos
Imports Brivitia.Entidades
Imports Brivitia.CysaBex.Entidades
Imports System.Web.Script.Serialization
Imports Brivitia.Reglas.Turnos.Handlers

Public Class ConfirmarTurnoMovil
    Inherits Brivitia.Reglas.Base

    Sub New()
        Me.New(New DataAccess)
    End Sub

    ''' <summary>
    ''' Lets a caller supply the data access, so every Reservas and handler built below shares the
    ''' same connection and transaction.
    ''' </summary>
    Friend Sub New(accesoDatos As DataAccess)
        Me.NombreEntidad = "Turnos"
        Me.da = accesoDatos
    End Sub

    Public Function DeserializaCodigoQR(valor As String) As ConfirmarTurnoMovilJson
        Dim codigoQR As ConfirmarTurnoMovilJson = Nothing

        ' Blank input skips parsing and is rejected by the format check below, so every failure
        ' surfaces with the same message prefix.
        If Not String.IsNullOrWhiteSpace(valor) Then
            Try
                codigoQR = New JavaScriptSerializer().Deserialize(Of ConfirmarTurnoMovilJson)(valor)
            Catch ex As Exception
                ' Wraps parse errors and keeps the original exception as the inner one.
                Throw New Exception($"Error leyendo código QR: {ex.Message}", ex)
            End Try
        End If

        ' JSON that parses but has no TurnoId is rejected as well, because ObtenerTurno needs it.
        If codigoQR Is Nothing OrElse String.IsNullOrEmpty(codigoQR.TurnoId) Then
            Throw New Exception("Error leyendo código QR: Formato del código incorrecto.")
        End If

        Return codigoQR
    End Function

    Public Function ObtenerTurno(turnoWeb As ConfirmarTurnoMovilJson) As TurnoCalendario
        Dim res = New TurnosCalendariosHandlerRemoto(Me.da).GetUno(turnoWeb.TurnoId, AccionesSiNoExisteRegistro.Excepcion)

        ' The reservation is refreshed from the turn inside a transaction, and the same turn
        ' object is then returned.
        Me.EjecutaConTransaccion(
         Sub()
             Call New Reservas(da)._ActualizaDesdeTurno(res)
         End Sub
     )
        Return res
    End Function

    Public Function ValidarConfirmarTurnoMovil(turno As TurnoCalendario) As ValidarConfirmarTurnoMovilResult
        Return EjecutaConConexion(Function() _ValidarConfirmarTurnoMovil(turno))
    End Function

    ''' <summary>
    ''' PuedeConfirmar starts true and each failed check sets it false and adds a message, so
    ''' messages accumulate; a red semaphore on a VENCIDA reservation yields two messages.
    ''' </summary>
    Public Function _ValidarConfirmarTurnoMovil(turno As TurnoCalendario) As ValidarConfirmarTurnoMovilResult
        Dim reglaReserva As Reservas = New Reservas(da)
        ' The semaphore is evaluated for the current user's branch plus the turn's client and
        ' boat.
        Dim semaforo As SemaforoBotado = reglaReserva._GetSemaforoBotado(Usuario.Actual.Sucursal.Id, turno.IdCliente, turno.IdEmbarcacion)

        Dim result = New ValidarConfirmarTurnoMovilResult()
        result.Color = semaforo

        If semaforo = SemaforoBotado.Rojo Then
            result.PuedeConfirmar = False
            result.AgregarMensaje("LA EMBARCACION O EL CLIENTE TIENEN DEUDA. Contacte a administración!!")
        End If

        Dim dtConfirmada = reglaReserva.Get1(turno)

        ' Only the first returned reservation row is inspected.
        If dtConfirmada.Rows.Count > 0 Then
            ' A non-empty IdBoton means the boat was already launched for this turn.
            If Not String.IsNullOrEmpty(dtConfirmada(0)(Reserva.Columnas.IdBoton.ToString).ToString) Then
                result.PuedeConfirmar = False
                result.AgregarMensaje("Su turno fue confirmado y botado")
            End If

            Dim estado = dtConfirmada(0).Field(Of String)(Reserva.Columnas.Estado.ToString)

            ' States other than VENCIDA and ACTIVA leave the result unchanged.
            Select Case estado
                Case Reserva.Estados.VENCIDA.ToString
                    result.PuedeConfirmar = False
                    result.AgregarMensaje("Su turno se encuentra vencido")
                Case Reserva.Estados.ACTIVA.ToString
                    result.PuedeConfirmar = False
                    result.AgregarMensaje("Su reserva ya se encuentra activa")
            End Select
        End If

        Return result
    End Function

    Public Sub ConfirmarTurno(turno As TurnoCalendario)
        Me.EjecutaConTransaccion(
        Sub()
            _ConfirmarTurno(turno)
        End Sub
    )
    End Sub

    Private Sub _ConfirmarTurno(turno As TurnoCalendario)

        Using dtReservas As DataTable = New Reservas(da).Get1(turno.IdTurnoUnico)

            ' Only id, state, boat, client and user name are filled, which is what the state
            ' update receives.
            Dim res As New Reserva
            ' Reads the first row, so at least one reservation must exist for IdTurnoUnico.
            res.IdReserva = dtReservas(0).Field(Of Long)(Reserva.Columnas.IdReserva.ToString)
            res.Estado = Reserva.Estados.ACTIVA.ToString
            res.Embarcacion.IdEmbarcacion = dtReservas(0).Field(Of Long)(Reserva.Columnas.IdEmbarcacion.ToString)
            res.Cliente.IdCliente = dtReservas(0).Field(Of Long)(Entidades.Cliente.Columnas.IdCliente.ToString)
            res.Usuario = Usuario.Actual.Nombre

            Dim regla As New Reservas(da)
            regla._ActualizarEstado(res)

        End Using

    End Sub

    ''' <summary>
    ''' MensajeError is declared as IEnumerable but created as a List, which is what makes the
    ''' ICollection cast in AgregarMensaje succeed.
    ''' </summary>
    Public Class ValidarConfirmarTurnoMovilResult
        Private Property MensajeError As IEnumerable(Of String) = New List(Of String)
        Public Property PuedeConfirmar As Boolean = True
        Public Property Color As SemaforoBotado

        Sub AgregarMensaje(mensaje As String)
            DirectCast(MensajeError, ICollection(Of String)).Add(mensaje)
        End Sub

        Function PrimerMensaje() As String
            Return MensajeError(0)
        End Function

        Function TodosLosMensajes() As String
            ' Comma is the default separator.
            Return TodosLosMensajes(",")
        End Function

        Function TodosLosMensajes(separador As String) As String
            Return String.Join(separador, MensajeError)
        End Function
    End Class

End Class

' Runs a WinForms screen that reads a scanned QR text when Enter is pressed, looks up the booking
' it refers to, fills the read-only fields and colours a traffic-light label from the validation
' result. The booking is shared through txtCodigoQR.Tag, which the lookup sets only when the
' booking can be confirmed and ConfirmaTurno reads and clears. A confirmable booking is confirmed
' at once, and then the BotadosPendientes dialog opens. Otherwise the error is shown and Timer1
' runs a progress-bar countdown whose end calls ConfirmaTurno, which then only resets the screen.
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.Reglas.Reservas
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones

Public Class ConfirmarTurnoMovil
    Inherits BaseForm

    ''' <summary>
    ''' When True, the form closes after the first ConfirmaTurno, whether a booking was confirmed or
    ''' an error countdown ended.
    ''' </summary>
    Public Property CerrarAutomaticamente As Boolean = False

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        Me.InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' F5 and Escape are routed to the toolbar buttons so the shortcuts work even while a text box
    ''' has focus; returning True marks the key as handled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If (keyData = Keys.F5) Then
            Me.tsbRefrescar.PerformClick()
            Return True

        ElseIf (keyData = Keys.Escape) Then
            Me.tsbCerrar.PerformClick()
            Return True

        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub tsbRefrescar_Click(sender As Object, e As EventArgs) Handles tsbRefrescar.Click
        Me.TryCatched(Sub()
                          Refrescar()
                      End Sub)
    End Sub

    Private Sub tsbCerrar_Click(sender As Object, e As EventArgs) Handles tsbCerrar.Click
        Close()
    End Sub

    Private Sub txtCodigoQR_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoQR.KeyDown
        ' Lookup errors are caught here so they show on the label and start the countdown rather
        ' than reaching TryCatched; keys other than Enter are ignored.
        Me.TryCatched(Sub()
                          If e.KeyCode = Keys.Enter Then
                              Try
                                  MostrarError(String.Empty)
                                  BuscarInformacionTurno()
                              Catch ex As Exception
                                  MostrarError(ex.Message)
                                  IniciarContador()
                              End Try
                          End If
                      End Sub)
    End Sub

    ''' <summary>
    ''' An empty or whitespace message hides the label and turns the progress bar green; any other
    ''' text shows the label with a red bar.
    ''' </summary>
    Private Sub MostrarError(mensaje As String)
        lblMensajeError.Text = mensaje
        lblMensajeError.Visible = Not String.IsNullOrWhiteSpace(mensaje)
        prgProgreso.FillAppearance.BackColor = If(lblMensajeError.Visible, Color.Red, Color.Green)
    End Sub

    ''' <summary>
    ''' Stopping the timer stops a pending countdown from calling ConfirmaTurno after the screen has
    ''' been cleared.
    ''' </summary>
    Private Sub Refrescar()
        MostrarError(String.Empty)
        txtCodigoQR.Clear()
        txtCodigoQR.Tag = Nothing
        txtNombreCliente.Clear()
        txtNombreEmbarcacion.Clear()
        txtSalida.Clear()
        txtLlegada.Clear()
        txtPasajeros.Clear()
        txtDestino.Clear()
        lblSemaforoColor.BackColor = Me.BackColor

        Timer1.Stop()
        prgProgreso.Value = prgProgreso.Maximum
    End Sub

    Private Sub BuscarInformacionTurno()
        Dim regla As New Brivitia.CysaBex.Reglas.ConfirmarTurnoMovil
        Dim datos As ConfirmarTurnoMovilJson = regla.DeserializaCodigoQR(txtCodigoQR.Text)
        ' Clearing Tag before the lookup means that if ObtenerTurno or a later step throws, no
        ' stale booking is left for ConfirmaTurno.
        txtCodigoQR.Tag = Nothing

        Dim turno As TurnoCalendario = regla.ObtenerTurno(datos)

        txtNombreCliente.Text = turno.NombreCliente
        txtNombreEmbarcacion.Text = turno.NombreEmbarcacion
        txtSalida.Text = turno.FechaDesde.ToString("HH:mm:ss")
        txtLlegada.Text = If(turno.FechaHoraLlegada.HasValue, turno.FechaHoraLlegada.Value.ToString("dd/MM/yyyy HH:mm:ss"), String.Empty)
        txtPasajeros.Text = turno.CantidadPasajeros.ToString

        Dim destino As Brivitia.Entidades.Destino = New Brivitia.CysaBex.Reglas.Destinos().GetUno(turno.IdDestino)

        ' For a free destination the text stored on the booking is shown instead of the catalogue
        ' name.
        txtDestino.Text = If(destino.EsLibre, turno.DestinoLibre, destino.NombreDestino)

        Dim resultado As Brivitia.CysaBex.Reglas.ConfirmarTurnoMovil.ValidarConfirmarTurnoMovilResult = regla.ValidarConfirmarTurnoMovil(turno)

        ' Any colour other than the four mapped values leaves the label at the form's background
        ' colour.
        lblSemaforoColor.BackColor = If(resultado.Color = SemaforoBotado.Verde, Color.Green,
                                     If(resultado.Color = SemaforoBotado.Amarillo, Color.Yellow,
                                        If(resultado.Color = SemaforoBotado.Rojo, Color.Red,
                                           If(resultado.Color = SemaforoBotado.Azul, Color.Blue, Me.BackColor))))
        ' Only a confirmable booking is stored in Tag, and it is confirmed at once without a
        ' countdown.
        If resultado.PuedeConfirmar Then
            txtCodigoQR.Tag = turno
            ConfirmaTurno()
        Else
            MostrarError(resultado.PrimerMensaje())
            IniciarContador()
        End If
    End Sub

    ''' <summary>
    ''' The bar starts full; each Timer1 tick calls PerformStep, and the countdown ends when Value
    ''' reaches Minimum.
    ''' </summary>
    Private Sub IniciarContador()
        prgProgreso.Value = prgProgreso.Maximum
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.TryCatched(Sub()
                          prgProgreso.PerformStep()
                          ' On the error path Tag is Nothing, so ConfirmaTurno only resets the
                          ' screen.
                          If prgProgreso.Value = prgProgreso.Minimum Then
                              Timer1.Stop()

                              ConfirmaTurno()
                          End If
                      End Sub)
    End Sub

    Private Sub ConfirmaTurno()
        ' Nothing here means validation or the lookup failed, or the booking was already confirmed,
        ' so nothing is confirmed and the screen is only reset.
        If txtCodigoQR.Tag IsNot Nothing Then

            Dim turno As TurnoCalendario = CType(txtCodigoQR.Tag, TurnoCalendario)
            Dim regla As New Brivitia.CysaBex.Reglas.ConfirmarTurnoMovil
            regla.ConfirmarTurno(turno)
            ' Clearing Tag right after confirming stops a second call from confirming the same
            ' booking again.
            txtCodigoQR.Tag = Nothing

            Dim embarcacion As Brivitia.CysaBex.Entidades.Embarcacion = New Brivitia.CysaBex.Reglas.Embarcaciones().GetUno(turno.IdEmbarcacion, False)

            ' The dialog gets the booking's departure date, the vessel's Cama.IdNave and its
            ' IdEmbarcacion, and Using disposes it after it closes.
            Using frm As New BotadosPendientes(turno.FechaDesde, embarcacion.Cama.IdNave, embarcacion.IdEmbarcacion)
                frm.Owner = Me
                frm.ShowDialog()
            End Using
        End If

        ' Runs on both paths, so the screen is ready for the next scan.
        Refrescar()
        If CerrarAutomaticamente Then
            Me.Close()
        End If
    End Sub
End Class

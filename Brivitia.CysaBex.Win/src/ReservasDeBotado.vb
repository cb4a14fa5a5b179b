' Windows form for booking botados of a client's boats. The operator picks a client; the form then
' lists that client's boats in situation ALTA and each boat's existing reservations. A timonel is
' chosen before a reservation is saved, cancelled or deleted. Selecting a client runs
' CargarDatosCliente, which colors a debt semaphore, loads boats and reservations through
' CargarEmbarcaciones and CargarReservas, and may preload the client as timonel. StateForm
' switches between insert and update: double-clicking a reservation row fills the form and sets
' Actualizar, while a refresh or a successful save resets it to Insertar. ValidarReserva must
' accept the form before GrabarReserva writes, and it checks the new times against the rows
' currently bound to dgvReservas.
Imports Brivitia.Controles
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Infragistics.Win

Public Class ReservasDeBotado

#Region "Declaraciones de Variables"
    ''' <summary>
    ''' Helper that fills the destinations combo and prepares the search grids; it is created in
    ''' OnLoad, so every handler that uses it depends on the form having loaded.
    ''' </summary>
    Private _publicos As Publicos
    ''' <summary>
    ''' Carries the selected client id and the boat id whose reservations are shown. Client
    ''' selection and clicks on the boats grid update it; saving, cancelling and the reservation
    ''' ownership test read it.
    ''' </summary>
    Protected _embarcacionCliente As EmbarcacionCliente
    ''' <summary>
    ''' Stays True until OnLoad finishes, so cmbDestinos_SelectedIndexChanged ignores the index
    ''' changes raised while the combo is being filled.
    ''' </summary>
    Private _cargandoPantalla As Boolean = True
    ''' <summary>
    ''' Insertar makes GrabarReserva insert a new row. Actualizar is set by double-clicking a
    ''' reservation and makes GrabarReserva update the id held in txtIdReserva.
    ''' </summary>
    Private StateForm As StateForm = StateForm.Insertar
    ''' <summary>
    ''' Id of the chosen timonel, written by CargarDatosTimonel and reset to 0 by LimpiarCampos.
    ''' ValidarReserva checks the search boxes' Selecciono flags, not this value.
    ''' </summary>
    Private _idTimonel As Long = 0
    ''' <summary>
    ''' Form background captured at load, used to return the semaphore label to its neutral color on
    ''' refresh.
    ''' </summary>
    Private _colorDefault As Color

    ''' <summary>
    ''' Compared with the result of PermiteVtoCarnetTimonel when the timonel's carnet has expired.
    ''' The first value blocks the save and the second only warns; any other result lets the save go
    ''' on with no message.
    ''' </summary>
    Private Const CarnetVtoTimonel_NOPERMITIR As String = "NOPERMITIR"
    Private Const CarnetVtoTimonel_AVISARPERMITIR As String = "AVISARPERMITIR"
    ''' <summary>
    ''' Passed as the second argument of the timonel code search. CargarDatosCliente turns it off
    ''' only around the automatic lookup of the client's own code and restores it afterwards.
    ''' </summary>
    Private _tipoLikeParaTimonel As Boolean = True

#End Region

#Region "Eventos"

    ''' <summary>
    ''' The semaphore label starts with the form color. _cargandoPantalla is cleared last, so
    ''' filling the destinations combo above does not run the destino libre logic.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            _embarcacionCliente = New EmbarcacionCliente
            _publicos = New Publicos
            _publicos.CargaComboDestinos(cmbDestinos)
            txtEstado.Text = "ALTA"
            _colorDefault = Me.BackColor
            lblSemaforoColor.BackColor = _colorDefault
            _cargandoPantalla = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' F4 saves only when the save button is enabled, so the shortcut follows the same state as the
    ''' toolbar. F5 resets the form as the refresh button does.
    ''' </summary>
    Private Sub ReservasDeBotado_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.F4
                If tsbGrabar.Enabled = True Then
                    tsbGrabar.PerformClick()
                End If
            Case Keys.F5
                tsbRefrescar.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' Returns the form to a blank insert state: fields cleared, client search focused, save
    ''' enabled and cancel disabled.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            LimpiarCampos()
            bscCodigoCliente.Focus()
            tsbGrabar.Enabled = True
            tsbCancelar.Enabled = False
            StateForm = StateForm.Insertar
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The Finally re-enables save whether validation fails, the write throws or everything
    ''' succeeds, undoing the disable done inside GrabarReserva.
    ''' </summary>
    Private Sub tsbGrabar_Click(sender As Object, e As EventArgs) Handles tsbGrabar.Click
        Try
            Cursor = Cursors.WaitCursor
            GrabarReserva()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Default
            tsbGrabar.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' In insert mode save is re-enabled afterwards; while a reservation is being edited the save
    ''' button is left as it was.
    ''' </summary>
    Private Sub tsbCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCancelar.Click
        Try
            Cursor = Cursors.WaitCursor
            CancelarReserva()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Default
            If StateForm = StateForm.Insertar Then
                tsbGrabar.Enabled = True
            End If
        End Try
    End Sub

    Private Sub tsbCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCerrar.Click
        Me.Close()
    End Sub

#Region "Eventos bscCliente"


    ''' <summary>
    ''' An empty code box is sent as -1. Text that is not a number makes Long.Parse throw, and the
    ''' message is shown instead of a search. The True argument fills the same slot that the timonel
    ''' search takes from _tipoLikeParaTimonel.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Try
            Dim _clientes As New Reglas.Clientes
            _publicos.PreparaGrillaClientes2(bscCodigoCliente)
            Dim codCliente As Long = -1
            If bscCodigoCliente.Text.Trim.Length > 0 Then
                codCliente = Long.Parse(bscCodigoCliente.Text.Trim)
            End If
            bscCodigoCliente.Datos = _clientes.GetFiltradoPorCodigo(codCliente, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' CargarDatosCliente throws when the client has no boats. The catch shows that message and
    ''' clicks refresh, so a client without boats is not left loaded in the form.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosCliente(e.FilaDevuelta)
                txtCantidadPasajeros.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

            tsbRefrescar.PerformClick()
        End Try
    End Sub

    ''' <summary>
    ''' Searches clients by the typed name, using the same grid preparation as the code search.
    ''' </summary>
    Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
        Try
            Dim _clientes As New Reglas.Clientes
            _publicos.PreparaGrillaClientes2(bscNombreCliente)
            bscNombreCliente.Datos = _clientes.GetFiltradoPorNombre(bscNombreCliente.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same path as the code selection: any failure in CargarDatosCliente, including
    ''' the no-boats case, resets the form.
    ''' </summary>
    Private Sub bscNombreCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs) Handles bscNombreCliente.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosCliente(e.FilaDevuelta)
                txtCantidadPasajeros.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tsbRefrescar.PerformClick()
        End Try
    End Sub
#End Region

#Region "bscTimonel"

    ''' <summary>
    ''' When ReservaPermiteTimonelSinCarnet is set, any client can be picked as timonel; otherwise
    ''' the Timonel variant of the query is used. The code is parsed as in the client search, with
    ''' -1 for an empty box. _tipoLikeParaTimonel is read at the moment of the search, which
    ''' CargarDatosCliente relies on when it changes the flag around its PresionarBoton call.
    ''' </summary>
    Public Sub bscCodigoTimonel_BuscadorClick() Handles bscCodigoTimonel.BuscadorClick
        Try
            Dim _clientes As New Reglas.Clientes
            _publicos.PreparaGrillaClientes2(bscCodigoTimonel)

            Dim codCliente As Long = -1

            If bscCodigoTimonel.Text.Trim.Length > 0 Then
                codCliente = Long.Parse(bscCodigoTimonel.Text.Trim)
            End If

            If Publicos.ReservaPermiteTimonelSinCarnet Then
                bscCodigoTimonel.Datos = _clientes.GetFiltradoPorCodigo(codCliente, _tipoLikeParaTimonel)
            Else
                bscCodigoTimonel.Datos = _clientes.GetFiltradoPorCodigoTimonel(codCliente, _tipoLikeParaTimonel)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the client selection, a failure here only shows the message and keeps the rest of the
    ''' form.
    ''' </summary>
    Private Sub bscCodigoTimonel_BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs) Handles bscCodigoTimonel.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosTimonel(e.FilaDevuelta)
                txtCantidadPasajeros.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Name search that mirrors the code search: the same parameter chooses between all clients and
    ''' the Timonel query.
    ''' </summary>
    Private Sub bscNombreTimonel_BuscadorClick() Handles bscNombreTimonel.BuscadorClick
        Try
            Dim _clientes As New Reglas.Clientes
            _publicos.PreparaGrillaClientes2(bscNombreTimonel)

            If Publicos.ReservaPermiteTimonelSinCarnet Then
                bscNombreTimonel.Datos = _clientes.GetFiltradoPorNombre(bscNombreTimonel.Text)
            Else
                bscNombreTimonel.Datos = _clientes.GetFiltradoPorNombreTimonel(bscNombreTimonel.Text)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the timonel fields but, unlike the code selection, leaves the focus where it is.
    ''' </summary>
    Private Sub bscNombreTimonel_BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs) Handles bscNombreTimonel.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosTimonel(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#End Region

#Region "Metodos"

    ''' <summary>
    ''' Reads IdCliente, code and name from the chosen grid row, then asks for the debt semaphore of
    ''' the current branch and client. The order matters: CargarEmbarcaciones parses the code that
    ''' was just written to bscCodigoCliente.
    ''' </summary>
    Private Sub CargarDatosCliente(ByVal dr As DataGridViewRow)
        _embarcacionCliente.IdCliente = Long.Parse(dr.Cells("IdCliente").Value.ToString)
        bscCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString
        bscNombreCliente.Text = dr.Cells("NombreCliente").Value.ToString
        Dim daoReservas As New Cliente.Reservas
        lblSemaforoColor.Text = String.Empty
        ' The returned code picks the label color. Any value other than the three listed,
        ' including an empty one, shows blue, which GrabarReserva later stores as semaphore 0.
        Dim semaforoPorDeuda = daoReservas.GetSemaforoPorDeuda(Usuario.Actual.Sucursal.IdSucursal, _embarcacionCliente.IdCliente)
        Select Case semaforoPorDeuda
            Case "RESERVASEMAFOROVERDE"
                lblSemaforoColor.BackColor = Color.Green
            Case "RESERVASEMAFOROAMARILLO"
                lblSemaforoColor.BackColor = Color.Yellow
            Case "RESERVASEMAFOROAROJO"
                lblSemaforoColor.BackColor = Color.Red
            Case Else
                lblSemaforoColor.BackColor = Color.Blue
        End Select

        ' The arrival picker is reset to now each time a client is loaded; the departure picker
        ' keeps its value.
        dtpFechaHoraLlegada.Value = Date.Now
        CargarEmbarcaciones()

        ' If timonels without carnet are allowed, or the client has a carnet number, the client is
        ' proposed as its own timonel: its code is copied into the timonel search and the search
        ' is pressed.
        If Publicos.ReservaPermiteTimonelSinCarnet Or Not String.IsNullOrEmpty(New Reglas.Clientes().GetUno(_embarcacionCliente.IdCliente).NumeroCarnetTimonel) Then
            bscCodigoTimonel.Text = bscCodigoCliente.Text
            ' Saving and restoring the flag keeps this automatic lookup from changing the mode
            ' used by later manual timonel searches.
            Dim _esLike As Boolean = _tipoLikeParaTimonel
            _tipoLikeParaTimonel = False
            bscCodigoTimonel.PresionarBoton()
            _tipoLikeParaTimonel = _esLike
        End If

        ' The check comes after the boats are loaded because it reads the grid that
        ' CargarEmbarcaciones fills. The selection handlers turn the exception into a message and
        ' a form reset.
        tsbGrabar.Enabled = True
        If dgvEmbarcaciones.Rows.Count = 0 Then
            Throw New Exception("El Cliente seleccionado NO tiene Embarcaciones Asociadas.")
        End If
    End Sub

    ''' <summary>
    ''' Code and name are copied in every case. The carnet fields are copied only when the row has a
    ''' timonel type; otherwise they are cleared. _idTimonel is set after the branch, so both
    ''' branches assign it.
    ''' </summary>
    Private Sub CargarDatosTimonel(ByVal dr As DataGridViewRow)
        bscCodigoTimonel.Text = dr.Cells("CodigoCliente").Value.ToString
        bscNombreTimonel.Text = dr.Cells("NombreCliente").Value.ToString
        ' Tag keeps the carnet expiry read from the row. It is written before Checked changes so
        ' that chbFechaVencimientoTimonel_CheckedChanged, which restores the picker from Tag when
        ' unticked, sees the right date.
        If Not String.IsNullOrWhiteSpace(dr.Cells("NombreTipoTimonel").Value.ToString) Then
            txtTipoTimonel.Text = dr.Cells("NombreTipoTimonel").Value.ToString
            txtNroCarnet.Text = dr.Cells("NumeroCarnetTimonel").Value.ToString
            ' With a stored expiry the picker is locked and the box unticked, so GrabarReserva
            ' sends ActualizaVtoTimonel False unless the operator ticks it. Without one the box is
            ' ticked and the picker enabled, so the operator enters a date that is sent for
            ' update.
            If Not String.IsNullOrWhiteSpace(dr.Cells("FechaVtoCarnet").Value.ToString()) Then
                dtpFechaVtoCarnet.Value = Date.Parse(dr.Cells("FechaVtoCarnet").Value.ToString.IfNull())
                dtpFechaVtoCarnet.Tag = Date.Parse(dr.Cells("FechaVtoCarnet").Value.ToString())
                chbFechaVencimientoTimonel.Checked = False
                dtpFechaVtoCarnet.Enabled = False
            Else
                dtpFechaVtoCarnet.Value = Today
                dtpFechaVtoCarnet.Tag = Today
                chbFechaVencimientoTimonel.Checked = True
                dtpFechaVtoCarnet.Enabled = True
            End If
        Else
            LimpiarTimonel()
        End If
        _idTimonel = Long.Parse(dr.Cells("IdCliente").Value.ToString)
    End Sub

    ''' <summary>
    ''' Resets every input to its insert-mode default. Grid rows are cleared on the existing
    ''' DataTables instead of replacing the data sources, so the column layouts stay. The client
    ''' group is re-enabled because CargarEmbarcaciones disables it.
    ''' </summary>
    Private Sub LimpiarCampos()
        grbCliente.Enabled = True
        lblSemaforoColor.BackColor = _colorDefault
        lblIdReserva.Visible = False
        txtIdReserva.Visible = False
        ' ValidarReserva compares this value with each row's IdReserva to skip the reservation
        ' being edited.
        txtIdReserva.Text = "0"
        txtCantidadPasajeros.Text = "1"
        dtpFechaHoraSalida.Value = DateTime.Now
        dtpFechaHoraLlegada.Value = DateTime.Now
        cmbDestinos.SelectedIndex = -1
        txtDestinoLibre.Text = String.Empty
        grbEmbarcaciones.Enabled = False
        bscCodigoCliente.Text = String.Empty
        bscCodigoCliente.Selecciono = False

        bscNombreCliente.Text = String.Empty
        bscNombreCliente.Selecciono = False
        chbEsEfectiva.Checked = False
        txtEstado.Text = "ALTA"
        _idTimonel = 0
        If Not dgvEmbarcaciones.DataSource Is Nothing Then
            CType(dgvEmbarcaciones.DataSource, DataTable).Rows.Clear()
        End If
        If Not dgvReservas.DataSource Is Nothing Then
            CType(dgvReservas.DataSource, DataTable).Rows.Clear()
        End If

        ' Clearing the Selecciono flags of both timonel boxes makes ValidarReserva require a new
        ' timonel choice.
        bscCodigoTimonel.Text = String.Empty
        bscCodigoTimonel.Selecciono = False
        bscNombreTimonel.Text = String.Empty
        bscNombreTimonel.Selecciono = False

        LimpiarTimonel()
    End Sub

    ''' <summary>
    ''' Tag is set before the box is unticked, so the change handler restores today if the box was
    ''' ticked. With today as the expiry, ValidarReserva does not treat the carnet as expired.
    ''' </summary>
    Private Sub LimpiarTimonel()
        txtTipoTimonel.Text = String.Empty
        txtNroCarnet.Text = String.Empty
        dtpFechaVtoCarnet.Value = Today
        dtpFechaVtoCarnet.Tag = Today
        chbFechaVencimientoTimonel.Checked = False
    End Sub

    ''' <summary>
    ''' Only boats in situation ALTA (received, as the reception leaves them) are listed.
    ''' grbEmbarcaciones is enabled only when at least one boat comes back.
    ''' </summary>
    Private Sub CargarEmbarcaciones()
        ' Errors are shown here and not rethrown, so CargarDatosCliente goes on to its own
        ' empty-grid check.
        Try
            Dim daoEmbarcaciones As New Reglas.Embarcaciones
            ' The client group is locked once boats load. LimpiarCampos is the only place that
            ' unlocks it, so changing client needs a refresh.
            grbCliente.Enabled = False
            dgvEmbarcaciones.DataSource = daoEmbarcaciones.GetPorCodigoCliente(Long.Parse(bscCodigoCliente.Text), Embarcacion.Situaciones.ALTA.ToString, True)
            Dim columnasVisibles As New Dictionary(Of String, String)
            columnasVisibles.Add("CodigoEmbarcacion", "Código")
            columnasVisibles.Add("NombreEmbarcacion", "Nombre")
            columnasVisibles.Add("NombreTipo", "Tipo")
            columnasVisibles.Add("BotadoRestringidoPrefectura", "Restringido Prefectura")
            ' Columns listed in the dictionary get a Spanish caption and become read-only; every
            ' other column of the first band is hidden.
            For Each col As UltraWinGrid.UltraGridColumn In dgvEmbarcaciones.DisplayLayout.Bands(0).Columns
                If columnasVisibles.ContainsKey(col.Key) Then
                    col.Header.Caption = columnasVisibles(col.Key)
                    col.CellActivation = UltraWinGrid.Activation.NoEdit
                Else
                    col.Hidden = True
                End If
            Next

            ' The first boat becomes active and its reservations are loaded, so dgvReservas starts
            ' out matching the active boat row that GrabarReserva and ValidarReserva read.
            If dgvEmbarcaciones.Rows.Count > 0 Then
                dgvEmbarcaciones.ActiveCell = dgvEmbarcaciones.Rows(0).Cells(0)
                _embarcacionCliente.IdEmbarcacion = Long.Parse(dgvEmbarcaciones.ActiveCell.Row.Cells(Reserva.Columnas.IdEmbarcacion.ToString).Value.ToString)
                CargarReservas()
                grbEmbarcaciones.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds dgvReservas to the reservations of _embarcacionCliente.IdEmbarcacion. In the loop
    ''' only the dictionary keys matter: listed columns stay visible and read-only, and the rest are
    ''' hidden.
    ''' </summary>
    Private Sub CargarReservas()
        Dim daoReservas As New Cliente.Reservas
        dgvReservas.DataSource = daoReservas.GetPorEmbarcacion(_embarcacionCliente.IdEmbarcacion)
        Dim columnasVisibles As New Dictionary(Of String, String)

        columnasVisibles.Add(Reserva.Columnas.IdReserva.ToString(), "Numero")
        columnasVisibles.Add(Entidades.Cliente.Columnas.NombreCliente.ToString(), "Cliente")
        columnasVisibles.Add(Reserva.Columnas.CantidadPasajeros.ToString(), "Pax")
        columnasVisibles.Add(Reserva.Columnas.FechaHoraSalida.ToString(), "Salida")
        columnasVisibles.Add(Reserva.Columnas.FechaHoraLlegada.ToString(), "Llegada")
        columnasVisibles.Add(Destino.Columnas.NombreDestino.ToString(), "Destino")
        columnasVisibles.Add(Reserva.Columnas.DestinoLibre.ToString(), "Destino Libre")
        columnasVisibles.Add(Reserva.Columnas.NombreTimonel.ToString(), "Timonel")
        columnasVisibles.Add(Reserva.Columnas.EsEfectiva.ToString(), "Efect.")
        columnasVisibles.Add(Reserva.Columnas.Estado.ToString(), "Estado")
        columnasVisibles.Add(Reserva.Columnas.Activo.ToString(), "Activo")


        For Each col As UltraWinGrid.UltraGridColumn In dgvReservas.DisplayLayout.Bands(0).Columns
            If columnasVisibles.ContainsKey(col.Key) Then
                col.CellActivation = UltraWinGrid.Activation.NoEdit
            Else
                col.Hidden = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds a Reserva from the inputs plus account data once ValidarReserva has accepted the
    ''' form, then inserts or updates it according to StateForm. On success it reloads the
    ''' reservations, confirms, and resets the form through the refresh button.
    ''' </summary>
    Private Sub GrabarReserva()
        If ValidarReserva() Then
            ' Both buttons are disabled during the write; tsbGrabar_Click re-enables save in its
            ' Finally.
            tsbGrabar.Enabled = False
            tsbCancelar.Enabled = False

            Dim daoCtaCte As New Brivitia.CysaBex.Reglas.CuentasCorrientes
            ' Only the first row of each query is read. Saldo and pending invoices are copied into
            ' the reservation only when present and above zero; otherwise the Reserva keeps its
            ' own values.
            Dim tSaldo As DataTable = daoCtaCte.GetSaldoParaBotado(Usuario.Actual.Sucursal.Id, _embarcacionCliente.IdCliente)
            Dim tCantidadFacturasPendientes As DataTable = daoCtaCte.GetCantFactPendientesClienteParaBotado(Usuario.Actual.Sucursal.Id, _embarcacionCliente.IdCliente)

            Dim daoReservas2 As New Brivitia.CysaBex.Reglas.Reservas
            Dim daoReservas As New Cliente.Reservas
            Dim reservaBotado As New Reserva
            ' The boat id comes from the active row of the boats grid, not from
            ' _embarcacionCliente, so the boat highlighted at save time is the one booked.
            reservaBotado.Embarcacion.IdEmbarcacion = Long.Parse(dgvEmbarcaciones.ActiveRow.Cells("IdEmbarcacion").Value.ToString)
            reservaBotado.Cliente.IdCliente = _embarcacionCliente.IdCliente
            reservaBotado.CantidadPasajeros = Integer.Parse(txtCantidadPasajeros.Text)
            reservaBotado.FechaHoraSalida = dtpFechaHoraSalida.Value
            reservaBotado.FechaHoraLlegada = dtpFechaHoraLlegada.Value
            reservaBotado.DestinoENT.IdDestino = Short.Parse(cmbDestinos.SelectedValue.ToString)
            reservaBotado.DestinoLibre = txtDestinoLibre.Text

            reservaBotado.EsEfectiva = CBool(chbEsEfectiva.Checked)
            ' An effective reservation is saved as ACTIVA, any other as ALTA.
            reservaBotado.Estado = CStr(IIf(CBool(chbEsEfectiva.Checked), "ACTIVA", "ALTA")).ToString
            reservaBotado.Activo = True
            reservaBotado.Timonel.IdCliente = _idTimonel
            ' Unticked, the expiry sent is today and ActualizaVtoTimonel is False. Ticked, the
            ' picker date is sent and ActualizaVtoTimonel is True.
            reservaBotado.ActualizaVtoTimonel = chbFechaVencimientoTimonel.Checked
            If chbFechaVencimientoTimonel.Checked Then
                reservaBotado.Timonel.FechaVtoCarnet = dtpFechaVtoCarnet.Value
            Else
                reservaBotado.Timonel.FechaVtoCarnet = Today
            End If
            reservaBotado.Usuario = Usuario.Actual.Nombre

            If Not String.IsNullOrEmpty(tSaldo.Rows(0)("Saldo").ToString) AndAlso Decimal.Parse(tSaldo.Rows(0)("Saldo").ToString) > 0 Then
                reservaBotado.SaldoCtaCte = Decimal.Parse(tSaldo.Rows(0)("Saldo").ToString)
            End If

            If Not String.IsNullOrEmpty(tCantidadFacturasPendientes.Rows(0)("CantFactPend").ToString) AndAlso Integer.Parse(tCantidadFacturasPendientes.Rows(0)("CantFactPend").ToString) > 0 Then
                reservaBotado.CantidadFactPendientes = Integer.Parse(tCantidadFacturasPendientes.Rows(0)("CantFactPend").ToString)
            End If

            ' The semaphore is stored as the ARGB value of the label color for green, yellow or
            ' red. Any other label color, such as the blue fallback or the default form color,
            ' leaves it at 0.
            Dim semaforo As Integer
            Select Case lblSemaforoColor.BackColor
                Case Color.Green : semaforo = Color.Green.ToArgb
                Case Color.Yellow : semaforo = Color.Yellow.ToArgb
                Case Color.Red : semaforo = Color.Red.ToArgb
            End Select
            reservaBotado.Semaforo = semaforo

            ' Only the insert path may print a receipt, and only when
            ' ReservaDeBotadosEmiteComprobante is set.
            If StateForm = StateForm.Insertar Then
                daoReservas.Insertar(reservaBotado)
                If Brivitia.CysaBex.Reglas.Publicos.CargosConceptos.ReservaDeBotadosEmiteComprobante Then
                    Dim imp = New Brivitia.CysaBex.Win.ImpresionBotadoExpress()
                    imp.ImprimeBotado(reservaBotado)
                End If
            Else
                ' The id is read from txtIdReserva, which holds the reservation that was
                ' double-clicked.
                reservaBotado.IdReserva = Long.Parse(txtIdReserva.Text)

                daoReservas.Actualizar(reservaBotado)
            End If
            CargarReservas()
            MessageBox.Show("¡¡ Reserva de Botado Grabada Exitosamente !!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tsbRefrescar.PerformClick()

        End If
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order. The first failure shows its message, focuses the offending
    ''' control and returns False. Some checks ask Yes/No and fail only on No. The final loop
    ''' compares the new times with the rows bound to dgvReservas.
    ''' </summary>
    Private Function ValidarReserva() As Boolean
        Dim sistemaActual As Sistema = Publicos.GetSistema()
        Dim daoEmbarcacion As New Reglas.Embarcaciones
        Dim embarcacionSeleccionada = daoEmbarcacion.GetUno(Long.Parse(dgvEmbarcaciones.ActiveRow.Cells("IdEmbarcacion").Value.ToString))

        ' A boat whose cama id is 0 has no cama assigned and cannot be booked.
        If (embarcacionSeleccionada.Cama.IdCama = 0) Then
            MessageBox.Show("La embarcacion no posee Cama asignada.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If


        ' The departure date may not pass the expiry date of the record returned by
        ' Publicos.GetSistema.
        If dtpFechaHoraSalida.Value.Date > sistemaActual.FechaVencimiento Then
            MessageBox.Show("La Fecha es Mayor a la Validez del Sistema, el " & sistemaActual.FechaVencimiento.ToString("dd/MM/yyyy") & ".", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            dtpFechaHoraSalida.Focus()
            Return False
        End If

        ' A departure before today is allowed only after the operator confirms it.
        If dtpFechaHoraSalida.Value.Date < Date.Now.Date Then
            If MessageBox.Show("La Fecha de Salida es Menor al dia Actual. ¿Desde continuar igualmente?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                dtpFechaHoraSalida.Focus()
                Return False
            End If
        End If

        ' The trip must last at least 60 whole minutes. A departure at 10:00 with arrival at 10:45
        ' gives 45 and is rejected; an arrival before the departure gives a negative value and is
        ' rejected too.
        If DateDiff(DateInterval.Minute, dtpFechaHoraSalida.Value, dtpFechaHoraLlegada.Value) < 60 Then
            MessageBox.Show("El Tiempo Menor del Viaje debe ser 60 Minutos.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            dtpFechaHoraSalida.Focus()
            Return False
        End If

        ' fechaMaxima is the last second of the day that lies ReservaCantidadDiasLlegada days
        ' after today. With 3 days on 10/05 it is 13/05 23:59:59. Later arrivals need
        ' confirmation.
        Dim diasPorSobreLaVigencia = Brivitia.CysaBex.Reglas.Publicos.ReservaCantidadDiasLlegada
        Dim fechaMaxima = Date.Today.AddDays(diasPorSobreLaVigencia).AddDays(1).AddSeconds(-1)
        If dtpFechaHoraLlegada.Value > fechaMaxima Then
            If MessageBox.Show($"La fecha de llegada es posterior al día {fechaMaxima:dd/MM/yyyy} ({diasPorSobreLaVigencia} días). ¿Está seguro?",
                               Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                dtpFechaHoraLlegada.Focus()
                Return False
            End If
        End If

        ' A combo with no selection fails here, before the destino libre checks.
        If cmbDestinos.SelectedValue Is Nothing Then
            MessageBox.Show("Debe Informar un Destino.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            cmbDestinos.Focus()
            Return False
        End If

        ' txtDestinoLibre is enabled only for destinations marked EsLibre, so free text is
        ' required just for those.
        If (txtDestinoLibre.Enabled And String.IsNullOrEmpty(txtDestinoLibre.Text.Trim)) Then
            MessageBox.Show("Debe Informar un Destino Libre.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtDestinoLibre.Focus()
            Return False
        End If

        If txtDestinoLibre.Enabled And String.IsNullOrEmpty(txtDestinoLibre.Text.Trim.ToString) Then
            MessageBox.Show("Debe Informar un Destino Libre.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtDestinoLibre.Focus()
            Return False
        End If

        ' A timonel counts as chosen when either search box has its Selecciono flag set;
        ' LimpiarCampos clears both.
        If Not bscCodigoTimonel.Selecciono And Not bscNombreTimonel.Selecciono Then
            MessageBox.Show("Debe Ingresar un Timonel.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            bscCodigoTimonel.Focus()
            Return False
        End If

        ' The Prefectura restriction is read from the active boat row, and answering Yes overrides
        ' it.
        If Boolean.Parse(dgvEmbarcaciones.ActiveRow.Cells("BotadoRestringidoPrefectura").Value.ToString) Then
            If MessageBox.Show("La embarcación seleccionada tiene restringido el botado por Prefectura. ¿Desea botar la misma de todas maneras?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                dgvEmbarcaciones.Focus()
                Return False
            End If
        End If

        ' The carnet counts as expired when today is later than the picker value; a timonel
        ' cleared by LimpiarTimonel carries today and passes. What follows depends on
        ' PermiteVtoCarnetTimonel compared with the two constants.
        If CDate(Today) > dtpFechaVtoCarnet.Value Then
            Select Case Brivitia.CysaBex.Reglas.Publicos.PermiteVtoCarnetTimonel()
                Case CarnetVtoTimonel_NOPERMITIR
                    Me.ShowMessage("El Cliente posee Carnet de Timonel Vencido.  Por favor Contactarse con Administracion.")
                    bscCodigoTimonel.Focus()
                    Return False
                Case CarnetVtoTimonel_AVISARPERMITIR
                    Me.ShowMessage("ATENCION: El Cliente posee Carnet de Timonel Vencido.")
            End Select
        End If


        Dim daoParametros As New Reglas.Parametros
        ' Minimum gap, in minutes, required between this reservation and any other counted
        ' reservation.
        Dim diferenciaEntreSalidas As Double = Publicos.ReservaTiempoEntreSalidas

        ' Rows of other boats are skipped, and so is the row whose id equals txtIdReserva (the
        ' reservation being edited). Among the remaining rows only states ALTA, ACTIVA, BOTADO and
        ' FINALIZADA block, so cancelled or inactive reservations do not.
        For Each Rs As DataRow In CType(dgvReservas.DataSource, DataTable).Rows
            If CBool(Long.Parse(Rs("IdEmbarcacion").ToString) <> Long.Parse(dgvEmbarcaciones.ActiveRow.Cells("IdEmbarcacion").Value.ToString)) Or
                CBool(Long.Parse(Rs(Reserva.Columnas.IdReserva.ToString).ToString()) = Long.Parse(txtIdReserva.Text)) Then
                Continue For
            End If
            Select Case Rs(Reserva.Columnas.Estado.ToString).ToString()
                Case "ALTA", "ACTIVA", "BOTADO", "FINALIZADA"
                    ' First test: the new departure or the new arrival falls inside an existing
                    ' interval. Bounds are inclusive, so a departure exactly at another
                    ' reservation's arrival conflicts.
                    If (dtpFechaHoraSalida.Value >= Date.Parse(Rs(Reserva.Columnas.FechaHoraSalida.ToString).ToString) And dtpFechaHoraSalida.Value <= Date.Parse(Rs(Reserva.Columnas.FechaHoraLlegada.ToString).ToString)) _
                        Or (dtpFechaHoraLlegada.Value >= Date.Parse(Rs(Reserva.Columnas.FechaHoraSalida.ToString).ToString) And dtpFechaHoraLlegada.Value <= Date.Parse(Rs(Reserva.Columnas.FechaHoraLlegada.ToString).ToString)) Then
                        MessageBox.Show("Existe una reserva que coincide parcialmente en fecha y hora: Nº " & Rs(Reserva.Columnas.IdReserva.ToString).ToString & ", de " & Date.Parse(Rs(Reserva.Columnas.FechaHoraSalida.ToString).ToString).ToString("dd/MM/yyyy HH:mm") & " a " & Date.Parse(Rs(Reserva.Columnas.FechaHoraLlegada.ToString).ToString).ToString("dd/MM/yyyy HH:mm"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        dtpFechaHoraSalida.Focus()
                        Return False
                    ElseIf (Date.Parse(Rs(Reserva.Columnas.FechaHoraSalida.ToString).ToString) >= dtpFechaHoraSalida.Value And Date.Parse(Rs(Reserva.Columnas.FechaHoraSalida.ToString).ToString) <= dtpFechaHoraLlegada.Value) _
                        Or (Date.Parse(Rs(Reserva.Columnas.FechaHoraLlegada.ToString).ToString) >= dtpFechaHoraSalida.Value And Date.Parse(Rs(Reserva.Columnas.FechaHoraLlegada.ToString).ToString) <= dtpFechaHoraLlegada.Value) Then
                        ' The second test catches an existing reservation that lies wholly inside
                        ' the new one, which the first test misses: an existing 11:00 to 12:00
                        ' against a new 10:00 to 13:00.
                        MessageBox.Show("Existe una reserva que coincide parcialmente en fecha y hora: Nº " & Rs(Reserva.Columnas.IdReserva.ToString).ToString & ", de " & Date.Parse(Rs(Reserva.Columnas.FechaHoraSalida.ToString).ToString).ToString("dd/MM/yyyy HH:mm") & " a " & Date.Parse(Rs(Reserva.Columnas.FechaHoraLlegada.ToString).ToString).ToString("dd/MM/yyyy HH:mm"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        dtpFechaHoraSalida.Focus()
                        Return False
                    ElseIf dtpFechaHoraSalida.Value.AddMinutes(-diferenciaEntreSalidas) >= Date.Parse(Rs(Reserva.Columnas.FechaHoraSalida.ToString).ToString) And dtpFechaHoraSalida.Value.AddMinutes(-diferenciaEntreSalidas) <= Date.Parse(Rs(Reserva.Columnas.FechaHoraLlegada.ToString).ToString) Then
                        ' Gap test on the departure. With a 30-minute gap and an existing 10:00 to
                        ' 12:00, a new 12:20 to 14:00 moves its departure back to 11:50, which is
                        ' inside the existing interval, so it is rejected.
                        MessageBox.Show("No se Respeta la Diferencia entre Salidas (" & diferenciaEntreSalidas.ToString & " min) con la Reserva: " & Rs(Reserva.Columnas.IdReserva.ToString).ToString & ", Llegada: " & Date.Parse(Rs(Reserva.Columnas.FechaHoraLlegada.ToString).ToString).ToString("dd/MM/yyyy HH:mm"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        dtpFechaHoraSalida.Focus()
                        Return False
                    ElseIf dtpFechaHoraLlegada.Value.AddMinutes(diferenciaEntreSalidas) >= Date.Parse(Rs(Reserva.Columnas.FechaHoraSalida.ToString).ToString) And dtpFechaHoraLlegada.Value.AddMinutes(diferenciaEntreSalidas) <= Date.Parse(Rs(Reserva.Columnas.FechaHoraLlegada.ToString).ToString) Then
                        ' Mirror test on the arrival. A new 08:00 to 09:40 moves its arrival
                        ' forward to 10:10, which is inside 10:00 to 12:00, so it is rejected.
                        MessageBox.Show("No se Respeta la Diferencia entre Salidas (" & diferenciaEntreSalidas.ToString & " min) con la Reserva: " & Rs(Reserva.Columnas.IdReserva.ToString).ToString & ", Salida: " & Date.Parse(Rs(Reserva.Columnas.FechaHoraSalida.ToString).ToString).ToString("dd/MM/yyyy HH:mm"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        dtpFechaHoraLlegada.Focus()
                        Return False
                    End If
            End Select


        Next

        ' Reached only when no counted reservation conflicts.
        Return True
    End Function

    ''' <summary>
    ''' Cancels the reservation selected in dgvReservas, not the one loaded in the form, and records
    ''' the state change with the loaded client as operating client.
    ''' </summary>
    Private Sub CancelarReserva()
        Try
            If Not ValidarEstado("Cancelar") Then
                Exit Sub
            End If
            Dim fila As UltraWinGrid.UltraGridRow = dgvReservas.Selected.Rows(0)
            Dim daoReservas As New Cliente.Reservas
            Dim reservaBotado As New Reserva
            Dim reservaEstado As New ReservaEstado
            reservaBotado.IdReserva = Long.Parse(fila.Cells(Reserva.Columnas.IdReserva.ToString).Value.ToString)
            reservaBotado.Estado = "CANCELADA"
            reservaBotado.Embarcacion.IdEmbarcacion = Long.Parse(fila.Cells(Reserva.Columnas.IdEmbarcacion.ToString).Value.ToString)

            reservaEstado.IdReserva = reservaBotado.IdReserva
            reservaEstado.IdClienteOperacion = Me._embarcacionCliente.IdCliente
            reservaEstado.Estado = reservaBotado.Estado
            reservaEstado.Usuario = Usuario.Actual.Nombre
            daoReservas.ActualizarEstado2(reservaBotado, reservaEstado)
            MessageBox.Show("¡¡ Reserva de Botado Cancelada Exitosamente !!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            CargarReservas()


            ' While editing or inserting with save enabled, the whole form is refreshed.
            ' Otherwise, as after a double-click on another client's reservation, save is
            ' re-enabled and the mode returns to insert without clearing the fields.
            If (tsbGrabar.Enabled = True) Then
                tsbRefrescar.PerformClick()
            Else
                tsbGrabar.Enabled = True
                StateForm = StateForm.Insertar
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Enables the free-text destination only for destinations whose EsLibre flag is set; the cast
    ''' expects the combo items to be Destino objects.
    ''' </summary>
    Private Sub cmbDestinos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDestinos.SelectedIndexChanged
        If Not _cargandoPantalla Then
            If Not cmbDestinos.SelectedIndex = -1 Then
                txtDestinoLibre.Enabled = CType(cmbDestinos.SelectedItem, Destino).EsLibre
            Else
                txtDestinoLibre.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared by cancel, modify and delete. It needs a selected row, checks only the first one, and
    ''' rejects reservations in BOTADO or FINALIZADA.
    ''' </summary>
    Private Function ValidarEstado(ByVal accion As String) As Boolean
        If dgvReservas.Selected.Rows.Count <= 0 Then
            MessageBox.Show("Debe seleccionar un reserva para " & accion, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            dgvReservas.Focus()
            Return False
        End If
        Dim fila As UltraWinGrid.UltraGridRow = dgvReservas.Selected.Rows(0)

        If (fila.Cells(Reserva.Columnas.Estado.ToString).Value.ToString = "BOTADO") Or
            (fila.Cells(Reserva.Columnas.Estado.ToString).Value.ToString = "FINALIZADA") Then
            MessageBox.Show("La Reserva no se puede " + accion + " porque está en Estado: " & fila.Cells(Reserva.Columnas.Estado.ToString).Value.ToString, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            dgvReservas.Focus()
            Return False
        End If
        Return True
    End Function

#End Region

#Region "Grilla"

    ''' <summary>
    ''' The double-clicked row is selected first so that ValidarEstado checks it. StateForm becomes
    ''' Actualizar before the ownership test, so it stays Actualizar in all three outcomes.
    ''' </summary>
    Private Sub dgvReservas_DoubleClickRow(sender As Object, e As UltraWinGrid.DoubleClickRowEventArgs) Handles dgvReservas.DoubleClickRow
        Try
            dgvReservas.Rows(e.Row.Index).Selected = True
            If Not ValidarEstado("Modificar") Then
                Exit Sub
            End If
            StateForm = StateForm.Actualizar
            ' A reservation of the loaded client is copied into the form for editing. Setting
            ' cmbDestinos.SelectedIndex fires the change handler, which enables txtDestinoLibre
            ' where needed before its text is filled.
            If _embarcacionCliente.IdCliente = Long.Parse(e.Row.Cells(Reserva.Columnas.IdCliente.ToString).Value.ToString) Then
                txtCantidadPasajeros.Text = e.Row.Cells(Reserva.Columnas.CantidadPasajeros.ToString).Value.ToString
                dtpFechaHoraSalida.Value = Date.Parse(e.Row.Cells(Reserva.Columnas.FechaHoraSalida.ToString).Value.ToString)
                dtpFechaHoraLlegada.Value = Date.Parse(e.Row.Cells(Reserva.Columnas.FechaHoraLlegada.ToString).Value.ToString)

                ' The combo's list is walked to find the index of the row's destination; if none
                ' matches, the current selection is kept.
                Dim i As Integer = 0
                For Each Dest As Brivitia.Entidades.Destino In CType(cmbDestinos.DataSource, List(Of Brivitia.Entidades.Destino))
                    If Dest.IdDestino = Long.Parse(e.Row.Cells(Destino.Columnas.IdDestino.ToString).Value.ToString) Then
                        cmbDestinos.SelectedIndex = i
                        Exit For
                    End If
                    i = i + 1
                Next

                txtDestinoLibre.Text = e.Row.Cells(Reserva.Columnas.DestinoLibre.ToString).Value.ToString
                chbEsEfectiva.Checked = Boolean.Parse(e.Row.Cells(Reserva.Columnas.EsEfectiva.ToString).Value.ToString)
                txtEstado.Text = e.Row.Cells(Reserva.Columnas.Estado.ToString).Value.ToString

                ' The timonel's code is looked up by id and the code search is pressed, the same
                ' path CargarDatosCliente uses.
                bscCodigoTimonel.Text = New Reglas.Clientes().GetUno(Long.Parse(e.Row.Cells(Reserva.Columnas.IdTimonel.ToString).Value.ToString)).CodigoCliente.ToString
                bscCodigoTimonel.PresionarBoton()
                lblIdReserva.Visible = True
                txtIdReserva.Visible = True
                txtIdReserva.Text = e.Row.Cells(Reserva.Columnas.IdReserva.ToString).Value.ToString
                tsbGrabar.Enabled = True
                tsbCancelar.Enabled = True
            ElseIf dgvEmbarcaciones.ActiveCell.Row.Cells.Item("NombreTipo").Value.ToString = "TITULAR" Then
                tsbCancelar.Enabled = True
                tsbGrabar.Enabled = False
            Else
                tsbCancelar.Enabled = False
                tsbGrabar.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the selected reservation INACTIVA and calls Borrar, then ActualizarEstado. Unlike
    ''' cancelling, it keeps the form as it is and only reloads the grid.
    ''' </summary>
    Private Sub tsbBorrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBorrar.Click
        Try
            If Not ValidarEstado("Eliminar") Then
                Exit Sub
            End If
            Dim fila As UltraWinGrid.UltraGridRow = dgvReservas.Selected.Rows(0)
            Dim daoReservas As New Cliente.Reservas
            Dim reservaBotado As New Reserva
            reservaBotado.IdReserva = Long.Parse(fila.Cells(Reserva.Columnas.IdReserva.ToString).Value.ToString)
            reservaBotado.Estado = "INACTIVA"
            reservaBotado.Embarcacion.IdEmbarcacion = Long.Parse(fila.Cells(Reserva.Columnas.IdEmbarcacion.ToString).Value.ToString)

            reservaBotado.Usuario = Usuario.Actual.Nombre
            daoReservas.Borrar(reservaBotado)
            daoReservas.ActualizarEstado(reservaBotado)
            MessageBox.Show("¡¡ Reserva de Botado Borrada Exitosamente !!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            CargarReservas()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbActivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub dgvEmbarcaciones_Click(sender As Object, e As EventArgs) Handles dgvEmbarcaciones.Click
    End Sub

    ''' <summary>
    ''' Clicking any cell makes that row's boat current and reloads the reservations grid, which
    ''' ValidarReserva then checks against.
    ''' </summary>
    Private Sub dgvEmbarcaciones_ClickCell(sender As Object, e As UltraWinGrid.ClickCellEventArgs) Handles dgvEmbarcaciones.ClickCell
        _embarcacionCliente.IdEmbarcacion = Long.Parse(dgvEmbarcaciones.ActiveCell.Row.Cells("IdEmbarcacion").Value.ToString)
        CargarReservas()
    End Sub

    Private Sub dgvEmbarcaciones_InitializeLayout(sender As Object, e As UltraWinGrid.InitializeLayoutEventArgs) Handles dgvEmbarcaciones.InitializeLayout
    End Sub

    ''' <summary>
    ''' A row index of -1 is ignored. Unlike ClickCell, this only updates the boat id and does not
    ''' reload the reservations.
    ''' </summary>
    Private Sub dgvEmbarcaciones_ClickCellButton(sender As Object, e As UltraWinGrid.CellEventArgs) Handles dgvEmbarcaciones.ClickCellButton
        If Not (e.Cell.Row.Index = -1) Then
            _embarcacionCliente.IdEmbarcacion = Long.Parse(dgvEmbarcaciones.Rows(e.Cell.Row.Index).Cells(Reserva.Columnas.IdEmbarcacion.ToString).Value.ToString)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Ticked, the picker is enabled and set to today so a new expiry can be entered. Unticked, it
    ''' is disabled and returns to the date in Tag. With Tag at 15/03, ticking gives today and
    ''' unticking gives back 15/03.
    ''' </summary>
    Private Sub chbFechaVencimientoTimonel_CheckedChanged(sender As Object, e As EventArgs) Handles chbFechaVencimientoTimonel.CheckedChanged
        Dim chequear As Boolean = True
        dtpFechaVtoCarnet.Enabled = chbFechaVencimientoTimonel.Checked
        Select Case chbFechaVencimientoTimonel.Checked
            Case chequear
                dtpFechaVtoCarnet.Value = Today
            Case Else
                dtpFechaVtoCarnet.Value = DateValue(dtpFechaVtoCarnet.Tag.ToString)
        End Select
    End Sub
End Class

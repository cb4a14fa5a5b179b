' Lets an operator look up a client by code, name or document number, shows the client's photo and
' reservations, and records entry to the complex by changing a reservation's state. Each search
' control fills its results grid through Cliente.Clientes, and any selected row goes to
' CargarCliente, which stores _idCliente and loads the photo and the reservations grid. Grabar (or
' F4) runs Ingresar and then Grabar to switch an "ALTA" reservation to "ACTIVA". Activar
' reschedules a same-day "VENCIDA" reservation back to "ALTA". After each successful write,
' Refrescar clears the whole form for the next client.
Imports Brivitia.Win
Imports Brivitia.Entidades
Imports Brivitia.CysaBex.Entidades

Public Class IngresoAlComplejo
    ''' <summary>
    ''' Captured once from the photo box at load; Refrescar restores both the photo box and the
    ''' access label to this color.
    ''' </summary>
    Private _colorDefault As System.Drawing.Color
    Private _cantCuotasAdeudadas As Integer
    Private _publicosBrivitia As Brivitia.Win.Publicos
    ''' <summary>
    ''' Id of the client last loaded by CargarCliente; CargarFotoCliente and CargarReservas both
    ''' query by it.
    ''' </summary>
    Private _idCliente As Long

    ''' <summary>
    ''' _publicosBrivitia is created here, and the search handlers use it, so no search can run
    ''' before load. The default color is read before Refrescar runs, so Refrescar resets the
    ''' controls to the designer color.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        _publicosBrivitia = New Brivitia.Win.Publicos
        _publicosBrivitia.CargaComboTipoDocumento(Me.cmbTipoDoc, Brivitia.Entidades.Publicos.SiNoTodos.No)
        Me.cmbTipoDoc.SelectedValue = Brivitia.Reglas.Publicos.TipoDocumentoCliente

        Me._colorDefault = Me.pcbFotoCliente.BackColor
        Me._cantCuotasAdeudadas = 0

        Me.Refrescar()
    End Sub

    ''' <summary>
    ''' Enables Activar only for a "VENCIDA" row whose departure falls on today's date, ignoring the
    ''' time of day. For example, a departure at 23:00 yesterday shows the message and keeps the
    ''' button disabled. Selecting the row lets tbsActivar_Click find it.
    ''' </summary>
    Private Sub dgvReservas_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dgvReservas.DoubleClickRow

        If e.Row.Cells(Reserva.Columnas.Estado.ToString()).Value.ToString() = "VENCIDA" Then
            If DateTime.Parse(e.Row.Cells(Reserva.Columnas.FechaHoraSalida.ToString()).Value.ToString()).Date = Now.Date Then
                Me.tbsActivar.Enabled = True
                e.Row.Selected = True
            Else
                MessageBox.Show("Solo se pueden Activar Reservas del día.", Me.Text, MessageBoxButtons.OK)
                Me.tbsActivar.Enabled = False
            End If
        Else
            Me.tbsActivar.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Colors each row by its Estado text as it is bound: "ALTA" and "ACTIVA" share green, and any
    ''' unlisted state falls back to black.
    ''' </summary>
    Private Sub dgvReservas_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgvReservas.InitializeRow
        Select Case e.Row.Cells(Reserva.Columnas.Estado.ToString()).Value.ToString()
            Case "CANCELADA"
                e.Row.Appearance.ForeColor = Color.Red
            Case "ALTA"
                e.Row.Appearance.ForeColor = Color.Green
            Case "ACTIVA"
                e.Row.Appearance.ForeColor = Color.Green
            Case "VENCIDA"
                e.Row.Appearance.ForeColor = Color.Blue
            Case Else
                e.Row.Appearance.ForeColor = Color.Black
        End Select
    End Sub

    ''' <summary>
    ''' Acts on the first selected row only; if the selection was lost, the button is disabled again
    ''' so the operator must double-click a row.
    ''' </summary>
    Private Sub tbsActivar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbsActivar.Click
        If Me.dgvReservas.Selected.Rows.Count > 0 Then
            Me.Activar(Me.dgvReservas.Selected.Rows(0))
        Else
            Me.tbsActivar.Enabled = False
            MessageBox.Show("Debe seleccionar una reserva.", Me.Text, MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' F4 fires Grabar only while it is enabled, which is from CargarCliente until the next
    ''' Refrescar, so it cannot save before a client is loaded.
    ''' </summary>
    Private Sub IngresoAlComplejo_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        Select Case e.KeyCode
            Case Keys.F5
                tsbRefrescar.PerformClick()
            Case Keys.F4
                If tsbGrabar.Enabled Then tsbGrabar.PerformClick()
        End Select
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Refrescar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' With exactly one reservation in the grid, that row is used even if nothing is selected;
    ''' otherwise the first selected row is used.
    ''' </summary>
    Private Sub tsbGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGrabar.Click
        If Me.dgvReservas.Rows.Count = 1 Then
            Me.Ingresar(Me.dgvReservas.Rows(0))
        ElseIf Me.dgvReservas.Selected.Rows.Count > 0 Then
            Me.Ingresar(Me.dgvReservas.Selected.Rows(0))
        Else
            MessageBox.Show("Debe seleccionar una reserva.", Me.Text, MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub tsbCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbCerrar.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' An empty code searches with -1; non-numeric text makes Long.Parse throw, and the Catch shows
    ''' that message instead of searching.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Try
            Dim BRNClientes As New Cliente.Clientes
            Dim codCliente As Long

            _publicosBrivitia.PreparaGrillaClientes(Me.bscCodigoCliente)

            codCliente = -1
            If Me.bscCodigoCliente.Text.Trim.Length > 0 Then
                codCliente = Long.Parse(Me.bscCodigoCliente.Text.Trim)
            End If
            Me.bscCodigoCliente.Datos = BRNClientes.GetFiltradoPorCodigo(codCliente, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    ''' <summary>
    ''' All three search controls route their chosen row to CargarCliente, so the form loads the
    ''' same way whichever field found the client.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then Me.CargarCliente(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
        Try
            Dim BRNClientes As New Cliente.Clientes

            _publicosBrivitia.PreparaGrillaClientes(Me.bscNombreCliente)

            Me.bscNombreCliente.Datos = BRNClientes.GetFiltradoPorNombre(Me.bscNombreCliente.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub bscNombreCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreCliente.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then Me.CargarCliente(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The document type is passed as the combo's display text, not its SelectedValue.
    ''' </summary>
    Private Sub bscNroDoc_BuscadorClick() Handles bscNroDoc.BuscadorClick
        Try
            Dim BRNClientes As New Cliente.Clientes

            _publicosBrivitia.PreparaGrillaClientes(Me.bscNroDoc)

            ' Prefixing "0" lets an empty field parse as 0 instead of throwing: "" becomes "0"
            ' (0), and "123" becomes "0123" (123).
            Me.bscNroDoc.Datos = BRNClientes.GetFiltradoPorTipoYNroDocumento(Me.cmbTipoDoc.Text, Long.Parse("0" & Me.bscNroDoc.Text.Trim), True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub bscNroDoc_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDoc.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then Me.CargarCliente(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' The viewer is modal and is disposed by the Using block when it closes.
    ''' </summary>
    Private Sub pcbFotoCliente_DoubleClick(sender As Object, e As System.EventArgs) Handles pcbFotoCliente.DoubleClick
        If Me.pcbFotoCliente.Image Is Nothing Then
            MessageBox.Show("No hay foto para mostrar", Me.Text, MessageBoxButtons.OK)
        Else
            Using verFoto As New VisorFotos
                verFoto.Foto = pcbFotoCliente.Image
                verFoto.ShowDialog(Me)
            End Using
        End If
    End Sub


    ''' <summary>
    ''' Reads the named columns of the row returned by the search grid. _idCliente is set first
    ''' because the photo and reservation loads that follow query by it, and Grabar is enabled only
    ''' after both loads succeed.
    ''' </summary>
    Private Sub CargarCliente(ByVal dr As DataGridViewRow)
        _idCliente = Long.Parse(dr.Cells("IdCliente").Value.ToString())
        Me.bscCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString()
        Me.bscNombreCliente.Text = dr.Cells("NombreCliente").Value.ToString()
        Me.cmbTipoDoc.Text = dr.Cells("TipoDocCliente").Value.ToString()
        Me.bscNroDoc.Text = dr.Cells("NroDocCliente").Value.ToString()
        Me.txtNotificacion.Text = dr.Cells("Notificacion").Value.ToString()
        Me.CargarFotoCliente(Me._idCliente)
        Me.CargarReservas()
        Me.tsbGrabar.Enabled = True
    End Sub

    ''' <summary>
    ''' Fetches the full client record just to get its photo bytes, which GetFotoFromBites turns
    ''' into the image shown.
    ''' </summary>
    Private Sub CargarFotoCliente(ByVal IdCliente As Long)
        Dim BRNClientes As New Cliente.Clientes
        Dim oCliente As CysaBex.Entidades.Cliente = BRNClientes.GetUno(IdCliente)
        Me.pcbFotoCliente.Image = CysaBex.Entidades.Publicos.GetFotoFromBites(oCliente.Foto)

    End Sub

    ''' <summary>
    ''' Binds the grid to the client's reservations and then shows only the columns keyed in
    ''' tituloColumnas, with those captions. To display a new column, add its key to the dictionary;
    ''' every other column of band 0 is hidden. Shown cells are set to Disabled so they cannot be
    ''' edited, while row double-clicks are still handled.
    ''' </summary>
    Private Sub CargarReservas()
        Dim BRNReservas As New Cliente.Reservas
        Me.dgvReservas.DataSource = BRNReservas.GetPorCliente(Me._idCliente)

        Dim tituloColumnas As New Dictionary(Of String, String)

        tituloColumnas.Add(Embarcacion.Columnas.NombreEmbarcacion.ToString, "Embarcación")
        tituloColumnas.Add(Reserva.Columnas.CantidadPasajeros.ToString, "Pasajeros")
        tituloColumnas.Add(Reserva.Columnas.FechaHoraSalida.ToString, "Salida")
        tituloColumnas.Add(Reserva.Columnas.FechaHoraLlegada.ToString, "Llegada")
        tituloColumnas.Add(Brivitia.Entidades.Destino.Columnas.NombreDestino.ToString, "Destino")
        tituloColumnas.Add(Reserva.Columnas.DestinoLibre.ToString, "Destino Libre")
        tituloColumnas.Add(Reserva.Columnas.Estado.ToString, "Estado")
        tituloColumnas.Add("NombreTimonel", "Timonel")

        For Each oColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn In Me.dgvReservas.DisplayLayout.Bands(0).Columns
            If Not tituloColumnas.ContainsKey(oColumn.Key) Then
                oColumn.Hidden = True
            Else
                oColumn.Header.Caption = tituloColumnas(oColumn.Key)
                oColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            End If
        Next
    End Sub

    ''' <summary>
    ''' Resets every input to its starting state, restores the default colors, disables both Grabar
    ''' and Activar, and leaves focus on the client code field ready for the next search.
    ''' </summary>
    Private Sub Refrescar()
        Me.tsbGrabar.Enabled = False
        Me.bscCodigoCliente.Text = String.Empty
        Me.bscNombreCliente.Text = String.Empty
        Me.cmbTipoDoc.SelectedValue = Brivitia.Reglas.Publicos.TipoDocumentoCliente
        Me.bscNroDoc.Text = String.Empty
        Me.txtNotificacion.Text = String.Empty
        Me._cantCuotasAdeudadas = 0

        ' Clears the rows of the bound DataTable rather than unbinding, so the grid keeps its
        ' columns and captions. This runs only after a first load has set a DataSource.
        If Me.dgvReservas.DataSource IsNot Nothing Then CType(Me.dgvReservas.DataSource, DataTable).Rows.Clear()

        Me.pcbFotoCliente.Image = Nothing
        Me.pcbFotoCliente.BackColor = Me._colorDefault
        Me.lblColorAcceso.Text = String.Empty
        Me.lblColorAcceso.BackColor = Me._colorDefault

        Me.bscCodigoCliente.Focus()
        Me.tbsActivar.Enabled = False
    End Sub

    ''' <summary>
    ''' Only an "ALTA" row is saved. It sends a partial Reserva with the row's id, boat, client, the
    ''' current user and the new state "ACTIVA". Every other state, including "VENCIDA" or
    ''' "CANCELADA", gets the already-active message and nothing is written.
    ''' </summary>
    Private Sub Ingresar(Reserva As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Try
            If Reserva.Cells(Brivitia.CysaBex.Entidades.Reserva.Columnas.Estado.ToString()).Value.ToString() = "ALTA" Then
                Dim BRNReservas As New CysaBex.Cliente.Reservas
                Dim oReserva As New CysaBex.Entidades.Reserva

                oReserva.IdReserva = Long.Parse(Reserva.Cells(Brivitia.CysaBex.Entidades.Reserva.Columnas.IdReserva.ToString()).Value.ToString())
                oReserva.Estado = "ACTIVA"
                oReserva.Embarcacion.IdEmbarcacion = Long.Parse(Reserva.Cells(Brivitia.CysaBex.Entidades.Reserva.Columnas.IdEmbarcacion.ToString()).Value.ToString())
                oReserva.Cliente.IdCliente = Long.Parse(Reserva.Cells(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString()).Value.ToString())

                oReserva.Usuario = Brivitia.Entidades.Usuario.Actual.Nombre

                Me.Grabar(oReserva)
            Else
                MessageBox.Show("La reserva ya se encuentra ACTIVA.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' Writes only the state change through ActualizarEstado. On success it confirms and clears the
    ''' form; on failure the message is shown and the loaded client stays on screen so the operator
    ''' can retry.
    ''' </summary>
    Private Sub Grabar(ByVal oReserva As Entidades.Reserva)
        Try
            Dim BRNReservas As New Cliente.Reservas
            BRNReservas.ActualizarEstado(oReserva)

            MessageBox.Show("¡¡ Ingreso Grabado Exitosamente !!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Refrescar()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds a "VENCIDA" reservation as a fresh "ALTA" one that departs now, plus
    ''' ReservaTiempoSumadoAVencida minutes, and sends the whole record through Actualizar. Rows in
    ''' any other state do nothing, with no message. Any unparsable cell throws before the update,
    ''' and the Catch shows it.
    ''' </summary>
    Private Sub Activar(ByVal Reserva As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Try
            If Reserva.Cells(Brivitia.CysaBex.Entidades.Reserva.Columnas.Estado.ToString()).Value.ToString() = "VENCIDA" Then
                Dim BRNReservas As New CysaBex.Cliente.Reservas
                Dim oReserva As New Brivitia.CysaBex.Entidades.Reserva

                oReserva.IdReserva = Long.Parse(Reserva.Cells(Brivitia.CysaBex.Entidades.Reserva.Columnas.IdReserva.ToString()).Value.ToString())
                oReserva.Embarcacion.IdEmbarcacion = Long.Parse(Reserva.Cells(Brivitia.CysaBex.Entidades.Reserva.Columnas.IdEmbarcacion.ToString()).Value.ToString())
                oReserva.Cliente.IdCliente = Long.Parse(Reserva.Cells(Brivitia.CysaBex.Entidades.Reserva.Columnas.IdCliente.ToString()).Value.ToString())
                oReserva.CantidadPasajeros = Integer.Parse(Reserva.Cells(Brivitia.CysaBex.Entidades.Reserva.Columnas.CantidadPasajeros.ToString()).Value.ToString())
                oReserva.FechaHoraSalida = System.DateTime.Now.AddMinutes(Publicos.ReservaTiempoSumadoAVencida)
                ' Keeps the original trip length. A row from 10:00 to 14:30 lasts 4h30, so at
                ' 15:00 with 15 added minutes the new salida is 15:15 and the new llegada is
                ' 19:45.
                oReserva.FechaHoraLlegada = oReserva.FechaHoraSalida.Add(DateTime.Parse(Reserva.Cells(Brivitia.CysaBex.Entidades.Reserva.Columnas.FechaHoraLlegada.ToString()).Value.ToString()) - DateTime.Parse(Reserva.Cells(Brivitia.CysaBex.Entidades.Reserva.Columnas.FechaHoraSalida.ToString()).Value.ToString()))
                ' The destination id is parsed as Int16, so an empty destination cell throws a
                ' FormatException and no update is made.
                oReserva.DestinoENT.IdDestino = Int16.Parse(Reserva.Cells(Brivitia.CysaBex.Entidades.Reserva.Columnas.IdDestino.ToString()).Value.ToString())
                oReserva.DestinoLibre = Reserva.Cells(Brivitia.CysaBex.Entidades.Reserva.Columnas.DestinoLibre.ToString()).Value.ToString()
                oReserva.Estado = "ALTA"
                oReserva.EsEfectiva = True
                oReserva.Timonel.IdCliente = Long.Parse(Reserva.Cells(Brivitia.CysaBex.Entidades.Reserva.Columnas.IdTimonel.ToString()).Value.ToString())

                oReserva.Activo = True
                oReserva.Usuario = Brivitia.Entidades.Usuario.Actual.Nombre

                BRNReservas.Actualizar(oReserva)

                MessageBox.Show("¡¡ Ingreso Grabado Exitosamente !!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.Refrescar()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK)
        End Try
    End Sub

End Class

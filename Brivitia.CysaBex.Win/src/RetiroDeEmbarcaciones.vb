' Windows Forms screen that records a boat's withdrawal. Picking a row in any of the three boat
' search controls runs CargarEmbarcacion. That method fills in the boat's data, photo, previous
' condition notes and client list, and then enables saving. F4 or the save button runs
' GrabarRetiro, which validates the client, builds a Retiro, saves it through
' Reglas.Embarcaciones, offers to print it and resets the form. Several pieces of state link these
' steps: bscCodigoEmbarcacion.Tag carries the boat id and txtCama.Tag the bed id as strings, and
' _colorDefault holds the colour that Refrescar restores.
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Controles

Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Reglas
Public Class RetiroDeEmbarcaciones
    ''' <summary>
    ''' Taken from pcbFoto.BackColor in OnLoad, before anything recolours it. Refrescar and the
    ''' error handler in btnBuscar_Click later paint it back onto both pcbFoto and lblColorAcceso.
    ''' </summary>
    Private _colorDefault As Color
    Private _publicos As Publicos

    ''' <summary>
    ''' MyBase.OnLoad runs first, so Load handlers fire before the withdrawal-type and reason combos
    ''' are filled. Refrescar later sets SelectedIndex = 0 on both combos, which only works once
    ''' they hold items.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        Me.TryCatched(
            Sub()
                _publicos = New Publicos()
                _colorDefault = pcbFoto.BackColor

                _publicos.cargaComboTipoRetiroEmbarcacion(cmbTipoRetiro)
                _publicos.cargaComboMotivoRetiro(cmbMotivoRetiro)

            End Sub)
    End Sub

    ''' <summary>
    ''' Both F4 and F5 return True, so the key is consumed even when F4 does nothing because saving
    ''' is disabled. Every other key goes to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F4
                If tsbGrabar.Enabled Then
                    tsbGrabar.PerformClick()
                End If
            Case Keys.F5
                tsbRefrescar.PerformClick()
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
        Return True
    End Function

    #Region " Barra de Herramientas "
    Private Sub tsbRefrescar_Click(sender As Object, e As EventArgs) Handles tsbRefrescar.Click 
        Me.TryCatched(
            Sub()
                Me.Refrescar()        
            End Sub)
    End Sub
    ''' <summary>
    ''' GrabarRetiro disables tsbGrabar before saving. The handler passed as TryCatched's second
    ''' argument turns it back on.
    ''' </summary>
    Private Sub tsbGrabar_Click(sender As Object, e As EventArgs) Handles tsbGrabar.Click
        Me.TryCatched(
            Sub()
                Me.GrabarRetiro()
            End Sub,
            Sub(owner)
                tsbGrabar.Enabled = True
            End Sub)
    End Sub
    Private Sub tsbCerrar_Click(sender As Object, e As EventArgs) Handles tsbCerrar.Click
        Me.TryCatched(
            Sub()
                Close()
            End Sub)
    End Sub
    #End Region

    #Region " Buscador2 "
    ''' <summary>
    ''' Each search control first has its grid columns set up by PreparaGrillaEmbarcaciones, then
    ''' gets the rows matching its typed text. CargarEmbarcacion later reads cells by column name,
    ''' so the query results must include those columns.
    ''' </summary>
    Private Sub bscCodigoEmbarcacion_BuscadorClick() Handles bscCodigoEmbarcacion.BuscadorClick
        Me.TryCatched(
            Sub()
                _publicos.PreparaGrillaEmbarcaciones(bscCodigoEmbarcacion)
                bscCodigoEmbarcacion.Datos = New Reglas.Embarcaciones().GetPorCodigo(bscCodigoEmbarcacion.Text)
            End Sub)
    End Sub
    Private Sub bscNombreEmbarcacion_BuscadorClick() Handles bscNombreEmbarcacion.BuscadorClick
        Me.TryCatched(
            Sub()
                _publicos.PreparaGrillaEmbarcaciones(bscNombreEmbarcacion)
                bscNombreEmbarcacion.Datos = New Reglas.Embarcaciones().GetFiltradoPorNombre(bscNombreEmbarcacion.Text)
            End Sub)
    End Sub
    ''' <summary>
    ''' One handler serves both the code and the name searches. A Nothing row leaves the form
    ''' unchanged.
    ''' </summary>
    Private Sub bscCodigoEmbarcacion_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoEmbarcacion.BuscadorSeleccion, bscNombreEmbarcacion.BuscadorSeleccion
        Me.TryCatched(
            Sub()
                If Not e.FilaDevuelta Is Nothing Then
                    CargarEmbarcacion(e.FilaDevuelta)
                End If
            End Sub)
    End Sub
    Private Sub bscMatriculaEmbarcacion_BuscadorClick() Handles bscMatriculaEmbarcacion.BuscadorClick
        Me.TryCatched(
            Sub()
                _publicos.PreparaGrillaEmbarcaciones(bscMatriculaEmbarcacion)
                bscMatriculaEmbarcacion.Datos = New Reglas.Embarcaciones().GetPorMatricula(bscMatriculaEmbarcacion.Text)
            End Sub)
    End Sub

    Private Sub bscMatriculaEmbarcacion_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscMatriculaEmbarcacion.BuscadorSeleccion
        Me.TryCatched(
            Sub()
                If Not e.FilaDevuelta Is Nothing Then
                    CargarEmbarcacion(e.FilaDevuelta)
                End If
            End Sub)
    End Sub
    #End Region

    #Region " Check Box "
    ''' <summary>
    ''' The seven checkbox handlers share one pattern: checked enables and focuses the note box,
    ''' unchecked clears it. The clearing matters because GrabarRetiro saves every note box's text
    ''' whatever the checkbox state, so an unchecked item is saved as empty.
    ''' </summary>
    Private Sub chbRayones_CheckedChanged(sender As Object, e As EventArgs) Handles chbRayones.CheckedChanged
        Me.TryCatched(
            Sub()
                txtRayones.Enabled = chbRayones.Checked
                If chbRayones.Checked Then
                    txtRayones.Select()
                Else
                    txtRayones.Text = ""
                End If
            End Sub)
    End Sub

    Private Sub chbParabrisas_CheckedChanged(sender As Object, e As EventArgs) Handles chbParabrisas.CheckedChanged
        Me.TryCatched(
            Sub()
                txtParabrisas.Enabled = chbParabrisas.Checked
                If chbParabrisas.Checked Then
                    txtParabrisas.Select()
                Else
                    txtParabrisas.Text = ""
                End If
            End Sub)
    End Sub

    Private Sub chbCortaCorriente_CheckedChanged(sender As Object, e As EventArgs) Handles chbCortaCorriente.CheckedChanged
        Me.TryCatched(
            Sub()
                txtCortaCorriente.Enabled = chbCortaCorriente.Checked
                If chbCortaCorriente.Checked Then
                    txtCortaCorriente.Select()
                Else
                    txtCortaCorriente.Text = ""
                End If
            End Sub)
    End Sub

    Private Sub chbPropela_CheckedChanged(sender As Object, e As EventArgs) Handles chbPropela.CheckedChanged
        Me.TryCatched(
            Sub()
                txtPropela.Enabled = chbPropela.Checked
                If chbPropela.Checked Then
                    txtPropela.Select()
                Else
                    txtPropela.Text = ""
                End If
            End Sub)
    End Sub

    Private Sub chbBotazos_CheckedChanged(sender As Object, e As EventArgs) Handles chbBotazos.CheckedChanged
        Me.TryCatched(
            Sub()
                txtBotazos.Enabled = chbBotazos.Checked
                If chbBotazos.Checked Then
                    txtBotazos.Select()
                Else
                    txtBotazos.Text = ""
                End If
            End Sub)
    End Sub

    Private Sub chbLonas_CheckedChanged(sender As Object, e As EventArgs) Handles chbLonas.CheckedChanged
        Me.TryCatched(
            Sub()
                txtLonas.Enabled = chbLonas.Checked
                If chbLonas.Checked Then
                    txtLonas.Select()
                Else
                    txtLonas.Text = ""
                End If
            End Sub)
    End Sub

    Private Sub chbOtros_CheckedChanged(sender As Object, e As EventArgs) Handles chbOtros.CheckedChanged
        Me.TryCatched(
            Sub()
                txtOtros.Enabled = chbOtros.Checked
                If chbOtros.Checked Then
                    txtOtros.Select()
                Else
                    txtOtros.Text = ""
                End If
            End Sub)
    End Sub
    #End Region

    ''' <summary>
    ''' When the action throws, the error handler first refreshes the form. It then paints the photo
    ''' and access label red, shows the error, and restores _colorDefault once ShowError returns.
    ''' The last handler puts focus back on the code search and resets the cursor.
    ''' </summary>
    Private Sub btnBuscar_Click(sender As Object, e As EventArgs)
        Me.TryCatched(
            Sub()
                bscCodigoEmbarcacion.Select()
            End Sub,
            Sub(owner, ex)
                Refrescar()
                pcbFoto.BackColor = Color.Red
                lblColorAcceso.Text = String.Empty
                lblColorAcceso.BackColor = Color.Red
                Me.ShowError(ex)
                pcbFoto.BackColor = _colorDefault
                lblColorAcceso.BackColor = _colorDefault
            End Sub,
            Sub(owner)
                bscCodigoEmbarcacion.Select()
                Me.Cursor = Cursors.Default
            End Sub)
    End Sub

    Private Sub pcbFoto_DoubleClick(sender As Object, e As EventArgs) Handles pcbFoto.DoubleClick
        Me.TryCatched(
            Sub()
                If pcbFoto.Image Is Nothing Then
                    Me.ShowMessage("No hay foto para mostrar")
                    Exit Sub
                End If

                ' The Using block disposes the viewer after its modal dialog closes.
                Using visor As New VisorFotos()
                    visor.Foto = pcbFoto.Image
                    visor.ShowDialog(Me)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Ids are kept as strings in the Tag properties and parsed back with Long.Parse or
    ''' Integer.Parse when needed. A null cell would fail at .Value.ToString. Disabling the three
    ''' search boxes fixes the chosen boat until Refrescar re-enables them.
    ''' </summary>
    Private Sub CargarEmbarcacion(ByVal dr As DataGridViewRow)
        bscCodigoEmbarcacion.Tag = dr.Cells("IdEmbarcacion").Value.ToString
        bscCodigoEmbarcacion.Text = dr.Cells("CodigoEmbarcacion").Value.ToString
        bscCodigoEmbarcacion.Enabled = False

        bscNombreEmbarcacion.Text = dr.Cells("NombreEmbarcacion").Value.ToString
        bscNombreEmbarcacion.Enabled = False

        bscMatriculaEmbarcacion.Text = dr.Cells("Matricula").Value.ToString
        bscMatriculaEmbarcacion.Enabled = False

        txtSituacion.Text = dr.Cells("Situacion").Value.ToString
        txtEstado.Text = dr.Cells("Estado").Value.ToString

        txtCama.Tag = dr.Cells("IdCama").Value.ToString
        txtCama.Text = dr.Cells("CodigoCama").Value.ToString

        CargarFotoEmbarcacion(Long.Parse(bscCodigoEmbarcacion.Tag.ToString))

        ' For a boat whose state is exactly "Alquilada", no earlier notes, date, type or reason
        ' are loaded, so those fields keep whatever values they had.
        If txtEstado.Text <> "Alquilada" Then
            CargarRetiroAnterior(Long.Parse(bscCodigoEmbarcacion.Tag.ToString))
        End If

        ' DataSource is set before DisplayMember and ValueMember. SelectedIndex = -1 clears the
        ' combo's automatic first-item selection before the client from the last withdrawal is
        ' applied.
        cmbClientes.DataSource = New Reglas.EmbarcacionesClientes().GetPorEmbarcacionClienteCombo(Long.Parse(dr.Cells("IdEmbarcacion").Value.ToString))
        cmbClientes.DisplayMember = "Nombre"
        cmbClientes.ValueMember = "IdCliente"
        cmbClientes.SelectedIndex = -1

        Dim retiro As Retiro = (New Reglas.Embarcaciones()).GetRetiroPorEmbarcacion(Long.Parse(dr.Cells("IdEmbarcacion").Value.ToString))

        cmbClientes.SelectedValue = retiro.IdCliente
        cmbClientes.Enabled = True

        ' From here on, saving is possible until Refrescar or GrabarRetiro disables it again.
        tsbGrabar.Enabled = True
        chbRayones.Select()
    End Sub

    ''' <summary>
    ''' Chooses where the prefilled condition notes come from. It uses the reception when there is
    ''' no earlier withdrawal (IdRetiro equals its default) or when the reception is newer than the
    ''' withdrawal. Otherwise it uses the last withdrawal. Example: reception on the 5th and
    ''' withdrawal on the 3rd gives the reception notes. Or does not short-circuit, so both
    ''' comparisons are always evaluated.
    ''' </summary>
    Private Sub CargarRetiroAnterior(ByVal IdEmbarcacion As Long)
        Dim emb As New Reglas.Embarcaciones
        Dim ingreso = emb.GetRecepcionPorEmbarcacion(IdEmbarcacion)
        Dim retiro = emb.GetRetiroPorEmbarcacion(IdEmbarcacion)

        Dim rayones As String
        Dim parabrisa As String
        Dim cortaCorriente As String
        Dim propela As String
        Dim botazos As String
        Dim lonas As String
        Dim otros As String

        If retiro.IdRetiro = Nothing Or ingreso.Fecha > retiro.Fecha Then
            rayones = ingreso.Rayones
            parabrisa = ingreso.Parabrisas
            cortaCorriente = ingreso.CortaCorriente
            propela = ingreso.Propela
            botazos = ingreso.Botazos
            lonas = ingreso.Lonas
            otros = ingreso.Otros
        Else
            rayones = retiro.Rayones
            parabrisa = retiro.Parabrisas
            cortaCorriente = retiro.CortaCorriente
            propela = retiro.Propela
            botazos = retiro.Botazos
            lonas = retiro.Lonas
            otros = retiro.Otros

            ' Only the withdrawal branch presets the date, type and reason. The date becomes one
            ' minute after the previous withdrawal, so 14:30 gives 14:31. In the reception branch,
            ' dtpFecha keeps the value it already had.
            dtpFecha.Value = retiro.Fecha.AddMinutes(1)
            cmbTipoRetiro.SelectedValue = retiro.Tipo
            cmbMotivoRetiro.SelectedValue = retiro.idMotivoRetiro
        End If

        ' The text is set before the box is checked. The CheckedChanged handler then enables and
        ' focuses the box without clearing it. An empty note leaves its checkbox as it was.
        txtRayones.Text = rayones

        If Not String.IsNullOrEmpty(txtRayones.Text) Then chbRayones.Checked = True

        txtParabrisas.Text = parabrisa
        If Not String.IsNullOrEmpty(txtParabrisas.Text) Then chbParabrisas.Checked = True

        txtCortaCorriente.Text = cortaCorriente
        If Not String.IsNullOrEmpty(txtCortaCorriente.Text) Then chbCortaCorriente.Checked = True

        txtPropela.Text = propela
        If Not String.IsNullOrEmpty(txtPropela.Text) Then chbPropela.Checked = True

        txtBotazos.Text = botazos
        If Not String.IsNullOrEmpty(txtBotazos.Text) Then chbBotazos.Checked = True

        txtLonas.Text = lonas
        If Not String.IsNullOrEmpty(txtLonas.Text) Then chbLonas.Checked = True

        txtOtros.Text = otros
        If Not String.IsNullOrEmpty(txtOtros.Text) Then chbOtros.Checked = True
    End Sub

    ''' <summary>
    ''' Only the first stored photo is shown, converted from bytes by GetFotoFromBites. A boat with
    ''' no photos clears the picture.
    ''' </summary>
    Private Sub CargarFotoEmbarcacion(ByVal IdEmbarcacion As Long)
        Dim oEmbarcacion As Embarcacion
        oEmbarcacion = (New Reglas.Embarcaciones).GetUno(IdEmbarcacion)

        If oEmbarcacion.Fotos.Count > 0 Then
            pcbFoto.Image = Entidades.Publicos.GetFotoFromBites(oEmbarcacion.Fotos.Item(0).Foto)
        Else
            pcbFoto.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Unchecking the seven checkboxes clears their note boxes through the CheckedChanged handlers.
    ''' The Tag ids are not reset here, but saving stays disabled until CargarEmbarcacion overwrites
    ''' them.
    ''' </summary>
    Private Sub Refrescar()
        tsbGrabar.Enabled = False

        ' CargarRetiroAnterior may later replace this with the previous withdrawal time plus one
        ' minute.
        dtpFecha.Value = Now

        bscCodigoEmbarcacion.Text = String.Empty
        bscCodigoEmbarcacion.Enabled = True

        bscNombreEmbarcacion.Text = String.Empty
        bscNombreEmbarcacion.Enabled = True

        bscMatriculaEmbarcacion.Text = String.Empty
        bscMatriculaEmbarcacion.Enabled = True

        txtSituacion.Text = String.Empty
        txtEstado.Text = String.Empty
        txtCama.Text = String.Empty

        cmbMotivoRetiro.SelectedIndex = 0
        cmbTipoRetiro.SelectedIndex = 0

        chbRayones.Checked = False
        chbParabrisas.Checked = False
        chbCortaCorriente.Checked = False
        chbPropela.Checked = False
        chbBotazos.Checked = False
        chbLonas.Checked = False
        chbOtros.Checked = False

        pcbFoto.BackColor = _colorDefault
        pcbFoto.Image = Nothing
        lblColorAcceso.Text = String.Empty
        lblColorAcceso.BackColor = _colorDefault

        cmbClientes.SelectedIndex = -1
        cmbClientes.Enabled = False

        bscCodigoEmbarcacion.Select()
    End Sub

    #Region "   Retiro de Embarcaciones  "
    ''' <summary>
    ''' Saving is disabled right after validation so a second click or F4 cannot submit the same
    ''' withdrawal twice. The final PerformClick sends the reset through tsbRefrescar_Click, which
    ''' wraps Refrescar in TryCatched.
    ''' </summary>
    Private Sub GrabarRetiro()
        If ValidarRetiro() = False Then
            Exit Sub
        End If

        tsbGrabar.Enabled = False

        Dim bllEmb As New Reglas.Embarcaciones
        Dim oRetiro As New Retiro

        With oRetiro
            .Embarcacion.IdEmbarcacion = Long.Parse(bscCodigoEmbarcacion.Tag.ToString)

            ' A bed id is set only when a bed code is shown. An empty bed code leaves Cama.IdCama
            ' unset.
            If txtCama.Text.Length > 0 Then
                .Embarcacion.Cama.IdCama = Integer.Parse(txtCama.Tag.ToString)
            End If

            .Fecha = dtpFecha.Value
            .Rayones = txtRayones.Text
            .Parabrisas = txtParabrisas.Text
            .CortaCorriente = txtCortaCorriente.Text
            .Propela = txtPropela.Text
            .Botazos = txtBotazos.Text
            .Lonas = txtLonas.Text
            .Otros = txtOtros.Text
            .IdUsuario = Brivitia.Entidades.Usuario.Actual.Nombre
            .Tipo = cmbTipoRetiro.SelectedValue.ToString

            .idMotivoRetiro = Integer.Parse(cmbMotivoRetiro.SelectedValue.ToString)
            ' ValidarRetiro has already ensured that SelectedValue is not Nothing before this
            ' parse.
            .IdCliente = Long.Parse(cmbClientes.SelectedValue.ToString)
        End With

        ' Besides the Retiro, the rules layer receives the displayed situation text, the
        ' withdrawal type and the Publicos.RetiroControlaDeuda flag.
        bllEmb.GrabarRetiro(oRetiro, txtSituacion.Text, cmbTipoRetiro.SelectedValue.ToString, Publicos.RetiroControlaDeuda)

        Me.ShowMessage("¡¡ Retiro de Embarcación Grabada Exitosamente !!")

        ' Printing reuses the same oRetiro object that was just saved. Cancel skips printing, but
        ' the form is still reset.
        If MessageBox.Show("¿Desea imprimir Comprobante de retiro?", Me.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then
            Dim oImpresion As New ImpresionRetiroEmbarcaciones
            oImpresion.ImprimeRetiro(oRetiro)
        End If

        tsbRefrescar.PerformClick()
    End Sub

    ''' <summary>
    ''' A client selection is the only check. Boat, type and reason are not validated here.
    ''' </summary>
    Private Function ValidarRetiro() As Boolean
        If cmbClientes.SelectedValue Is Nothing Then
            Me.ShowMessage("Debe seleccionar un cliente.")
            cmbClientes.Select()
            Return False
        End If

        Return True
    End Function
#End Region
End Class

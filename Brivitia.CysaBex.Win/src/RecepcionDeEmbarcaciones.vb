' Records the reception of a boat. The user finds a boat by code, name or registration number, and
' the chosen grid row loads its photos, any previous reception notes, its withdrawal type and its
' list of clients. The user then ticks damage checkboxes with notes and saves. Saving builds a
' Recepcion from the form and sends it to the client layer, then resets the form through the
' refresh button. `_Embarcacion` is shared state: it is set when a boat loads, and the photo add
' and delete handlers edit its Fotos list, so a boat must be loaded before photos are touched.
' Disabled search boxes mean a boat is loaded, and the save button's enabled state is derived from
' that.
Imports System.IO
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Controles
Imports Brivitia.Entidades
Imports Brivitia.Win

Public Class RecepcionDeEmbarcaciones
    ''' <summary>
    ''' Original back colour of the photo box, captured in OnLoad before anything paints it red.
    ''' Refrescar and the search error path restore it.
    ''' </summary>
    Dim _colorDefault As Color
    Dim _cantCuotasAdeudadas As Integer
    Dim _publicos As Publicos
    ''' <summary>
    ''' Id of the loaded boat, parsed from the selected grid row. It is used to fetch photos, the
    ''' previous reception, the withdrawal and the clients.
    ''' </summary>
    Dim _idEmbarcacion As Long = 0
    ''' <summary>
    ''' Full boat entity fetched by CargarFotoEmbarcacion. Its Fotos list is the working photo set
    ''' that the add and delete handlers edit, and the whole entity is attached to the reception on
    ''' save.
    ''' </summary>
    Dim _Embarcacion As Entidades.Embarcacion
    ''' <summary>
    ''' Id given to the next added photo, computed as the current list count plus one. It is reset
    ''' to zero whenever a boat is loaded.
    ''' </summary>
    Dim _numeracion As Integer = 0
    ''' <summary>
    ''' Public flag the caller sets before the form loads. When it is True, OnLoad opens the code
    ''' search at once.
    ''' </summary>
    Public _desdeEmision As Boolean = False


    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        _publicos = New Publicos

        ' Read here, before any error path recolours the box, so the true default is what gets
        ' restored later.
        _colorDefault = pcbFoto.BackColor
        _cantCuotasAdeudadas = 0

        If _desdeEmision Then
            bscCodigoEmbarcacion.PresionarBoton()
        End If

    End Sub

    ''' <summary>
    ''' F4 checks the same enabled state as the button, so the shortcut cannot save while no boat is
    ''' loaded.
    ''' </summary>
    Private Sub RecepcionDeEmbarcaciones_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode

            Case Keys.F4 : If tsbGrabar.Enabled Then tsbGrabar.PerformClick()
            Case Keys.F5 : tsbRefrescar.PerformClick()

        End Select
    End Sub


    Private Sub tsbRefrescar_Click(sender As Object, e As EventArgs) Handles tsbRefrescar.Click
        Try
            Refrescar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' After a successful save, GrabarRecepcion refreshes the form, which re-enables the search
    ''' boxes. The Finally block therefore leaves the save button disabled until another boat is
    ''' loaded.
    ''' </summary>
    Private Sub tsbGrabar_Click(sender As Object, e As EventArgs) Handles tsbGrabar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            GrabarRecepcion()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default

            ' Restores the button that GrabarRecepcion disables when it throws or exits early at
            ' the client check, while a boat is still loaded (search boxes disabled).
            tsbGrabar.Enabled = Not bscCodigoEmbarcacion.Enabled
        End Try
    End Sub


    Private Sub tsbCerrar_Click(sender As Object, e As EventArgs) Handles tsbCerrar.Click
        Close()
    End Sub

    Private Sub bscCodigoEmbarcacion_BuscadorClick() Handles bscCodigoEmbarcacion.BuscadorClick
        Try

            ' Columns are prepared before Datos is assigned, so the results bind into the prepared
            ' grid. Results are filtered by whatever is typed in the code box.
            Dim E As New Cliente.Embarcaciones
            Dim Param As New Brivitia.Entidades.Buscar
            _publicos.PreparaGrillaEmbarcaciones(bscCodigoEmbarcacion)
            Param.Columna = ""
            bscCodigoEmbarcacion.Datos = E.GetPorCodigo(bscCodigoEmbarcacion.Text)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' All three search boxes route their selection to CargarEmbarcacion. A Nothing row is ignored,
    ''' so the form keeps its current state.
    ''' </summary>
    Private Sub bscCodigoEmbarcacion_BuscadorSeleccion(sender As Object, e As BuscadorEventArgs) Handles bscCodigoEmbarcacion.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then CargarEmbarcacion(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorClick() Handles bscNombreEmbarcacion.BuscadorClick
        Try

            Dim E As New Cliente.Embarcaciones
            _publicos.PreparaGrillaEmbarcaciones(bscNombreEmbarcacion)

            bscNombreEmbarcacion.Datos = E.GetFiltradoPorNombre(bscNombreEmbarcacion.Text)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorSeleccion(sender As Object, e As BuscadorEventArgs) Handles bscNombreEmbarcacion.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then CargarEmbarcacion(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscMatriculaEmbarcacion_BuscadorClick() Handles bscMatriculaEmbarcacion.BuscadorClick
        Try

            Dim E As New Cliente.Embarcaciones
            _publicos.PreparaGrillaEmbarcaciones(bscMatriculaEmbarcacion)

            bscMatriculaEmbarcacion.Datos = E.GetPorMatricula(bscMatriculaEmbarcacion.Text)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscMatriculaEmbarcacion_BuscadorSeleccion(sender As Object, e As BuscadorEventArgs) Handles bscMatriculaEmbarcacion.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then CargarEmbarcacion(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Each damage checkbox follows the same pattern: ticking enables and focuses its note box, and
    ''' unticking clears the note. An unticked item therefore always saves as an empty string.
    ''' </summary>
    Private Sub chbRayones_CheckedChanged(sender As Object, e As EventArgs) Handles chbRayones.CheckedChanged
        txtRayones.Enabled = chbRayones.Checked
        If chbRayones.Checked Then
            txtRayones.Focus()
        Else
            txtRayones.Text = ""
        End If
    End Sub

    Private Sub chbParabrisas_CheckedChanged(sender As Object, e As EventArgs) Handles chbParabrisas.CheckedChanged
        txtParabrisas.Enabled = chbParabrisas.Checked
        If chbParabrisas.Checked Then
            txtParabrisas.Focus()
        Else
            txtParabrisas.Text = ""
        End If
    End Sub

    Private Sub chbCortaCorriente_CheckedChanged(sender As Object, e As EventArgs) Handles chbCortaCorriente.CheckedChanged
        txtCortaCorriente.Enabled = chbCortaCorriente.Checked
        If chbCortaCorriente.Checked Then
            txtCortaCorriente.Focus()
        Else
            txtCortaCorriente.Text = ""
        End If
    End Sub

    Private Sub chbPropela_CheckedChanged(sender As Object, e As EventArgs) Handles chbPropela.CheckedChanged
        txtPropela.Enabled = chbPropela.Checked
        If chbPropela.Checked Then
            txtPropela.Focus()
        Else
            txtPropela.Text = ""
        End If
    End Sub

    Private Sub chbBotazos_CheckedChanged(sender As Object, e As EventArgs) Handles chbBotazos.CheckedChanged
        txtBotazos.Enabled = chbBotazos.Checked
        If chbBotazos.Checked Then
            txtBotazos.Focus()
        Else
            txtBotazos.Text = ""
        End If
    End Sub

    Private Sub chbLonas_CheckedChanged(sender As Object, e As EventArgs) Handles chbLonas.CheckedChanged
        txtLonas.Enabled = chbLonas.Checked
        If chbLonas.Checked Then
            txtLonas.Focus()
        Else
            txtLonas.Text = ""
        End If
    End Sub

    Private Sub chbOtros_CheckedChanged(sender As Object, e As EventArgs) Handles chbOtros.CheckedChanged
        txtOtros.Enabled = chbOtros.Checked
        If chbOtros.Checked Then
            txtOtros.Focus()
        Else
            txtOtros.Text = ""
        End If
    End Sub

    Private Sub btnBuscar_Click(sender As Object, e As EventArgs)
        Try
            Me.Cursor = Cursors.WaitCursor

            bscCodigoEmbarcacion.Focus()

        Catch ex As Exception
            ' On failure the form is reset and the photo box and label are painted red. Because
            ' the message box is modal, the red stays visible until the user dismisses it, and
            ' only then are the default colours restored.
            Refrescar()
            pcbFoto.BackColor = Color.Red
            lblColorAcceso.Text = String.Empty
            lblColorAcceso.BackColor = Color.Red
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            pcbFoto.BackColor = _colorDefault
            lblColorAcceso.BackColor = _colorDefault
        Finally
            bscCodigoEmbarcacion.Focus()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbAgregarImagen_Click(sender As Object, e As EventArgs) Handles tsbAgregarImagen.Click
        Try
            ofdArchivos.Multiselect = True

            ' The FileName check skips the loop when the dialog returns OK with nothing chosen.
            If ofdArchivos.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(ofdArchivos.FileName) Then
                For Each archivo In ofdArchivos.FileNames
                    ' Each file is read whole to measure its size. Return ends the whole loop, so
                    ' files earlier in the selection stay added and those after an oversized file
                    ' are skipped.
                    If System.IO.File.ReadAllBytes(archivo).Length > Publicos.MaximoTamanioFoto Then
                        MessageBox.Show("El tamaño de la imagen no puede ser mayor a " & (Publicos.MaximoTamanioFoto / 1024).ToString() & "KB", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return
                    End If
                    ' With three photos listed, for example, the new photo gets id 4. LlenarFotos
                    ' renumbers all ids sequentially afterwards anyway.
                    _numeracion = ulvFotos.Items.Count + 1

                    Dim objFoto As New EmbarcacionFoto
                    ' The Using block disposes the bitmap once its bytes are extracted, which
                    ' releases the file handle GDI+ holds while the image is open.
                    Using bmp As New Bitmap(archivo)
                        objFoto.Foto = Entidades.Publicos.GetFotoFromImage(bmp, System.IO.Path.GetExtension(archivo))
                    End Using
                    objFoto.IdFoto = _numeracion

                    ' This requires a loaded boat, because `_Embarcacion` is only assigned in
                    ' CargarFotoEmbarcacion.
                    _Embarcacion.Fotos.Add(objFoto)
                    LlenarFotos()
                Next

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbEliminarFoto_Click(sender As Object, e As EventArgs) Handles tsbEliminarFoto.Click
        Try
            ' Matches are collected first and removed afterwards, because removing from
            ' `_Embarcacion.Fotos` while enumerating it in For Each would throw
            ' InvalidOperationException.
            Dim Fotos As New List(Of EmbarcacionFoto)
            For Each it In ulvFotos.Items
                If it.IsSelected Then
                    For Each item As EmbarcacionFoto In _Embarcacion.Fotos
                        Dim IdFoto = item.IdFoto
                        ' List items and photos are matched by comparing their ids as strings.
                        ' This works because list item values are set from IdFoto.
                        If IdFoto.ToString = it.Value.ToString Then
                            Fotos.Add(item)
                        End If
                    Next
                End If
            Next
            For Each item In Fotos
                _Embarcacion.Fotos.Remove(item)
            Next
            ' Renumbering closes gaps. For example, deleting id 2 out of three photos turns the
            ' old id 3 into 2.
            LlenarFotos()


        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub ulvFotos_DoubleClick(sender As Object, e As EventArgs) Handles ulvFotos.DoubleClick
        If ulvFotos.SelectedItems.Count > 0 Then
            Using f As New VisorFotos
                ' Only the first selected item is shown, even when several are selected.
                f.Foto = ulvFotos.SelectedItems(0).Appearance.Image
                f.ShowDialog(Me)
            End Using
        Else
            MessageBox.Show("Debe seleccionar una foto para mostrar", Text, MessageBoxButtons.OK)
        End If
    End Sub
    Private Sub pcbFoto_DoubleClick(sender As Object, e As EventArgs) Handles pcbFoto.DoubleClick
        Using f As New VisorFotos
            f.Foto = pcbFoto.Image
            f.ShowDialog(Me)
        End Using
    End Sub

    Private Sub CargarEmbarcacion(dr As DataGridViewRow)

        _numeracion = 0
        ' Long.Parse throws on an empty or non-numeric cell. The exception surfaces through the
        ' calling selection handler's message box.
        _idEmbarcacion = Long.Parse(dr.Cells("IdEmbarcacion").Value.ToString)

        bscCodigoEmbarcacion.Text = dr.Cells("CodigoEmbarcacion").Value.ToString
        ' Disabling the three search boxes marks a boat as loaded. The save handler's Finally
        ' block and Refrescar rely on this state.
        bscCodigoEmbarcacion.Enabled = False

        bscNombreEmbarcacion.Text = dr.Cells("NombreEmbarcacion").Value.ToString
        bscNombreEmbarcacion.Enabled = False

        bscMatriculaEmbarcacion.Text = dr.Cells("Matricula").Value.ToString
        bscMatriculaEmbarcacion.Enabled = False

        txtSituacion.Text = dr.Cells("Situacion").Value.ToString
        txtEstado.Text = dr.Cells("Estado").Value.ToString

        CargarFotoEmbarcacion(_idEmbarcacion)

        ' Previous damage notes and date are only restored when the boat's state is not "Libre".
        If txtEstado.Text <> "Libre" Then
            CargarRecepcionAnterior(_idEmbarcacion)
        End If

        Dim Retiro As Entidades.Retiro = (New Brivitia.CysaBex.Reglas.Embarcaciones).GetRetiroPorEmbarcacion(_idEmbarcacion)
        ' The Tag carries the code that GrabarRecepcion passes on save. Any value other than "T"
        ' or "D" is stored as "D" with blank text. The label and text box are hidden only when the
        ' type is empty, so a non-empty unknown code shows a blank visible field.
        txtTipoRetiro.Tag = Retiro.Tipo 'vuelvo a guardar el tipo de retiro para el grabado
        If Retiro.Tipo = "T" Then
            txtTipoRetiro.Text = "Transitorio"
        ElseIf Retiro.Tipo = "D" Then
            txtTipoRetiro.Text = "Definitivo"
        Else
            txtTipoRetiro.Tag = "D"
            txtTipoRetiro.Text = ""
        End If
        lblTipoRetiro.Visible = Not String.IsNullOrEmpty(Retiro.Tipo)
        txtTipoRetiro.Visible = Not String.IsNullOrEmpty(Retiro.Tipo)

        With cmbClientes
            .DataSource = (New Brivitia.CysaBex.Reglas.EmbarcacionesClientes).GetPorEmbarcacionClienteCombo(_idEmbarcacion)
            .DisplayMember = "Nombre"
            .ValueMember = "IdCliente"
            ' Clears the automatic first-item selection that binding produces, so no client is
            ' picked unless the previous reception supplies one.
            .SelectedIndex = -1
        End With
        cmbClientes.Enabled = True
        Dim RecepcionAnterior As Entidades.Recepcion = (New Brivitia.CysaBex.Reglas.Embarcaciones).GetRecepcionPorEmbarcacion(_idEmbarcacion)
        ' Preselects the client from the boat's last reception when that client is in the bound
        ' list.
        cmbClientes.SelectedValue = RecepcionAnterior.IdCliente


        tsbGrabar.Enabled = True
        chbRayones.Focus()
    End Sub

    Private Sub CargarRecepcionAnterior(IdEmbarcacion As Long)
        Dim RecepcionAnterior As Entidades.Recepcion = (New Brivitia.CysaBex.Cliente.Embarcaciones).GetRecepcionPorEmbarcacion(IdEmbarcacion)
        ' The date is copied only when the previous reception has a non-default date and the state
        ' is not "Varadero"; otherwise the current picker value is kept. `And` evaluates both
        ' conditions.
        If RecepcionAnterior.Fecha <> Nothing And txtEstado.Text <> "Varadero" Then dtpFecha.Value = RecepcionAnterior.Fecha
        txtRayones.Text = RecepcionAnterior.Rayones
        ' Text is set before the box is ticked. Ticking runs the CheckedChanged handler, which
        ' enables the note box but does not clear it. Boxes are only ever ticked here, never
        ' unticked.
        If Not String.IsNullOrEmpty(txtRayones.Text) Then chbRayones.Checked = True
        txtParabrisas.Text = RecepcionAnterior.Parabrisas
        If Not String.IsNullOrEmpty(txtParabrisas.Text) Then chbParabrisas.Checked = True
        txtCortaCorriente.Text = RecepcionAnterior.CortaCorriente
        If Not String.IsNullOrEmpty(txtCortaCorriente.Text) Then chbCortaCorriente.Checked = True
        txtPropela.Text = RecepcionAnterior.Propela
        If Not String.IsNullOrEmpty(txtPropela.Text) Then chbPropela.Checked = True
        txtBotazos.Text = RecepcionAnterior.Botazos
        If Not String.IsNullOrEmpty(txtBotazos.Text) Then chbBotazos.Checked = True
        txtLonas.Text = RecepcionAnterior.Lonas
        If Not String.IsNullOrEmpty(txtLonas.Text) Then chbLonas.Checked = True
        txtOtros.Text = RecepcionAnterior.Otros
        If Not String.IsNullOrEmpty(txtOtros.Text) Then chbOtros.Checked = True

    End Sub

    Private Sub CargarFotoEmbarcacion(IdEmbarcacion As Long)

        ' Replaces `_Embarcacion` with the full entity so later photo edits and the save work on
        ' this object. Each list item is keyed by the photo's IdFoto.
        Dim Emb As Embarcacion = (New Brivitia.CysaBex.Cliente.Embarcaciones).GetUno(IdEmbarcacion)

        _Embarcacion = Emb
        ulvFotos.Items.Clear()

        For Each itemFoto As EmbarcacionFoto In Emb.Fotos
            Dim item As New Infragistics.Win.UltraWinListView.UltraListViewItem(itemFoto.IdFoto.ToString)
            item.Value = itemFoto.IdFoto
            item.Appearance.Image = Entidades.Publicos.GetFotoFromBites(itemFoto.Foto)
            ulvFotos.Items.Add(item)
        Next
        ulvFotos.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        ' The picture box shows the boat's first photo, or nothing when the boat has no photos.
        If Emb.Fotos.Count > 0 Then
            pcbFoto.Image = Entidades.Publicos.GetFotoFromBites(Emb.Fotos(0).Foto)
        Else
            pcbFoto.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the list from `_Embarcacion.Fotos` and renumbers each IdFoto from 1 in list order,
    ''' so ids stay unique and match the values the delete handler compares. The picture box is not
    ''' updated here.
    ''' </summary>
    Private Sub LlenarFotos()
        ulvFotos.Items.Clear()
        Dim I As Infragistics.Win.UltraWinListView.UltraListViewItem
        Dim idFoto As Integer = 0

        For Each itemFoto As EmbarcacionFoto In _Embarcacion.Fotos
            idFoto += 1
            itemFoto.IdFoto = idFoto
            I = New Infragistics.Win.UltraWinListView.UltraListViewItem(itemFoto.IdFoto.ToString)
            I.Value = itemFoto.IdFoto
            I.Appearance.Image = Entidades.Publicos.GetFotoFromBites(itemFoto.Foto)
            ulvFotos.Items.Add(I)
        Next

        ulvFotos.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
    End Sub

    Private Sub Refrescar()
        ' Returns the form to the no-boat state. Unticking each checkbox fires its handler, which
        ' clears the matching note box, so the note texts need no separate reset.
        tsbGrabar.Enabled = False

        dtpFecha.Value = Now

        bscCodigoEmbarcacion.Text = String.Empty
        bscCodigoEmbarcacion.Enabled = True

        bscNombreEmbarcacion.Text = String.Empty
        bscNombreEmbarcacion.Enabled = True

        bscMatriculaEmbarcacion.Text = String.Empty
        bscMatriculaEmbarcacion.Enabled = True

        txtSituacion.Text = String.Empty
        txtEstado.Text = String.Empty

        txtTipoRetiro.Tag = String.Empty
        txtTipoRetiro.Text = String.Empty
        chbRayones.Checked = False
        chbParabrisas.Checked = False
        chbCortaCorriente.Checked = False
        chbPropela.Checked = False
        chbBotazos.Checked = False
        chbLonas.Checked = False
        chbOtros.Checked = False
        cmbClientes.SelectedIndex = -1
        ' The client combo stays disabled until CargarEmbarcacion rebinds it for the next boat.
        cmbClientes.Enabled = False


        pcbFoto.BackColor = _colorDefault
        _cantCuotasAdeudadas = 0

        pcbFoto.Image = Nothing
        lblColorAcceso.Text = String.Empty
        lblColorAcceso.BackColor = _colorDefault

        ulvFotos.Items.Clear()

        bscCodigoEmbarcacion.Focus()
    End Sub

    Private Sub GrabarRecepcion()

        If ValidarRecepcion() Then
            ' The button is disabled before the client check. If the check exits early, the click
            ' handler's Finally block re-enables it, because the search boxes are still disabled.
            tsbGrabar.Enabled = False
            If cmbClientes.SelectedIndex = -1 Then
                MessageBox.Show("No selecciono el Cliente.", Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cmbClientes.Focus()
                Exit Sub
            End If

            Dim E As New Cliente.Embarcaciones
            Dim R As New Entidades.Recepcion

            R.Embarcacion = _Embarcacion

            R.Rayones = txtRayones.Text
            R.Parabrisas = txtParabrisas.Text
            R.CortaCorriente = txtCortaCorriente.Text
            R.Propela = txtPropela.Text
            R.Botazos = txtBotazos.Text
            R.Lonas = txtLonas.Text
            R.Otros = txtOtros.Text
            R.IdUsuario = Usuario.Actual.Nombre
            R.Fecha = dtpFecha.Value
            ' SelectedValue holds the IdCliente bound as ValueMember. The earlier SelectedIndex
            ' check guarantees an item is selected.
            R.IdCliente = Long.Parse(cmbClientes.SelectedValue.ToString)

            ' Besides the reception, the situation text and the withdrawal code stored in the Tag
            ' by CargarEmbarcacion are passed on save.
            E.GrabarRecepcion(R, txtSituacion.Text, txtTipoRetiro.Tag.ToString)
            MessageBox.Show("¡¡ Recepción de Embarcación Grabada Exitosamente !!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Clicking the refresh button instead of calling Refrescar directly routes any reset
            ' error to the refresh handler's own message box.
            tsbRefrescar.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' In the shown code this calls Publicos.GetSistema and then returns True, so the validation
    ''' gate in GrabarRecepcion passes whenever that call does not throw.
    ''' </summary>
    Private Function ValidarRecepcion() As Boolean
        Publicos.GetSistema()

        Return True
    End Function

    Private Sub bscCodigoEmbarcacion_Load(sender As Object, e As EventArgs) Handles bscCodigoEmbarcacion.Load

    End Sub
End Class

' Event handlers and helpers for the client detail form: bed associations in an Infragistics grid
' bound to a DataTable, locality and activity lookups through Buscador controls, fiscal and bank
' options, and category-driven visibility. Many steps write directly to _entidad cast to
' Entidades.Cliente, so the entity and the controls stay in step as the user edits.
' EstablecerVisibilidadPorCategorias loads _categoriaCliente and sets
' txtAccionesAdquiridas.Visible, and AdministrarSolapasTP reads both, so the visibility pass
' should run first for the tab and button state to match the current category. Most handlers catch
' exceptions and show the message in a box instead of letting them propagate.
Option Strict Off
Imports Brivitia.Controles
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.Win
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinGrid

Partial Public Class ClientesDetalle
    Inherits BaseDetalle

    ''' <summary>
    ''' Adds the bed chosen in CamasClientesDLG as a new row of the DataTable behind dgvCamas. A bed
    ''' already listed is rejected by IdCama. Only the in-memory table changes here, and this
    ''' handler has no Try, so errors leave the method.
    ''' </summary>
    Private Sub tsbAgregarCama_Click(sender As Object, e As EventArgs) Handles tsbAgregarCama.Click
        Dim dr As DataRow

        Using camasDlg = New CamasClientesDLG()
            If camasDlg.ShowDialog(Me) = DialogResult.OK Then

                'Verifica que la cama no esté ya asociada
                For Each rw As UltraGridRow In dgvCamas.Rows
                    ' Each row's IdCama cell is parsed from its text and compared with the
                    ' dialog's id; for example, a cell "12" matches a chosen IdCama of 12 and
                    ' stops the add.
                    If Long.Parse(rw.Cells("IdCama").Value.ToString()) = camasDlg.CamaCliente.IdCama Then
                        MessageBox.Show("La Cama ya está Asociada.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return
                    End If
                Next

                ' The DataSource must be the DataTable bound by RecuperarCamas, and every column
                ' name assigned below must exist in that table's schema or the assignment throws.
                dr = CType(dgvCamas.DataSource, DataTable).NewRow
                dr.Item("IdCama") = camasDlg.CamaCliente.IdCama
                ' The client id comes from the entity being edited, not from the dialog.
                dr.Item("IdCliente") = CType(_entidad, Entidades.Cliente).IdCliente
                dr.Item("Tipo") = camasDlg.CamaCliente.Tipo
                dr.Item(CamaCliente.Columnas.Cargos.ToString) = camasDlg.CamaCliente.Cargos
                dr.Item(CamaCliente.Columnas.UsuarioEmbarcacion.ToString()) = camasDlg.CamaCliente.UsuarioEmbarcacion
                dr.Item("CodigoCama") = camasDlg.CamaCliente.Cama.CodigoCama
                dr.Item("IdNave") = camasDlg.CamaCliente.Cama.IdNave
                dr.Item("Estado") = camasDlg.CamaCliente.Cama.Estado
                dr.Item("NombreCategoria") = camasDlg.CamaCliente.Cama.CategoriaCama.NombreCategoriaCama
                dr.Item("NombreNave") = camasDlg.CamaCliente.Cama.NombreNave

                CType(dgvCamas.DataSource, DataTable).Rows.Add(dr)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Removes the grid's active row without a selection prompt from the grid; with no active row
    ''' the user is told to pick one first.
    ''' </summary>
    Private Sub tsbEliminarCama_Click(sender As Object, e As EventArgs) Handles tsbEliminarCama.Click
        Try

            If dgvCamas.ActiveRow Is Nothing Then
                MessageBox.Show("Debe seleccionar una Cama.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The False argument skips the grid's own delete confirmation, so the row goes at
            ' once.
            dgvCamas.ActiveRow.Delete(False)


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    ''' <summary>
    ''' Searches localities by code for the code searcher after preparing its grid columns.
    ''' </summary>
    Private Sub bscCodigoLocalidad0_BuscadorClick() Handles bscCodigoLocalidad0.BuscadorClick
        Try
            Dim dc As New Brivitia.Reglas.Localidades
            _publicos.PreparaGrillaLocalidades(bscCodigoLocalidad0)
            ' Prefixing "0" lets empty text parse as 0 and leaves numbers unchanged: "" becomes
            ' "0" giving 0, "15" becomes "015" giving 15. Non-numeric text still throws and is
            ' shown in the message box.
            bscCodigoLocalidad0.Datos = dc.GetPorCodigo(Integer.Parse("0" + bscCodigoLocalidad0.Text))

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    ''' <summary>
    ''' Both locality searchers, by code and by name, hand the chosen row to CargarLocalidad0, so
    ''' either path leaves the same state.
    ''' </summary>
    Private Sub bscCodigoLocalidad0_BuscadorSeleccion(sender As Object, e As BuscadorEventArgs) Handles bscCodigoLocalidad0.BuscadorSeleccion
        Try

            If Not e.FilaDevuelta Is Nothing Then
                CargarLocalidad0(e.FilaDevuelta)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreLocalidad0_BuscadorClick() Handles bscNombreLocalidad0.BuscadorClick
        Try
            Dim dc As New Brivitia.Reglas.Localidades
            _publicos.PreparaGrillaLocalidades(bscNombreLocalidad0)
            ' The name search trims the typed text before querying.
            bscNombreLocalidad0.Datos = dc.GetPorNombre(bscNombreLocalidad0.Text.Trim)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreLocalidad0_BuscadorSeleccion(sender As Object, e As BuscadorEventArgs) Handles bscNombreLocalidad0.BuscadorSeleccion
        Try

            If Not e.FilaDevuelta Is Nothing Then
                CargarLocalidad0(e.FilaDevuelta)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Unchecking clears both the combo selection and the entity's IdTipoComprobante, so a hidden
    ''' old value is not kept; checking enables the combo and moves focus to it.
    ''' </summary>
    Private Sub chbComprobanteFacturacion_CheckedChanged(sender As Object, e As EventArgs) Handles chbComprobanteFacturacion.CheckedChanged
        If Not chbComprobanteFacturacion.Checked Then
            cmbTiposComprobantes.SelectedIndex = -1
            CType(_entidad, Entidades.Cliente).IdTipoComprobante = ""
        End If
        cmbTiposComprobantes.Enabled = chbComprobanteFacturacion.Checked
        If chbComprobanteFacturacion.Checked Then
            cmbTiposComprobantes.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The IIBB options and groups are usable only while the client is registered; their values are
    ''' not cleared when unchecked.
    ''' </summary>
    Private Sub chbInscriptoIB_CheckedChanged(sender As Object, e As EventArgs) Handles chbInscriptoIB.CheckedChanged
        Try
            rbtLocal.Enabled = chbInscriptoIB.Checked()
            rbtConvMultilateral.Enabled = chbInscriptoIB.Checked

            gpbActividades.Enabled = chbInscriptoIB.Checked
            gpbTiposDeExension.Enabled = chbInscriptoIB.Checked
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As System.EventArgs) Handles btnRefresh.Click
        Try

            Refrescar()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscActividades_BuscadorClick() Handles bscActividades.BuscadorClick
        Try
            _publicos.PreparaGrillaActividades(bscActividades)

            Dim dc As New Brivitia.Reglas.Actividades
            ' Activities are searched by name within the province selected in cmbProvincia, so a
            ' province must be selected for the search to run.
            bscActividades.Datos = dc.GetPorNombre(bscActividades.Text.Trim(), cmbProvincia.SelectedValue.ToString)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscActividades_BuscadorSeleccion(sender As Object, e As BuscadorEventArgs) Handles bscActividades.BuscadorSeleccion
        Try

            ' After a choice, focus goes to btnInsertar so the activity can be added next.
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosActividad(e.FilaDevuelta)
                btnInsertar.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing happens until the activity searcher has returned a row. Empty text is rejected, and
    ''' duplicates are detected by activity id plus province through ExisteActividad. Refrescar runs
    ''' whether or not the activity was added.
    ''' </summary>
    Private Sub btnInsertar_Click(sender As Object, e As EventArgs) Handles btnInsertar.Click
        Try
            If bscActividades.FilaDevuelta IsNot Nothing Then
                If bscActividades.Text = "" Then
                    MessageBox.Show("No selecciono la Actividad", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    If ExisteActividad(Integer.Parse(bscActividades.FilaDevuelta.Cells("IdActividad").Value.ToString), cmbProvincia.SelectedValue.ToString) Then
                        MessageBox.Show("Ya existe la Actividad.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        AgregarActividad()
                    End If
                    Refrescar()
                    cmbProvincia.Focus()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub btnEliminar_Click(sender As Object, e As EventArgs) Handles btnEliminar.Click
        Try
            ' Acts only when dgvDetalle has a selected row and the user confirms; focus moves to
            ' the province combo before the line is removed.
            If Me.dgvDetalle.SelectedRows.Count > 0 Then
                If MessageBox.Show("Esta seguro de eliminar la Actividad seleccionado?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    cmbProvincia.Focus()
                    EliminarLineaActividad()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbImprimirCredencial_Click(sender As Object, e As EventArgs) Handles tsbImprimirCredencial.Click

        Try
            ' The wait cursor is restored in Finally, so it resets even when opening the
            ' credential fails.
            Cursor = Cursors.WaitCursor

            ' The credential is built from the client code in txtCodigoCliente; empty or
            ' non-numeric text throws and is reported.
            Dim p As New ImpresionCredencial(Long.Parse(txtCodigoCliente.Text.ToString()))
            p.ConsultarAutomaticamente = True
            p.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub cmbCategoriaFiscal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCategoriaFiscal.SelectedIndexChanged

        Try

            ' While _cargandoPantalla is set, changes to the combo come from loading and are
            ' ignored, so loading cannot overwrite the entity's category.
            If Not _cargandoPantalla Then

                CType(_entidad, Entidades.Cliente).CategoriaFiscal = CType(cmbCategoriaFiscal.SelectedItem, Brivitia.Entidades.CategoriaFiscal)
                CargarActividades()

                ' The checkbox is enabled only while its value is set and is disabled again, so
                ' the user cannot change it. It is checked only when the global RetieneIIBB
                ' setting is on and the category is liable for IIBB perception; the change also
                ' fires chbInscriptoIB_CheckedChanged, which toggles the IIBB controls.
                chbInscriptoIB.Enabled = True
                chbInscriptoIB.Checked = Publicos.RetieneIIBB AndAlso CType(_entidad, Entidades.Cliente).CategoriaFiscal.EsPasiblePercIIBB
                chbInscriptoIB.Enabled = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try



    End Sub
    ''' <summary>
    ''' Proposes the next client code as the yearly maximum for the year of dtpFechaAlta plus one;
    ''' for example, a maximum of 57 gives 58. A different registration year selects a different
    ''' series.
    ''' </summary>
    Private Sub CargarProximoCodigo()
        Dim codigo As Long
        Dim clientes As New Cliente.Clientes

        codigo = clientes.GetCodigoMaximoAnual(dtpFechaAlta.Value.Year) + 1

        txtCodigoCliente.Text = codigo.ToString()

    End Sub


    ''' <summary>
    ''' Applies the person type to the entity and the tabs. A physical person gets type "F", the
    ''' fiscal category with id 1 and only the physical tab; a legal person gets "J", keeps its
    ''' current category and gets only the legal tab. The Contains checks let this run repeatedly
    ''' without duplicating or failing on tabs.
    ''' </summary>
    Private Sub AdministrarSolapasTP()

        If optTPFisica.Checked Then
            CType(_entidad, Entidades.Cliente).IdTipoPersona = "F"
            CType(_entidad, Entidades.Cliente).CategoriaFiscal = New Brivitia.Reglas.CategoriasFiscales().GetUno(1)
            cmbCategoriaFiscal.SelectedValue = CType(_entidad, Entidades.Cliente).CategoriaFiscal.IdCategoriaFiscal
            If Not tbcDetalle.TabPages.Contains(tbpTPFisica) Then tbcDetalle.TabPages.Add(tbpTPFisica)
            If tbcDetalle.TabPages.Contains(tbpTPJuridica) Then tbcDetalle.TabPages.Remove(tbpTPJuridica)
        Else
            CType(_entidad, Entidades.Cliente).IdTipoPersona = "J"
            If Not tbcDetalle.TabPages.Contains(tbpTPJuridica) Then tbcDetalle.TabPages.Add(tbpTPJuridica)
            If tbcDetalle.TabPages.Contains(tbpTPFisica) Then tbcDetalle.TabPages.Remove(tbpTPFisica)
            cmbCategoriaFiscal.SelectedValue = CType(_entidad, Entidades.Cliente).CategoriaFiscal.IdCategoriaFiscal
        End If

        CargarActividades()

        chbInscriptoIB.Enabled = True
        ' Reads the combo's selected item rather than the entity, so the SelectedValue set above
        ' must match an item in the list.
        chbInscriptoIB.Checked = Publicos.RetieneIIBB AndAlso CType(cmbCategoriaFiscal.SelectedItem, Brivitia.Entidades.CategoriaFiscal).EsPasiblePercIIBB
        chbInscriptoIB.Enabled = False

        ' Shares, beds and boats are only enabled once the client has a category with a positive
        ' id.
        If CType(_entidad, Entidades.Cliente).Categoria.IdCategoria > 0 Then

            tsbAgregarEmbarcacion.Enabled = _categoriaCliente.PideEmbarcacion <> "N"

            ' With CargosCalcularPor "ACCION" the shares tab stays and the beds tab is removed;
            ' any other value keeps beds and removes shares.
            If Publicos.CargosCalcularPor = "ACCION" Then
                ' The add button follows txtAccionesAdquiridas.Visible, which
                ' EstablecerVisibilidadPorCategorias sets from the category.
                tsbAgregarAccion.Enabled = txtAccionesAdquiridas.Visible
                tbcDetalle.TabPages.Remove(tbpCama)
            Else
                tsbAgregarCama.Enabled = txtAccionesAdquiridas.Visible
                tbcDetalle.TabPages.Remove(tbpAccion)
            End If

        End If


    End Sub

    ''' <summary>
    ''' Loads the selected category into _categoriaCliente and shows or hides groups of fields from
    ''' it. ocultar holds four flags: 0 for the mandate signature, 1 for shares or beds, 2 for the
    ''' spouse and 3 for extra physical-person data. They start False, so fields stay visible unless
    ''' the category says otherwise. With no category selected nothing changes.
    ''' </summary>
    Private Sub EstablecerVisibilidadPorCategorias()
        Dim ocultar(3) As Boolean
        Dim _categoriasClientes = New Reglas.Categorias
        If Not IsNothing(cmbCategorias.SelectedValue) Then
            _categoriaCliente = _categoriasClientes.GetUno(Integer.Parse(cmbCategorias.SelectedValue.ToString()))

            If _categoriaCliente.FirmaMandato = False Then
                ocultar(0) = True
            End If

            ' Flag 1 reads AdquiereAcciones when charges are calculated by "ACCION" and
            ' AdquiereCamas otherwise; either value "N" hides the share and bed fields.
            If Publicos.CargosCalcularPor = "ACCION" Then
                If _categoriaCliente.AdquiereAcciones = "N" Then
                    ocultar(1) = True
                End If
            Else
                If _categoriaCliente.AdquiereCamas = "N" Then
                    ocultar(1) = True
                End If
            End If

            If _categoriaCliente.PideConyuge = False Then
                ocultar(2) = True
            End If

            If _categoriaCliente.TPFisicaDatosAdicionales = False Then
                ocultar(3) = True
                ' When the extra data is hidden, nationality and civil status are reset to their
                ' first item so no stale choice stays on the entity.
                cmbNacionalidad.SelectedIndex = 0
                cmbEstadoCivil.SelectedIndex = 0
            End If

            'Firma de Mandato
            dtpFechaFirmaMandato.Visible = Not ocultar(0)
            lblFechaFirmaMandato.Visible = Not ocultar(0)

            'Acciones adquiridas
            txtAccionesAdquiridas.Visible = Not ocultar(1)
            lblAccionesAdquiridas.Visible = Not ocultar(1)

            txtSaldoAcciones.Visible = Not ocultar(1)
            lblSaldoAcciones.Visible = Not ocultar(1)

            txtCamasAsignadas.Visible = Not ocultar(1)
            lblCamasAsignadas.Visible = Not ocultar(1)

            'El conyuge
            grbConyuge.Visible = Not ocultar(2)

            'Datos Adicionales para los clientes No Socios
            txtApellidoMaterno.Visible = Not ocultar(3)
            lblApellidoMaterno.Visible = Not ocultar(3)

            txtCuitTPFisica.Visible = Not ocultar(3)
            lblCuitTPFisica.Visible = Not ocultar(3)

            cmbNacionalidad.Visible = Not ocultar(3)
            lblNacionalidad.Visible = Not ocultar(3)

            cmbEstadoCivil.Visible = Not ocultar(3)
            lblEstadoCivil.Visible = Not ocultar(3)

            ' Or evaluates both flags; the responsible party for charges is requested when the
            ' category pays expenses or rent.
            _SolicitaResponsableCargos = _categoriaCliente.PagaExpensas _
                                    Or _categoriaCliente.PagaAlquiler

        End If
    End Sub


    ''' <summary>
    ''' Copies a chosen locality row into the entity and both locality searchers, and sets
    ''' _idProvinciaCliente before CargarActividades runs.
    ''' </summary>
    Private Sub CargarLocalidad(dr As DataGridViewRow)
        CType(_entidad, Entidades.Cliente).Localidad.IdLocalidad = Integer.Parse(dr.Cells("IdLocalidad").Value.ToString)
        bscCodigoLocalidad.Text = dr.Cells("IdLocalidad").Value.ToString
        bscNombreLocalidad.Text = dr.Cells("NombreLocalidad").Value.ToString
        _idProvinciaCliente = dr.Cells("IdProvincia").Value.ToString
        CargarActividades()

    End Sub

    ''' <summary>
    ''' The searcher shows the spouse's client code, while its Tag holds the internal IdCliente; the
    ''' entity's IdClienteConyuge is parsed from the Tag, not from the displayed code.
    ''' </summary>
    Private Sub CargarDatosClienteConyuge(dr As DataGridViewRow)
        bscCodigoClienteConyuge.Text = dr.Cells("CodigoCliente").Value.ToString()
        bscCodigoClienteConyuge.Tag = dr.Cells("IdCliente").Value.ToString()
        bscNombreClienteConyuge.Text = dr.Cells("NombreCliente").Value.ToString()
        CType(_entidad, Entidades.Cliente).IdClienteConyuge = Long.Parse(bscCodigoClienteConyuge.Tag.ToString())
    End Sub

    ''' <summary>
    ''' Rebinds the boats grid to the client's boats and formats it; a load failure is only
    ''' reported.
    ''' </summary>
    Private Sub RecuperarEmbarcaciones(idCliente As Long)
        Try
            Dim reglasEmbCli As New Reglas.EmbarcacionesClientes
            dgvEmbarcaciones.DataSource = reglasEmbCli.GetPorCliente(idCliente)
            FormatearGrillaEmbarcaciones()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the beds grid to the client's beds, which also supplies the DataTable that
    ''' tsbAgregarCama_Click adds rows to.
    ''' </summary>
    Private Sub RecuperarCamas(idCliente As Long)

        Try
            Dim reglasCamasCli As New Reglas.CamasClientes
            dgvCamas.DataSource = reglasCamasCli.GetPorCliente(idCliente)
            FormatearGrillaCamas()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    ''' <summary>
    ''' Makes every column activate-only, so cells can be selected but not edited, then hides id
    ''' columns and sets captions and widths. Column keys come from the entity enums' names, so the
    ''' bound table must contain each of them.
    ''' </summary>
    Private Sub FormatearGrillaCamas()
        Dim band As UltraGridBand

        band = dgvCamas.DisplayLayout.Bands(0)

        For Each col As UltraGridColumn In band.Columns
            col.CellActivation = Activation.ActivateOnly

        Next

        band.Columns(Entidades.Cliente.Columnas.IdCliente.ToString).Hidden = True
        band.Columns(Entidades.Cliente.Columnas.CodigoCliente.ToString).Hidden = True
        band.Columns(CamaCliente.Columnas.Tipo.ToString).Hidden = True
        band.Columns(Brivitia.Entidades.Nave.Columnas.IdNave.ToString).Hidden = True


        band.Columns(Cama.Columnas.CodigoCama.ToString).Header.Caption = "Cama"
        band.Columns(Cama.Columnas.CodigoCama.ToString).Width = 50
        band.Columns(Brivitia.Entidades.Nave.Columnas.NombreNave.ToString).Header.Caption = "Nave"
        band.Columns(Brivitia.Entidades.Nave.Columnas.NombreNave.ToString).Width = 120

        band.Columns(Brivitia.Entidades.CategoriaCama.Columnas.NombreCategoria.ToString).Header.Caption = "Categoría"
        band.Columns(Brivitia.Entidades.CategoriaCama.Columnas.NombreCategoria.ToString).Width = 120

        band.Columns(CamaCliente.Columnas.UsuarioEmbarcacion.ToString()).Header.Caption = "Usuario"


    End Sub

    ''' <summary>
    ''' Refreshes the character count on every change to the observation text.
    ''' </summary>
    Private Sub txtObservacion_TextChanged(sender As Object, e As EventArgs) Handles txtObservacion.TextChanged
        Try
            MuestraCantidadCaracteres()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Unchecking the bank group clears every bank field and sets the entity's account class and
    ''' bank ids to -1; the fields are editable only while the box is checked.
    ''' </summary>
    Private Sub chkCuentaBancariaGroup_CheckedChanged(sender As Object, e As EventArgs) Handles chkCuentaBancariaGroup.CheckedChanged

        If Not chkCuentaBancariaGroup.Checked Then
            txtCBU.Text = ""
            txtNumeroCuentaBancaria.Text = ""
            cmbCuentaBancariaClase.SelectedIndex = -1
            cmbBanco.SelectedIndex = -1
            txtCuitCtaBancaria.Text = ""

            CType(_entidad, Entidades.Cliente).CuentaBancariaClase.IdCuentaBancariaClase = -1
            CType(_entidad, Entidades.Cliente).Banco.IdBanco = -1
        End If

        txtCBU.Enabled = chkCuentaBancariaGroup.Checked
        txtNumeroCuentaBancaria.Enabled = chkCuentaBancariaGroup.Checked
        cmbCuentaBancariaClase.Enabled = chkCuentaBancariaGroup.Checked
        cmbBanco.Enabled = chkCuentaBancariaGroup.Checked
        txtCuitCtaBancaria.Enabled = chkCuentaBancariaGroup.Checked

    End Sub


End Class

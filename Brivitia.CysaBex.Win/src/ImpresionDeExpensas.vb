' A form that loads the charges of one liquidation period for a common area and sends them to a
' print routine. OnLoad sets the period from the latest liquidation, fills the filter combos and
' adds sum footers to both grids. btnConsultar checks that each active filter has a value, then
' CargaGrillaDetalle fills the four table fields and binds two of them to the grids.
' tsbImpresion_Click passes those same fields to the print routine. A query turns printing on; a
' period change, a refresh or a failed load turns it off, so what is printed matches the period
' and filters on screen.
Imports Infragistics.Win.UltraWinGrid
Imports Brivitia.CysaBex.Reglas

Public Class ImpresionDeExpensas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared helper used to fill the combos and to set up the client search grids.
    ''' </summary>
    Private _publicos As Publicos
    Private _publicosSIGA As Brivitia.Win.Publicos
    ''' <summary>
    ''' These tables are filled by CargaGrillaDetalle and read by tsbImpresion_Click. They stay
    ''' Nothing until a query has run. _expensas and _conceptos are the grids' own data sources, so
    ''' clearing a grid also empties them.
    ''' </summary>
    Private _expensas As DataTable
    Private _conceptos As DataTable
    Private _conceptosDetalle As DataTable
    Private _adicionales As DataTable

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        MyBase.OnLoad(e)

        Try

            ' Must run before the combos load. Setting the picker value can raise
            ' dtpPeriodo_ValueChanged, which sets the IVA checkbox state for that period.
            FechaLiquidacion()

            _publicos = New Publicos
            _publicosSIGA = New Brivitia.Win.Publicos

            _publicos.CargaComboCategorias(Me.cmbCategoriasClientes)
            _publicos.CargaComboCategoriasEmbarcaciones(Me.cmbCategoriasEmbarcaciones)
            _publicos.CargaComboCategoriaCama(Me.cmbCategoriasCamas)

            _publicos.CargaComboAreaComun(Me.cmbAreaComun, True)

            ' With only one area there is nothing to choose, so it is selected here; btnConsultar
            ' refuses to run without a selection.
            If cmbAreaComun.Items.Count = 1 Then
                cmbAreaComun.SelectedItem = cmbAreaComun.Items(0)
            End If

            ' CargaGrillaDetalle later looks these summaries up by the keys "ImporteTotal" and
            ' "ImporteALiquidar", so they must be added here first.
            With Me.ugDetalle.DisplayLayout.Bands(0)
                Dim sumColumn As Infragistics.Win.UltraWinGrid.SummarySettings = .Summaries.Add("ImporteTotal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Columns("ImporteTotal"))
                sumColumn.DisplayFormat = "{0:N2}"
                sumColumn.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End With

            With Me.ugDetalle1.DisplayLayout.Bands(0)
                Dim sumColumn As Infragistics.Win.UltraWinGrid.SummarySettings = .Summaries.Add("ImporteALiquidar", Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Columns("ImporteALiquidar"))
                sumColumn.DisplayFormat = "{0:N2}"
                sumColumn.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End With
            Me.ugDetalle1.DisplayLayout.Bands(0).SummaryFooterCaption = "Total Liquidación:"

            ' Shows the period as a two-digit month, a slash and a four-digit year, the same text
            ' later sent to printing.
            Me.txtLiquid.Text = dtpPeriodo.Value.ToString("MM/yyyy")
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub ImpresionExpensas_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp

        ' F5 goes through the toolbar handler, so it gets the same wait cursor and error message
        ' as a click.
        If e.KeyCode = Keys.F5 Then
            Me.tsbRefrescar_Click(tsbRefrescar, New EventArgs)
        End If

    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Cursor = Cursors.WaitCursor

            RefrescarDatosGrilla()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub tsbImpresion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbImpresion.Click

        Try

            Cursor = Cursors.WaitCursor

            ' The period text is read from the picker at print time. A period change disables this
            ' button, so it still matches the period that was queried.
            Dim p As New Publicos
            p.ImprimirCargosPorCama(_expensas, _conceptos, _adicionales, _conceptosDetalle, dtpPeriodo.Value.ToString("MM/yyyy"))

        Catch ex As Exception
            ' Resets the cursor before the dialog opens so the wait cursor is not shown while the
            ' message is up.
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Close()
    End Sub

    Private Sub chbLote_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbLote.CheckedChanged

        Me.txtCodigoCama.Enabled = Me.chbLote.Checked

        ' CargaGrillaDetalle passes txtCodigoCama.Text whether or not the lot filter is on, so the
        ' text is emptied here to drop the filter.
        If Not chbLote.Checked Then
            Me.txtCodigoCama.Text = ""
        Else
            Me.txtCodigoCama.Focus()
        End If

    End Sub

    Private Sub dtpPeriodo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpPeriodo.KeyUp
        ' Enter moves focus to the next control in tab order.
        If e.KeyCode = Keys.Enter Then
            Me.ProcessTabKey(True)
        End If
    End Sub

    Private Sub dtpPeriodo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpPeriodo.ValueChanged
        Try
            Me.txtLiquid.Text = dtpPeriodo.Value.ToString("MM/yyyy")
            ' Loaded tables belong to the old period, so printing stays off until the user queries
            ' again.
            Me.tsbImpresion.Enabled = False

            ' Builds the liquidation id as a yyyyMM integer: four-digit year followed by two-digit
            ' month.
            Dim periodo As Integer = CType(dtpPeriodo.Value.ToString("yyyyMM"), Integer)

            Dim l As New Brivitia.CysaBex.Reglas.Liquidaciones
            ' If GetUno returns no liquidation, reading the property throws and the Catch below
            ' shows the message.
            Dim fFacturaExpensas As DateTime = l.GetUno(periodo).FechaFacturadoExpensas

            ' When no expensas invoicing date is recorded, IVA cannot be included: the checkbox is
            ' cleared and locked, and the explanatory label is shown.
            If fFacturaExpensas.Equals(Nothing) Then
                chbIncluyeIVA.Checked = False
                chbIncluyeIVA.Enabled = False
                lblIncluyeIVA.Visible = True
            Else
                chbIncluyeIVA.Checked = True
                chbIncluyeIVA.Enabled = True
                lblIncluyeIVA.Visible = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub txtCodigoCama_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoCama.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Enter in the lot box jumps straight to the query button.
            Me.btnConsultar.Focus()
        End If

    End Sub
    Private Sub chbExpandirClientes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbExpandirClientes.CheckedChanged

        If Me.chbExpandirClientes.Checked Then
            ' The True argument expands every level of nested rows, not only the top band.
            Me.ugDetalle.Rows.ExpandAll(True)
        Else
            Me.ugDetalle.Rows.CollapseAll(True)
        End If

    End Sub

    Private Sub chbExpandirRubros_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbExpandirRubros.CheckedChanged

        If Me.chbExpandirRubros.Checked Then
            Me.ugDetalle1.Rows.ExpandAll(True)
        Else
            Me.ugDetalle1.Rows.CollapseAll(True)
        End If

    End Sub

    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click

        Try

            ' Each check below stops the query and focuses the control the user must fill in.
            If Me.cmbAreaComun.SelectedItem Is Nothing Then
                MessageBox.Show("Debe seleccionar un área común para poder continuar.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.cmbAreaComun.Focus()
                Exit Sub
            End If

            ' Prefixing "0" makes empty text parse as 0 and be rejected, while "12" becomes "012",
            ' which is 12. And does not short-circuit, so Parse runs even when the box is
            ' unchecked. Non-numeric text throws, and the outer Catch reports it.
            If chbLote.Checked And Integer.Parse("0" + txtCodigoCama.Text) = 0 Then
                MessageBox.Show("ATENCION: Activo el filtro de Lote, Debe seleccionar uno.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.txtCodigoCama.Focus()
                Exit Sub
            End If

            ' A pick from either search box counts as a client selection.
            If chbCliente.Checked And Not Me.bscCodigoCliente.Selecciono And Not Me.bscNombreCliente.Selecciono Then
                MessageBox.Show("ATENCION: Activo el filtro de Cliente, Debe seleccionar uno.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.bscCodigoCliente.Focus()
                Exit Sub
            End If


            If Me.chbCategoriaCliente.Checked And Me.cmbCategoriasClientes.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: Activo el filtro de Categoría de Cliente, Debe seleccionar una.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.cmbCategoriasClientes.Focus()
                Exit Sub
            End If

            If Me.chbCategoriaEmbarcacion.Checked And Me.cmbCategoriasEmbarcaciones.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: Activo el filtro de Categoría de Embarcación, Debe seleccionar una.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.cmbCategoriasEmbarcaciones.Focus()
                Exit Sub
            End If

            If Me.chbCategoriaCamas.Checked And Me.cmbCategoriasCamas.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: Activo el filtro de Categoría de Camas, Debe seleccionar una.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.cmbCategoriasCamas.Focus()
                Exit Sub
            End If

            ' Enabled before loading; CargaGrillaDetalle turns it off again if the load fails.
            Me.tsbImpresion.Enabled = True

            Cursor = Cursors.WaitCursor
            ' Unchecking collapses the old rows and leaves the new grids collapsed with the
            ' checkboxes matching.
            Me.chbExpandirClientes.Checked = False
            Me.chbExpandirRubros.Checked = False

            Me.CargaGrillaDetalle()


            ' CargaGrillaDetalle clears the grid when it fails, so a failed load also reaches this
            ' "no records" message after its own error dialog.
            If Me.ugDetalle.Rows.Count > 0 Then
                Me.btnConsultar.Focus()
            Else
                Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub chbCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbCliente.CheckedChanged

        Me.bscCodigoCliente.Enabled = chbCliente.Checked
        Me.bscNombreCliente.Enabled = chbCliente.Checked

        If chbCliente.Checked Then
            bscCodigoCliente.Focus()
        Else
            ' Clearing Tag makes CargaGrillaDetalle fall back to idCliente 0.
            bscCodigoCliente.Text = String.Empty
            bscNombreCliente.Text = String.Empty
            bscCodigoCliente.Tag = Nothing
        End If

    End Sub

    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Try

            Dim clientes As New Brivitia.CysaBex.Cliente.Clientes
            ' With an empty code box, -1 is passed to the search; non-numeric text makes
            ' Int64.Parse throw, and the Catch reports it.
            Dim idInmueble As Int64 = -1

            _publicos.PreparaGrillaClientes(bscCodigoCliente)

            If Me.bscCodigoCliente.Text.Trim.Length > 0 Then
                idInmueble = Int64.Parse(Me.bscCodigoCliente.Text.Trim)
            End If

            Me.bscCodigoCliente.Datos = clientes.GetFiltradoPorCodigo(idInmueble, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub bscCodigoCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try

            ' FilaDevuelta is Nothing when the search returned no row, and nothing changes then.
            If Not e.FilaDevuelta Is Nothing Then

                CargarCliente(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
        Try

            Dim clientes As New Brivitia.CysaBex.Cliente.Clientes
            _publicos.PreparaGrillaClientes(bscNombreCliente)
            ' Searches by whatever name text is typed, including empty text.
            bscNombreCliente.Datos = clientes.GetFiltradoPorNombre(bscNombreCliente.Text)


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreCliente.BuscadorSeleccion
        Try

            If Not e.FilaDevuelta Is Nothing Then

                CargarCliente(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub chbCategoriaCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbCategoriaCliente.CheckedChanged


        Me.cmbCategoriasClientes.Enabled = chbCategoriaCliente.Checked

        If chbCategoriaCliente.Checked Then
            Me.cmbCategoriasClientes.Focus()
        Else
            ' Clearing the selection keeps the hidden choice from lingering; CargaGrillaDetalle
            ' passes "" while the box is unchecked.
            Me.cmbCategoriasClientes.SelectedIndex = -1
        End If

    End Sub

    Private Sub chbCategoriaEmbarcacion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbCategoriaEmbarcacion.CheckedChanged
        Me.cmbCategoriasEmbarcaciones.Enabled = chbCategoriaEmbarcacion.Checked

        If chbCategoriaEmbarcacion.Checked Then
            Me.cmbCategoriasEmbarcaciones.Focus()
        Else
            Me.cmbCategoriasEmbarcaciones.SelectedIndex = -1
        End If
    End Sub

    Private Sub chbCategoriaCamas_CheckedChanged(sender As Object, e As EventArgs) Handles chbCategoriaCamas.CheckedChanged

        Me.cmbCategoriasCamas.Enabled = chbCategoriaCamas.Checked

        If chbCategoriaCamas.Checked Then
            Me.cmbCategoriasCamas.Focus()
        Else
            Me.cmbCategoriasCamas.SelectedIndex = -1
        End If

    End Sub

    ''' <summary>
    ''' Fills both search boxes from the picked row and disables them, so the pick stays fixed until
    ''' chbCliente is turned off and on again. The Tag holds IdCliente as a string, which
    ''' CargaGrillaDetalle converts to Int64.
    ''' </summary>
    Private Sub CargarCliente(ByVal dr As DataGridViewRow)
        Me.bscCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString
        Me.bscNombreCliente.Text = dr.Cells("NombreCliente").Value.ToString
        Me.bscCodigoCliente.Tag = dr.Cells("IdCliente").Value.ToString
        Me.bscCodigoCliente.Enabled = False
        Me.bscNombreCliente.Enabled = False
    End Sub

    Private Sub RefrescarDatosGrilla()

        ' Moves the picker back to the latest liquidation, which may raise
        ' dtpPeriodo_ValueChanged.
        Me.FechaLiquidacion()

        Me.chbLote.Checked = False
        Me.txtCodigoCama.Text = ""
        Me.chbCliente.Checked = False


        Me.chbExpandirClientes.Checked = False
        Me.chbExpandirRubros.Checked = False

        ' The Rows.Count guard skips the cast while no data source has been bound yet. Clearing
        ' also empties _expensas and _conceptos, since they are these same tables.
        If Me.ugDetalle.Rows.Count > 0 Then
            CType(Me.ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

        If Me.ugDetalle1.Rows.Count > 0 Then
            CType(Me.ugDetalle1.DataSource, DataTable).Rows.Clear()
        End If


        Me.tsbImpresion.Enabled = False
        Me.dtpPeriodo.Focus()

    End Sub


    Private Sub CargaGrillaDetalle()

        Try
            Dim l As New Brivitia.CysaBex.Reglas.Cargos
            Dim d As New Brivitia.CysaBex.Reglas.LiquidacionesDetalles

            ' Same yyyyMM integer as in dtpPeriodo_ValueChanged, taken from the current picker
            ' value.
            Dim idLiquidacion As Integer = CInt(dtpPeriodo.Value.ToString("yyyyMM"))

            Dim idCliente As Int64 = 0
            ' Inactive filters are sent as 0 or "", which the calls below receive as their empty
            ' values.
            If chbCliente.Checked And bscCodigoCliente.Tag IsNot Nothing Then
                idCliente = CType(bscCodigoCliente.Tag, Int64)
            End If

            Dim categoria As String = ""
            If chbCategoriaCliente.Checked Then
                categoria = Me.cmbCategoriasClientes.Text
            End If

            Dim categoriaEmbarcacion As String = ""
            If chbCategoriaEmbarcacion.Checked Then
                categoriaEmbarcacion = Me.cmbCategoriasEmbarcaciones.Text
            End If

            Dim categoriaCama As String = ""
            If chbCategoriaCamas.Checked Then
                categoriaCama = Me.cmbCategoriasCamas.Text
            End If

            ' The common area is given here as the selected row's IdNave cast to Short, but to the
            ' two concept queries below as SelectedValue text.
            _expensas = d.GetClientesParaImpresionCargosPorCama(idLiquidacion, Me.txtCodigoCama.Text, idCliente, categoria, categoriaEmbarcacion, categoriaCama, CType(CType(Me.cmbAreaComun.SelectedItem, DataRowView).Row("IdNave"), Short), chbIncluyeIVA.Checked)

            Me.ugDetalle.DataSource = _expensas

            Me.ugDetalle.DisplayLayout.Bands(0).Summaries("ImporteTotal").GroupBySummaryValueAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' The tax column is shown only when IVA is included in the query.
            Me.ugDetalle.DisplayLayout.Bands(0).Columns("TotalImpuestos").Hidden = Not chbIncluyeIVA.Checked

            ' Always an empty table here; it is passed to printing as is.
            _adicionales = New DataTable

            ' The concept tables depend only on the period and the area, not on the client, lot or
            ' category filters.
            _conceptos = d.GetCargosParaImpresionCargosPorCama(idLiquidacion, Me.cmbAreaComun.SelectedValue.ToString)
            _conceptosDetalle = d.GetDetalleCargosParaImpresionCargosPorCama(idLiquidacion, Me.cmbAreaComun.SelectedValue.ToString)

            Me.ugDetalle1.DataSource = _conceptos

            Me.ugDetalle1.DisplayLayout.Bands(0).Summaries("ImporteALiquidar").GroupBySummaryValueAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        Catch ex As Exception
            ' Turns printing off and empties both grids so partly loaded data cannot be printed.
            ' The error is shown here, so btnConsultar's own Catch never sees it.
            Me.tsbImpresion.Enabled = False
            If Me.ugDetalle.Rows.Count > 0 Then
                CType(Me.ugDetalle.DataSource, DataTable).Rows.Clear()
            End If
            If Me.ugDetalle1.Rows.Count > 0 Then
                CType(Me.ugDetalle1.DataSource, DataTable).Rows.Clear()
            End If
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub FechaLiquidacion()
        Dim l As New Brivitia.CysaBex.Reglas.Liquidaciones
        ' GetUltimaLiquidacion returns the last period as a yyyyMM integer.
        Dim periodoLocal As Integer = l.GetUltimaLiquidacion()
        Dim periodo As DateTime

        ' A six-digit value is split into its first four characters (year) and next two (month),
        ' with day 01 added. A value of 1 or less falls back to one month before the current date.
        If periodoLocal > 1 Then
            periodo = DateTime.Parse(periodoLocal.ToString.Substring(0, 4) & "-" & periodoLocal.ToString.Substring(4, 2) & "-01")
        Else
            periodo = DateTime.Now.AddMonths(-1)
        End If

        Me.dtpPeriodo.Value = periodo
    End Sub

End Class

' A Windows form for choosing a liquidation period and optional client, client-category and
' boat-category filters, loading the matching rows into an Infragistics grid, and printing them.
' On load it sets the period to the last liquidation period, fills the category combos and adds
' footer sums to the grid. The Consultar button checks the active filters, fetches a table through
' GetLiquidacionImprimir and keeps it in _embarcaciones, which is both the grid's data source and
' what the print button sends on. Printing is enabled only by a query, and is disabled again when
' the period changes, the form is refreshed or the query fails. The chbTomaFoto checkbox is shown
' only when ExisteFoto reports true at load, and its checked state then follows the selected
' period.
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Ayudantes
Imports Brivitia.Controles
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class ImpresionCargos
    Inherits Form

    '''''''''''''''''''''''''''''''''''''''''''''''''''
    'OBJETOS ADMINISTRADOS

    ''' <summary>
    ''' Objeto Publicos
    ''' </summary>
    ''' <remarks></remarks>
    Private _publicos As Publicos

    ''' <summary>
    ''' Embarcacion Cliente
    ''' </summary>
    ''' <remarks></remarks>
    Protected _embarcacionCliente As EmbarcacionCliente

    ''' <summary>
    ''' Tabla de cargos
    ''' </summary>
    ''' <remarks></remarks>
    Private _cargos As DataTable

    ''' <summary>
    ''' Table from the last query, bound to ugDetalle and passed to ImprimirCargos. Clearing the
    ''' grid's rows in RefrescarDatosGrilla empties this same object, because the grid's DataSource
    ''' is this table.
    ''' </summary>
    Private _embarcaciones As DataTable

    ''' <summary>
    ''' Carga el Formulario
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnLoad(e As EventArgs)
        ' The ExisteFoto call with 0 as its argument decides whether chbTomaFoto is shown at all.
        ' When it is hidden, dtpPeriodo_ValueChanged never changes its checked state.
        MyBase.OnLoad(e)
        Try
            Dim reglasLiquidaciones As New Reglas.Liquidaciones
            Dim existe As Boolean = reglasLiquidaciones.ExisteFoto(0)
            chbTomaFoto.Visible = existe
            chbTomaFoto.Checked = existe
            ' Setting dtpPeriodo.Value raises dtpPeriodo_ValueChanged. Because chbTomaFoto.Visible
            ' is set just before, that handler re-checks ExisteFoto for the actual period and
            ' overrides the Checked value set above.
            FechaLiquidacion()
            _publicos = New Publicos
            _publicos.CargaComboCategorias(cmbCategoriasClientes)
            _publicos.CargaComboCategoriasEmbarcaciones(cmbCategoriasEmbarcaciones)
            ' Runs before any data is bound, so band 0 must already define the summed columns by
            ' key. Otherwise Columns(...) throws and the message box is shown.
            CargarColumnasASumar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub ImpresionCargos_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        ' The form's KeyUp only sees keys typed in child controls when KeyPreview is on, so F5
        ' from inside the grid or pickers depends on that setting.
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar.PerformClick()
        End If
    End Sub

    Private Sub tsbRefrescar_Click(sender As Object, e As EventArgs) Handles tsbRefrescar.Click
        Try
            Cursor = Cursors.WaitCursor
            RefrescarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbImpresion_Click(sender As Object, e As EventArgs) Handles tsbImpresion.Click
        Try
            Cursor = Cursors.WaitCursor

            Dim publicos As New Publicos
            ' The period goes out as month/year text, for example two-digit month, a slash and
            ' four-digit year. The query path uses "yyyyMM" instead. _embarcaciones is Nothing
            ' until a query succeeds, which is why this button starts disabled.
            publicos.ImprimirCargos(_embarcaciones, dtpPeriodo.Value.ToString("MM/yyyy"))

        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(sender As Object, e As EventArgs) Handles tsbSalir.Click
        Close()
    End Sub

    Private Sub dtpPeriodo_KeyUp(sender As Object, e As KeyEventArgs) Handles dtpPeriodo.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Enter in the period picker moves focus to the next control, as Tab would.
            ProcessTabKey(True)
        End If
    End Sub

    Private Sub chbCliente_CheckedChanged(sender As Object, e As EventArgs) Handles chbCliente.CheckedChanged
        ' Re-checking the filter re-enables both search boxes, undoing the lock that CargarCliente
        ' applies after a selection.
        bscCodigoCliente.Enabled = chbCliente.Checked
        bscNombreCliente.Enabled = chbCliente.Checked
        If chbCliente.Checked Then
            bscCodigoCliente.Focus()
        Else
            bscCodigoCliente.Text = String.Empty
            bscNombreCliente.Text = String.Empty
        End If
    End Sub

    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Try
            Dim reglasClientes As New Cliente.Clientes
            _publicos.PreparaGrillaClientes(bscCodigoCliente)
            Dim codigo As Long = -1
            ' An empty code box sends -1 to GetFiltradoPorCodigo. Non-numeric text makes
            ' Long.Parse throw, and the message box reports it.
            If bscCodigoCliente.Text.Trim.Length > 0 Then codigo = Long.Parse(bscCodigoCliente.Text.Trim)
            bscCodigoCliente.Datos = reglasClientes.GetFiltradoPorCodigo(codigo, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoCliente_BuscadorSeleccion(sender As Object, e As BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try
            ' FilaDevuelta is Nothing when the search closes without a choice, so the current text
            ' and state are left untouched.
            If e.FilaDevuelta IsNot Nothing Then
                CargarCliente(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
        Try
            Dim reglasClientes As New Cliente.Clientes
            _publicos.PreparaGrillaClientes(bscNombreCliente)
            bscNombreCliente.Datos = reglasClientes.GetFiltradoPorNombre(bscNombreCliente.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorSeleccion(sender As Object, e As BuscadorEventArgs) Handles bscNombreCliente.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarCliente(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub chbCategoriaCliente_CheckedChanged(sender As Object, e As EventArgs) Handles chbCategoriaCliente.CheckedChanged
        cmbCategoriasClientes.Enabled = chbCategoriaCliente.Checked
        If chbCategoriaCliente.Checked Then
            cmbCategoriasClientes.Focus()
        Else
            cmbCategoriasClientes.SelectedIndex = -1
        End If
    End Sub

    Private Sub chbCategoriaEmbarcacion_CheckedChanged(sender As Object, e As EventArgs) Handles chbCategoriaEmbarcacion.CheckedChanged
        cmbCategoriasEmbarcaciones.Enabled = chbCategoriaEmbarcacion.Checked
        If chbCategoriaEmbarcacion.Checked Then
            cmbCategoriasEmbarcaciones.Focus()
        Else
            cmbCategoriasEmbarcaciones.SelectedIndex = -1
        End If
    End Sub

    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Try
            ' Only the first failing filter is reported and focused. A client counts as chosen if
            ' either search box reports Selecciono. These plain And operators evaluate both sides,
            ' which is harmless here.
            If chbCliente.Checked And Not bscCodigoCliente.Selecciono And Not bscNombreCliente.Selecciono Then
                MessageBox.Show("ATENCION: Activo el filtro de Cliente, Debe seleccionar uno.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscCodigoCliente.Focus()
            ElseIf chbCategoriaCliente.Checked And cmbCategoriasClientes.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: Activo el filtro de Categoría de Cliente, Debe seleccionar una.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbCategoriasClientes.Focus()
            ElseIf chbCategoriaEmbarcacion.Checked And cmbCategoriasEmbarcaciones.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: Activo el filtro de Categoría de Embarcación, Debe seleccionar una.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbCategoriasEmbarcaciones.Focus()
            Else
                ' Print and expand are enabled before loading. If CargaGrillaDetalle rethrows, the
                ' Catch block turns them off again. An empty result leaves them enabled.
                tsbImpresion.Enabled = True
                chkExpandAll.Enabled = True
                ' Unchecking raises chkExpandAll_CheckedChanged, which collapses the rows. The new
                ' data therefore starts collapsed.
                chkExpandAll.Checked = False
                Me.Cursor = Cursors.WaitCursor
                CargaGrillaDetalle()
                If ugDetalle.Rows.Count > 0 Then
                    btnConsultar.Focus()
                Else
                    Me.Cursor = Cursors.Default
                    MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            tsbImpresion.Enabled = False
            chkExpandAll.Enabled = False
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub chkExpandAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    Private Sub CargarCliente(dr As DataGridViewRow)
        ' Both cells are read by key, so the grid that PreparaGrillaClientes builds must expose
        ' CodigoCliente and NombreCliente columns. A null cell value throws here.
        bscCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString()
        bscNombreCliente.Text = dr.Cells("NombreCliente").Value.ToString()
        bscCodigoCliente.Enabled = False
        bscNombreCliente.Enabled = False
    End Sub

    Private Sub RefrescarDatosGrilla()
        FechaLiquidacion()
        ' Unchecking these filters runs their CheckedChanged handlers, which clear the client text
        ' boxes and reset both combos to no selection.
        chbCliente.Checked = False
        chbCategoriaCliente.Checked = False
        chbCategoriaEmbarcacion.Checked = False
        chkExpandAll.Checked = False
        chkExpandAll.Enabled = False
        If ugDetalle.Rows.Count > 0 Then
            ' Clears rows in place rather than unbinding. The grid keeps its columns and
            ' summaries, and _embarcaciones ends up empty.
            CType(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If
        tsbImpresion.Enabled = False
        dtpPeriodo.Focus()
    End Sub

    Private Sub CargaGrillaDetalle()
        Try
            Dim reglasLiquidaciones As New Cliente.Liquidaciones
            Dim periodo As Integer
            Dim codigoCliente As Long = 0
            Dim idCategoriaCliente As Integer = 0
            Dim idCategoriaEmbarcacion As Integer = 0

            ' "yyyyMM" yields year*100+month as an integer, so a picker set to month 7 produces a
            ' six-digit value ending in 07.
            periodo = Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM"))
            ' A zero id means that filter is off. When the client filter is on, the code comes
            ' from the text written by CargarCliente, and non-numeric text throws.
            If chbCliente.Checked Then codigoCliente = Long.Parse(bscCodigoCliente.Text)
            If chbCategoriaCliente.Checked Then idCategoriaCliente = Integer.Parse(cmbCategoriasClientes.SelectedValue.ToString)
            If chbCategoriaEmbarcacion.Checked Then idCategoriaEmbarcacion = Integer.Parse(cmbCategoriasEmbarcaciones.SelectedValue.ToString)

            _embarcaciones = reglasLiquidaciones.GetLiquidacionImprimir(periodo, codigoCliente, idCategoriaCliente,
                idCategoriaEmbarcacion, chbTomaFoto.Checked, "", False)

            ugDetalle.DataSource = _embarcaciones

            ' Must follow the DataSource assignment, because binding creates the grid columns that
            ' are then hidden.
            AjustarColumnasGrilla()

        Catch ex As Exception
            ' Rethrows with the original stack so btnConsultar_Click's handler shows the message
            ' and disables print and expand.
            Throw
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Turns the last liquidation period, an integer in yyyyMM form, into the first day of that
    ''' month. For example 202307 is split into "2023" and "07" and parsed as 2023-07-01. A value of
    ''' 1 or less falls back to one month before now. A positive value shorter than six digits makes
    ''' Substring throw.
    ''' </summary>
    Private Sub FechaLiquidacion()
        Dim reglasLiquidaciones As New Cliente.Liquidaciones
        Dim periodo As Integer = reglasLiquidaciones.GetUltimoPeriodoLiquidacion
        Dim fecLiquidacion As DateTime
        If periodo > 1 Then
            fecLiquidacion = DateTime.Parse(periodo.ToString().Substring(0, 4) + "-" + periodo.ToString().Substring(4, 2) + "-01")
        Else
            fecLiquidacion = DateTime.Now.AddMonths(-1)
        End If
        dtpPeriodo.Value = fecLiquidacion
    End Sub

    Private Sub CargarColumnasASumar()
        ' The Count check makes this idempotent, so calling it again does not add duplicate
        ' summaries. Each summary uses its column key as its own key, and Add would fail on a
        ' repeated key.
        If ugDetalle.DisplayLayout.Bands(0).Summaries.Count = 0 Then
            ugDetalle.DisplayLayout.Override.SummaryDisplayArea = SummaryDisplayAreas.BottomFixed
            Dim c1 As UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteAlquiler")
            ' Each sum shows in a fixed footer below the rows, formatted with two decimals and
            ' thousands separators and right-aligned. The same pattern repeats for every summed
            ' column.
            Dim s1 As UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteAlquiler", SummaryType.Sum, c1)
            s1.DisplayFormat = "{0:N2}"
            s1.Appearance.TextHAlign = HAlign.Right

            Dim c2 As UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteExpensas")
            Dim s2 As UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteExpensas", SummaryType.Sum, c2)

            s2.DisplayFormat = "{0:N2}"
            s2.Appearance.TextHAlign = HAlign.Right

            Dim c3 As UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteExpensaAdicionalEslora")
            Dim s3 As UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteExpensaAdicionalEslora", SummaryType.Sum, c3)
            s3.DisplayFormat = "{0:N2}"
            s3.Appearance.TextHAlign = HAlign.Right

            Dim c4 As UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteExpensaAdicionalAlturaTotal")
            Dim s4 As UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteExpensaAdicionalAlturaTotal", SummaryType.Sum, c4)
            s4.DisplayFormat = "{0:N2}"
            s4.Appearance.TextHAlign = HAlign.Right

            Dim c6 As UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteServicios")
            Dim s6 As UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteServicios", SummaryType.Sum, c6)
            s6.DisplayFormat = "{0:N2}"
            s6.Appearance.TextHAlign = HAlign.Right

            Dim c7 As UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteTotal")
            Dim s7 As UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteTotal", SummaryType.Sum, c7)
            s7.DisplayFormat = "{0:N2}"
            s7.Appearance.TextHAlign = HAlign.Right

            Dim c9 As UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteGastosAdmin")
            Dim s9 As UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteGastosAdmin", SummaryType.Sum, c9)
            s9.DisplayFormat = "{0:N2}"
            s9.Appearance.TextHAlign = HAlign.Right

            Dim c10 As UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteGastosIntermAlq")
            Dim s10 As UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteGastosIntermAlq", SummaryType.Sum, c10)
            s10.DisplayFormat = "{0:N2}"
            s10.Appearance.TextHAlign = HAlign.Right

            ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
        End If
    End Sub

    Private Sub AjustarColumnasGrilla()

        ' Used only as a set of column keys to keep visible; the values are ignored. Add throws on
        ' a duplicate key, so the four enum names must stay distinct.
        Dim retener As New Dictionary(Of String, String)

        retener.Add(Entidades.Cliente.Columnas.CodigoCliente.ToString, "")
        retener.Add(Brivitia.CysaBex.Entidades.Categoria.Columnas.NombreCategoria.ToString, "")
        retener.Add(Embarcacion.Columnas.CodigoEmbarcacion.ToString, "")
        retener.Add(Global.Brivitia.Entidades.CategoriaEmbarcacion.Columnas.NombreCategoriaEmbarcacion.ToString, "")

        ' Every band-0 column not in the set is hidden, including the summed amount columns. The
        ' visible columns are therefore exactly those of the four kept keys that exist in the
        ' table.
        For Each c As UltraWinGrid.UltraGridColumn In ugDetalle.DisplayLayout.Bands(0).Columns
            If Not retener.ContainsKey(c.Key) Then
                c.Hidden = True
            End If
        Next
    End Sub

    Private Sub dtpPeriodo_ValueChanged(sender As Object, e As EventArgs) Handles dtpPeriodo.ValueChanged
        ' Any loaded table belongs to the previous period, so printing is blocked until Consultar
        ' runs again.
        tsbImpresion.Enabled = False
        Try
            If chbTomaFoto.Visible = True Then
                Dim periodo As Integer = Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM"))
                Dim existeFoto As Boolean
                ' The Expensas check runs first. The Unificada check is made only when it finds
                ' nothing, so the box is checked if either kind exists for the period.
                existeFoto = (New Reglas.Liquidaciones).ExisteFoto(periodo, Liquidacion.TipoLiquidacion.Expensas)
                If Not existeFoto Then
                    existeFoto = (New Reglas.Liquidaciones).ExisteFoto(periodo, Liquidacion.TipoLiquidacion.Unificada)
                End If

                chbTomaFoto.Checked = existeFoto
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class

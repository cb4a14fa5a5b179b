' Queries reservations by date range and shows them in ugDetalle, with optional filters for
' client, Embarcacion, destination, state and Nave. Each filter is a checkbox that enables its
' picker. Unchecking it clears the picker, and the query then sends 0 or an empty string for that
' filter. btnConsultar_Click checks that every enabled filter has a value, then CargaGrillaDetalle
' reads the controls, calls Reservas.GetPorRangoFechas and binds the result. OnLoad must run
' first, because it creates the shared Publicos helper used by the combos and search pickers, and
' records the visible grid columns that are reapplied after each query. The loaded grid can be
' printed, exported, expanded, or reset with F5 or the refresh button.
Imports Infragistics.Win.UltraWinGrid
Imports Brivitia
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Entidades

Public Class InfReservas
    Inherits BaseForm

#Region " Declaraciones "
    ''' <summary>
    ''' Helper created in OnLoad; the combo loaders and every search-picker handler dereference it,
    ''' so those handlers rely on OnLoad having run.
    ''' </summary>
    Private _publicos As Publicos
#End Region

#Region " Propiedades "
    Public ConsultarAutomaticamente As Boolean = False
    ''' <summary>
    ''' Visible-column map taken from the empty grid at load and passed to AjustarColumnasGrilla
    ''' after every query, so each new data source gets the same column layout back.
    ''' </summary>
    Private _tit As Dictionary(Of String, String)

#End Region

#Region " Overrides "
    ''' <summary>
    ''' Base OnLoad runs first. Any failure while loading combos or setting up the grid is only
    ''' shown in a message, so the form still opens.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            _publicos = New Publicos

            'Cargamos Fechas... 
            dtpDesde.Value = DateTime.Today
            ' Hasta is set to 23:59:59 of today so the default range covers the whole current day,
            ' not just midnight.
            dtpHasta.Value = Date.Today.AddHours(23).AddMinutes(59).AddSeconds(59)

            _publicos.CargaComboDestinos(Me.cmbDestinos)
            _publicos.CargaComboEstadosReservas(cmbEstados)
            _publicos.CargaComboNaves(Me.cmbNaves, False)


            ' Captured before any data source is bound; CargaGrillaDetalle depends on this map to
            ' restore the layout after replacing the DataSource.
            _tit = GetColumnasVisiblesGrilla(ugDetalle)

            'Agregamos los FiltroEnLinea 
            Dim arr As String() = {Brivitia.CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString, Embarcacion.Columnas.NombreEmbarcacion.ToString, "NombreDestino"}
            ' The inline filters apply to the client name, Embarcacion name and destination name
            ' columns, so those column names must exist in the query result.
            Brivitia.Win.Ayudante.Grilla.AgregarFiltroEnLinea(ugDetalle, arr)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


#End Region

#Region " Eventos del Formulario "

    Private Sub InfReservas_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            ' Calls the toolbar handler directly, so F5 resets the filters and clears the grid
            ' exactly like the refresh button.
            Me.tsbRefrescar_Click(Me.tsbRefrescar, New EventArgs)
        End If
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            RefrescarDatosGrilla()

            ' After RefrescarDatosGrilla has cleared the bound table, this normally shows 0.
            Me.tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString + " Registros"

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            ' An empty grid leaves nothing to print, so the preview is not opened.
            If Me.ugDetalle.Rows.Count = 0 Then
                Exit Sub
            End If
            Dim texto As String = String.Empty
            ' The header describes the date range and, when checked, the client and Embarcacion
            ' filters as code - name pairs, joined with " / ".
            texto = "Filtros: Rango de Fechas: desde el " & Me.dtpDesde.Text & " hasta el " & Me.dtpHasta.Text & ", "
            If Me.chbCliente.Checked Then texto &= " / Cliente: " & Me.bscCodigoCliente.Text & " - " & Me.bscNombreCliente.Text
            If Me.chbEmbarcacion.Checked Then texto &= " / Embarcacion: " & Me.bscCodigoEmbarcacion.Text & " - " & Me.bscNombreEmbarcacion.Text
            ' Header layout: company name, a blank line, the form title, a blank line, then the
            ' filter text.
            Dim t As String = Publicos.NombreEmpresa & Environment.NewLine & _
                              Environment.NewLine & Me.Text & Environment.NewLine & _
                              Environment.NewLine & texto

            ' The document is reattached and fully reconfigured on every print, so header and
            ' footer always reflect the current filters and date.
            Me.UltraPrintPreviewDialog1.Document = Me.UltraGridPrintDocument1
            Me.UltraGridPrintDocument1.Header.TextCenter = t
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
            ' Margins are in hundredths of an inch. The larger bottom margin leaves room for the
            ' footer, which carries the print date in the centre and the page number on the right.
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20

            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            Me.UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            Me.UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")
            Me.UltraPrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

#End Region

#Region " Controles del Formulario "

    ''' <summary>
    ''' Checking snaps the range to the calendar month of the current Desde and locks both pickers.
    ''' For example, a Desde on the 17th of a 30-day month becomes the 1st at 00:00, and Hasta
    ''' becomes the 30th at 23:59:59.
    ''' </summary>
    Private Sub chkMesCompleto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMesCompleto.CheckedChanged
        Try
            If Me.chkMesCompleto.Checked Then
                Dim desde As Date = New Date(Me.dtpDesde.Value.Year, Me.dtpDesde.Value.Month, 1)
                Me.dtpDesde.Value = desde
                ' Adding one month to the 1st and subtracting one second gives the last second of
                ' the same month, whatever its length.
                Dim hasta As Date = Me.dtpDesde.Value.AddMonths(1).AddSeconds(-1)
                Me.dtpHasta.Value = hasta
            End If
            Me.dtpDesde.Enabled = Not Me.chkMesCompleto.Checked
            Me.dtpHasta.Enabled = Not Me.chkMesCompleto.Checked
        Catch ex As Exception
            ' Unchecking raises this handler again with Checked false, which re-enables both date
            ' pickers before the error is shown.
            Me.chkMesCompleto.Checked = False
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Unchecking clears code and name, so the validation in btnConsultar_Click and
    ''' CargaGrillaDetalle both see the filter as unused. Checking re-enables the pickers that
    ''' CargarCliente locked.
    ''' </summary>
    Private Sub chbCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbCliente.CheckedChanged
        Me.bscCodigoCliente.Enabled = Me.chbCliente.Checked
        Me.bscNombreCliente.Enabled = Me.chbCliente.Checked
        If Me.chbCliente.Checked Then
            Me.bscCodigoCliente.Focus()
        Else
            Me.bscCodigoCliente.Text = String.Empty
            Me.bscNombreCliente.Text = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' The picker grid is prepared before Datos is assigned. Text that does not parse as a number
    ''' leaves cli at 0 for the lookup.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Try

            Dim c As New Clientes
            _publicos.PreparaGrillaClientes(Me.bscCodigoCliente)
            Dim cli As Long = 0
            Long.TryParse(bscCodigoCliente.Text, cli)
            bscCodigoCliente.Datos = c.GetFiltradoPorCodigo(cli, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' FilaDevuelta is Nothing when no row was returned, and then nothing changes.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarCliente(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Searches clients by the text typed in the name picker; the layout is prepared before the
    ''' data is assigned.
    ''' </summary>
    Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
        Try
            Dim c As New Clientes
            _publicos.PreparaGrillaClientes(Me.bscNombreCliente)

            bscNombreCliente.Datos = c.GetFiltradoPorNombre(Me.bscNombreCliente.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreCliente.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarCliente(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the client filter: unchecking clears both Embarcacion fields, and checking
    ''' re-enables the pickers that CargarEmbarcacion locked.
    ''' </summary>
    Private Sub chbEmbarcacion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbEmbarcacion.CheckedChanged
        Me.bscCodigoEmbarcacion.Enabled = Me.chbEmbarcacion.Checked
        Me.bscNombreEmbarcacion.Enabled = Me.chbEmbarcacion.Checked
        If Me.chbEmbarcacion.Checked Then
            Me.bscCodigoEmbarcacion.Focus()
        Else
            Me.bscCodigoEmbarcacion.Text = String.Empty
            Me.bscNombreEmbarcacion.Text = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' Looks up Embarcaciones by the raw text of the code picker, which is passed as typed rather
    ''' than parsed.
    ''' </summary>
    Private Sub bscCodigoEmbarcacion_BuscadorClick() Handles bscCodigoEmbarcacion.BuscadorClick
        Try
            Dim sa As New Embarcaciones
            Dim b As New Brivitia.Entidades.Buscar

            _publicos.PreparaGrillaEmbarcaciones(Me.bscCodigoEmbarcacion)
            b.Columna = String.Empty
            bscCodigoEmbarcacion.Datos = sa.GetPorCodigo(Me.bscCodigoEmbarcacion.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoEmbarcacion_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoEmbarcacion.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarEmbarcacion(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Searches Embarcaciones by the text in the name picker.
    ''' </summary>
    Private Sub bscNombreEmbarcacion_BuscadorClick() Handles bscNombreEmbarcacion.BuscadorClick
        Try
            Dim sa As New Embarcaciones

            _publicos.PreparaGrillaEmbarcaciones(Me.bscNombreEmbarcacion)

            bscNombreEmbarcacion.Datos = sa.GetFiltradoPorNombre(Me.bscNombreEmbarcacion.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreEmbarcacion.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarEmbarcacion(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Checking picks the first destination, so the filter is never left empty when the list has
    ''' items. Unchecking sets index -1, which the query treats as no filter.
    ''' </summary>
    Private Sub chbDestino_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbDestino.CheckedChanged
        Try
            Me.cmbDestinos.Enabled = Me.chbDestino.Checked
            If Me.chbDestino.Checked Then
                If Me.cmbDestinos.Items.Count > 0 Then
                    Me.cmbDestinos.SelectedIndex = 0 'Elejimos el 1º
                End If
                Me.cmbDestinos.Focus()
            Else
                Me.cmbDestinos.SelectedIndex = -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for states. Because Enabled follows the checkbox, CargaGrillaDetalle can test
    ''' cmbEstados.Enabled to decide whether to send a state.
    ''' </summary>
    Private Sub chbEstado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbEstado.CheckedChanged
        Try
            Me.cmbEstados.Enabled = Me.chbEstado.Checked
            If Me.chbEstado.Checked Then
                If Me.cmbEstados.Items.Count > 0 Then
                    Me.cmbEstados.SelectedIndex = 0 'Elejimos el 1º
                End If
                Me.cmbEstados.Focus()
            Else
                Me.cmbEstados.SelectedIndex = -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for the Nave combo.
    ''' </summary>
    Private Sub chbNave_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbNave.CheckedChanged
        Try
            Me.cmbNaves.Enabled = Me.chbNave.Checked
            If Me.chbNave.Checked Then
                If Me.cmbNaves.Items.Count > 0 Then
                    Me.cmbNaves.SelectedIndex = 0 'Elejimos el 1º
                End If
                Me.cmbNaves.Focus()
            Else
                Me.cmbNaves.SelectedIndex = -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Validates in a fixed order (client, Embarcacion, destination, state, Nave), stops at the
    ''' first enabled filter without a value and focuses that picker. Only emptiness is checked
    ''' here; parsing happens in CargaGrillaDetalle.
    ''' </summary>
    Public Sub btnConsultar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try

            If Me.chbCliente.Checked And Me.bscCodigoCliente.Text.Length = 0 Then
                MessageBox.Show("ATENCION: NO seleccionó un Cliente aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.bscCodigoCliente.Focus()
                Exit Sub
            End If

            If Me.chbEmbarcacion.Checked And Me.bscCodigoEmbarcacion.Text.Length = 0 Then
                MessageBox.Show("ATENCION: NO seleccionó una Embarcación aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.bscCodigoEmbarcacion.Focus()
                Exit Sub
            End If

            If Me.chbDestino.Checked And Me.cmbDestinos.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: NO seleccionó un Destino aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.cmbDestinos.Focus()
                Exit Sub
            End If

            If Me.chbEstado.Checked And Me.cmbEstados.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: NO seleccionó un Estado aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.cmbEstados.Focus()
                Exit Sub
            End If

            If Me.chbNave.Checked And Me.cmbNaves.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: NO seleccionó una Nave aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.cmbNaves.Focus()
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            ' CargaGrillaDetalle resets the cursor in its own Finally and rethrows its errors,
            ' which the Catch below reports.
            CargaGrillaDetalle()
            If Me.ugDetalle.Rows.Count > 0 Then
                Me.btnConsultar.Focus()
            Else
                ' Restores the cursor before the modal message so the wait cursor is not shown
                ' while the user reads it.
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la seleccion !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' Any load or parse error leaves the status bar at zero records, matching the grid
            ' rows cleared by CargaGrillaDetalle.
            Me.tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Passing True makes expand and collapse recurse into child bands as well.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If Me.chkExpandAll.Checked Then
            Me.ugDetalle.Rows.ExpandAll(True)
        Else
            Me.ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

#Region " Exportar Grilla "

    Private Sub tsmiAExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            ' The suggested file name is the form's Name. The Excel97To2003 format matches the
            ' .xls extension offered in the filter.
            Me.sfdExportar.FileName = Me.Name & ".xls"
            Me.sfdExportar.Filter = "Archivos excel|*.xls"

            ' Export runs only when the dialog is accepted and the chosen name is not blank after
            ' trimming.
            If Me.sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim()) Then
                Me.UltraGridExcelExporter1.Export(Me.ugDetalle, Me.sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAPDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            Me.sfdExportar.FileName = Me.Name & ".pdf"
            Me.sfdExportar.Filter = "Archivos pdf|*.pdf"
            If Me.sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim()) Then
                Me.UltraGridDocumentExporter1.Export(Me.ugDetalle, Me.sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once per printed page and writes the current page number into the right side of the
    ''' footer.
    ''' </summary>
    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        Me.UltraGridPrintDocument1.Footer.TextRight = "Página: " & Me.UltraGridPrintDocument1.PageNumber.ToString
    End Sub

#End Region


#End Region

#Region " Metodos Generales "


    ''' <summary>
    ''' Copies code and name from the row chosen in a search picker, then locks both pickers so the
    ''' pair stays consistent. A DBNull cell becomes an empty string, and a missing column throws
    ''' into the calling handler's Catch.
    ''' </summary>
    Private Sub CargarEmbarcacion(ByVal dr As System.Windows.Forms.DataGridViewRow)
        Me.bscCodigoEmbarcacion.Text = dr.Cells("CodigoEmbarcacion").Value.ToString
        Me.bscNombreEmbarcacion.Text = dr.Cells("NombreEmbarcacion").Value.ToString
        Me.bscCodigoEmbarcacion.Enabled = False
        Me.bscNombreEmbarcacion.Enabled = False
    End Sub

    ''' <summary>
    ''' Same as CargarEmbarcacion, for the client columns.
    ''' </summary>
    Private Sub CargarCliente(ByVal dr As System.Windows.Forms.DataGridViewRow)
        Me.bscCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString
        Me.bscNombreCliente.Text = dr.Cells("NombreCliente").Value.ToString
        Me.bscCodigoCliente.Enabled = False
        Me.bscNombreCliente.Enabled = False
    End Sub

    ''' <summary>
    ''' Restores the same defaults as OnLoad. Unchecking each filter box raises its CheckedChanged
    ''' handler, which clears and disables the picker, but only when the box was checked. The bound
    ''' table's rows are then cleared rather than the DataSource being replaced.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        Me.chkMesCompleto.Checked = False
        Me.dtpDesde.Value = Date.Today
        Me.dtpHasta.Value = Date.Today.AddHours(23).AddMinutes(59).AddSeconds(59)
        Me.rdbFechaSalida.Checked = True
        Me.chbCliente.Checked = False
        Me.chbEmbarcacion.Checked = False
        Me.chbDestino.Checked = False
        Me.chbEstado.Checked = False
        Me.chbNave.Checked = False
        ' This cast assumes the bound source is a DataTable, as set by CargaGrillaDetalle.
        If Not Me.ugDetalle.DataSource Is Nothing Then CType(Me.ugDetalle.DataSource, DataTable).Rows.Clear()
    End Sub

    Private Sub CargaGrillaDetalle()
        Try
            Dim obj As New Reservas
            Dim cod_cli As Long = 0
            Dim cod_emb As Long = 0
            Dim tipo_fecha As String = String.Empty
            Dim cod_des As Short = 0
            Dim cod_nav As Integer = 0
            Dim est_vig As String = String.Empty

            ' IIf returns Object, hence the ToString. The value is "SALIDA" when the
            ' departure-date option is checked and "LLEGADA" otherwise.
            tipo_fecha = IIf(Me.rdbFechaSalida.Checked = True, "SALIDA", "LLEGADA").ToString

            ' btnConsultar_Click only checks that the code is not empty. Non-numeric text throws
            ' here and is shown by btnConsultar_Click. Unchecked filters leave their variable at 0.
            If Me.chbCliente.Checked Then cod_cli = Long.Parse(Me.bscCodigoCliente.Text)
            If Me.chbEmbarcacion.Checked Then cod_emb = Long.Parse(Me.bscCodigoEmbarcacion.Text)
            ' The combo's SelectedValue is converted through its string form to the numeric types
            ' the query expects: Short for destination, Integer for Nave.
            If Me.chbDestino.Checked Then cod_des = Short.Parse(Me.cmbDestinos.SelectedValue.ToString)

            If Me.chbNave.Checked Then
                cod_nav = Integer.Parse(Me.cmbNaves.SelectedValue.ToString)
            End If

            ' Uses the combo's Enabled state, which chbEstado_CheckedChanged keeps equal to the
            ' checkbox, so an unchecked state filter sends an empty string.
            If Me.cmbEstados.Enabled Then
                est_vig = Me.cmbEstados.SelectedValue.ToString
            End If

            ' Errors clear the grid rows and are rethrown, so btnConsultar_Click shows them
            ' instead of checking the row count.
            Me.ugDetalle.DataSource = obj.GetPorRangoFechas(Me.dtpDesde.Value, Me.dtpHasta.Value, tipo_fecha, cod_nav, cod_cli, cod_emb, cod_des, est_vig)
            Me.tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString + " Registros"
            ' The column layout is reapplied after binding, because a new DataSource rebuilds the
            ' grid columns.
            AjustarColumnasGrilla(Me.ugDetalle, _tit)

        Catch ex As Exception
            ' The TypeOf test keeps the cleanup from throwing a cast error that would hide the
            ' original exception. Throw without an argument keeps the original stack trace.
            If TypeOf Me.ugDetalle.DataSource Is DataTable Then CType(Me.ugDetalle.DataSource, DataTable).Rows.Clear()
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Pintado de los ProgressBarr"

    ''' <summary>
    ''' Treats the Semaforo cell as an ARGB integer and paints it as a solid color swatch. Rows not
    ''' bound to a DataRowView, tables without that column, and non-numeric values are left
    ''' unpainted.
    ''' </summary>
    Private Sub ugDetalle_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ugDetalle.InitializeRow
        Try
            If Not e.Row Is Nothing AndAlso Not e.Row.ListObject Is Nothing Then
                If Not e.Row.ListObject Is Nothing AndAlso TypeOf e.Row.ListObject Is System.Data.DataRowView AndAlso Not CType(e.Row.ListObject, System.Data.DataRowView).Row Is Nothing Then

                    Dim dr As System.Data.DataRow = CType(e.Row.ListObject, System.Data.DataRowView).Row
                    Dim nombreColumna As String = Reserva.Columnas.Semaforo.ToString
                    If dr.Table.Columns.Contains(nombreColumna) AndAlso IsNumeric(e.Row.Cells(nombreColumna).Value) Then
                        ' Color.FromArgb(Integer) reads the alpha, red, green and blue bytes from
                        ' the single packed value.
                        Dim color As Drawing.Color = Drawing.Color.FromArgb(Integer.Parse(e.Row.Cells(nombreColumna).Value.ToString()))
                        ' Fore and back colors are set to the same value so the number is hidden
                        ' behind the color. Setting ActiveAppearance too keeps the swatch
                        ' unchanged when the row becomes active.
                        e.Row.Cells(nombreColumna).Appearance.BackColor = color
                        e.Row.Cells(nombreColumna).Appearance.ForeColor = color
                        e.Row.Cells(nombreColumna).ActiveAppearance.BackColor = color
                        e.Row.Cells(nombreColumna).ActiveAppearance.ForeColor = color
                    End If

                End If
            End If
        Catch ex As Exception
            ' Errors while painting a row are reported through ShowError, so the rest of the rows
            ' still load.
            ShowError(ex)
        End Try
    End Sub
#End Region

End Class

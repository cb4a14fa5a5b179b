' Shows audit records of boat changes for a date range, optionally narrowed to one boat, in an
' UltraGrid, and lets the user print, preview, export to Excel or PDF and open grid preferences.
' OnLoad creates the shared Publicos helper and calls RefrescarDatos to reset the filters.
' btnConsultar then checks the boat filter and runs CargaGrillaDetalle, FormatearGrilla and
' AnalizaCambiosGrilla in that order: the data must be bound before columns can be formatted, and
' column keys must exist before changed cells are colored. The boat search boxes depend on
' _publicos, which is only assigned in OnLoad. Printing and exporting use whatever ugDetalle shows
' at that moment.
Imports Brivitia.Reglas
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms
Public Class InfAuditoriaEmbarcaciones
    Inherits BaseForm
    ''' <summary>
    ''' Helper created in OnLoad and used by both boat search handlers to prepare their result
    ''' grids; it stays Nothing until the form has loaded.
    ''' </summary>
    Private _publicos As Publicos
    Private _estaCargando As Boolean = True


    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub
    ''' <summary>
    ''' The base OnLoad runs first, then the helper is created before RefrescarDatos so that later
    ''' search clicks find it ready. A failure is only shown in a message box, and the form stays
    ''' open.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try

            _publicos = New Publicos

            RefrescarDatos()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#Region "Publicos"

    ''' <summary>
    ''' F5 goes through the refresh button handler rather than calling RefrescarDatos directly, so
    ''' the wait cursor and the record count label behave exactly as they do for a click.
    ''' </summary>
    Private Sub InfAuditoriaClientes_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        If e.KeyCode = Keys.F5 Then
            Me.tsbRefrescar_Click(Me.tsbRefrescar, New System.EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Resets the filters and clears the bound rows, then reports the grid's row count. Once a
    ''' table has been bound and its rows cleared, that count is zero. The Finally block restores
    ''' the cursor even when the reset fails.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Cursor = Cursors.WaitCursor
            RefrescarDatos()
            tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString & " Registros"

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Opens a print preview of the grid as it is shown. An empty grid produces nothing, so there
    ''' is no preview with only a header.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            If Me.ugDetalle.Rows.Count = 0 Then Exit Sub

            Dim msg As String = String.Empty

            ' Takes the pickers' Text rather than their Value, so the dates appear in the header
            ' as the pickers display them.
            msg = "Rango de Fechas: desde el " & dtpDesde.Text & " hasta el " & dtpHasta.Text

            ' The boat part is added only when either search box reports a selection. It shows
            ' both the code and the name boxes, even if only one was used to search.
            If bscCodigoEmbarcacion.Selecciono Or bscNombreEmbarcacion.Selecciono Then
                msg &= " / Cliente: " & bscCodigoEmbarcacion.Text.Trim & " - " & bscNombreEmbarcacion.Text.Trim
            End If

            ' The centered header is stacked with blank lines between parts: company name, the
            ' form's title, then the filter summary.
            Dim header As String = Publicos.NombreEmpresa & Environment.NewLine & Environment.NewLine & Me.Text & Environment.NewLine & Environment.NewLine & msg

            ' The preview dialog is created with the form's components container, so it is
            ' registered there, not left as a free object.
            Dim informe As Infragistics.Win.Printing.UltraPrintPreviewDialog = New Infragistics.Win.Printing.UltraPrintPreviewDialog(components)

            With informe
                .AutoSizeMode = AutoSizeMode.GrowAndShrink
                ' Name is assigned twice; the form title set a few lines below is the value that
                ' remains.
                .Name = "UltraPrintPreviewDialog1"
                .Document = UltraGridPrintDocument1
                .Name = Me.Text

                ' Demuestra el encabezado y Ajustes del footer 
                Me.UltraGridPrintDocument1.Header.TextCenter = header
                ' These header settings are written to the shared print document, so they carry
                ' over to later previews from this form.
                Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

                ' The margins use System.Drawing.Printing units of hundredths of an inch. 20 gives
                ' 0.2 inch on three sides, and 40 gives 0.4 inch at the bottom, where the footer
                ' text sits.
                UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
                UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
                UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
                UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40

                UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
                ' The left footer reads the branch of the current user, and the center footer
                ' shows the day of printing with no time.
                Me.UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " & Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre
                Me.UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & DateTime.Today.ToString("dd/MM/yyyy")

                ' The preview becomes a modeless MDI child of the same parent. Show returns at
                ' once, so this handler ends while the preview is still open.
                .MdiParent = Me.MdiParent
                .Show()
                .Focus()
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Exports the grid to a legacy .xls workbook. The default file name comes from the form's
    ''' Name, and the Excel97To2003 format matches the .xls extension and the filter.
    ''' </summary>
    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"

            ' The export runs only when the dialog is accepted and the chosen path is not blank
            ' after trimming. Cancelling leaves everything unchanged.
            If sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                Me.UltraGridExcelExporter1.Export(Me.ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the Excel export, but the document exporter writes a PDF from the grid's
    ''' current layout and rows.
    ''' </summary>
    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"

            If sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                Me.UltraGridDocumentExporter1.Export(Me.ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Fires before each page is printed, so the right footer is rewritten with that page's number
    ''' just in time. Without it, every page would carry the same static text.
    ''' </summary>
    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        Me.UltraGridPrintDocument1.Footer.TextRight = "Página: " & Me.UltraGridPrintDocument1.PageNumber.ToString
    End Sub

    ''' <summary>
    ''' Opens the preferences dialog modally for this grid. Using disposes the dialog once it
    ''' closes, so it must not be kept after ShowDialog returns.
    ''' </summary>
    Private Sub tsbPreferencias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPreferencias.Click
        Try
            Using preferencias As New Preferencias(Me.ugDetalle, True)
                preferencias.ShowDialog()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ' Formulario
    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

#End Region

#Region "Privados"
    ''' <summary>
    ''' With the box checked, both pickers snap to the whole month that contains Desde. Desde
    ''' becomes day 1 at 00:00:00, and Hasta becomes that moment plus one month minus one second.
    ''' For a 30-day month this is day 30 at 23:59:59. Unchecking keeps those values and only
    ''' unlocks the pickers.
    ''' </summary>
    Private Sub chbMesCompleto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbMesCompleto.CheckedChanged
        Try

            If chbMesCompleto.Checked Then

                Dim dtDesde As DateTime
                dtDesde = New DateTime(dtpDesde.Value.Year, dtpDesde.Value.Month, 1)
                dtpDesde.Value = dtDesde

                Dim dtHasta As DateTime = dtpDesde.Value.AddMonths(1)
                dtHasta = dtHasta.AddSeconds(-1)
                dtpHasta.Value = dtHasta

            End If

            dtpDesde.Enabled = Not chbMesCompleto.Checked
            dtpHasta.Enabled = Not chbMesCompleto.Checked

        Catch ex As Exception
            ' Resetting the check raises this handler again through the unchecked path, which only
            ' re-enables the pickers, so it cannot loop.
            chbMesCompleto.Checked = False
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Turning the filter off clears both search boxes so a stale boat is not shown. Turning it on
    ''' unlocks them, which also reverses the locking done in CargarEmbarcacion after a selection.
    ''' </summary>
    Private Sub chbEmbarcacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbEmbarcacion.CheckedChanged
        bscCodigoEmbarcacion.Enabled = chbEmbarcacion.Checked
        bscNombreEmbarcacion.Enabled = chbEmbarcacion.Checked
        If chbEmbarcacion.Checked Then
            bscCodigoEmbarcacion.Focus()
        Else
            bscCodigoEmbarcacion.Text = String.Empty
            bscNombreEmbarcacion.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Prepares the code box's result grid through the shared helper, then fills it with boats
    ''' matching the typed code. _publicos must already exist, so this only works after OnLoad.
    ''' </summary>
    Private Sub bscCodigoEmbarcacion_BuscadorClick() Handles bscCodigoEmbarcacion.BuscadorClick
        Try
            Dim Embarcaciones As Cliente.Embarcaciones = New Cliente.Embarcaciones
            Dim bus As Brivitia.Entidades.Buscar = New Brivitia.Entidades.Buscar

            _publicos.PreparaGrillaEmbarcaciones(bscCodigoEmbarcacion)
            bus.Columna = ""
            bscCodigoEmbarcacion.Datos = Embarcaciones.GetPorCodigo(bscCodigoEmbarcacion.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' A Nothing row means the search closed without a choice, and nothing changes. Otherwise both
    ''' boxes are filled from the row and focus moves to the query button.
    ''' </summary>
    Private Sub bscCodigoEmbarcacion_BuscadorSeleccion(ByVal sender As Object, ByVal e As Controles.BuscadorEventArgs) Handles bscCodigoEmbarcacion.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarEmbarcacion(e.FilaDevuelta)
                btnConsultar.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the code search, but it filters by the typed name text.
    ''' </summary>
    Private Sub bscNombreEmbarcacion_BuscadorClick() Handles bscNombreEmbarcacion.BuscadorClick
        Try
            Dim Embarcaciones As Cliente.Embarcaciones = New Cliente.Embarcaciones

            _publicos.PreparaGrillaEmbarcaciones(bscNombreEmbarcacion)
            bscNombreEmbarcacion.Datos = Embarcaciones.GetFiltradoPorNombre(bscNombreEmbarcacion.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the code search selection: a chosen row fills and locks both boxes.
    ''' </summary>
    Private Sub bscNombreEmbarcacion_BuscadorSeleccion(ByVal sender As Object, ByVal e As Controles.BuscadorEventArgs) Handles bscNombreEmbarcacion.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarEmbarcacion(e.FilaDevuelta)
                btnConsultar.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Refuses to query when the boat filter is on but neither box has a selection. Otherwise it
    ''' loads, formats and colors the grid in a fixed order, because FormatearGrilla needs the bound
    ''' columns and AnalizaCambiosGrilla paints over the formatted layout.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try

            If chbEmbarcacion.Checked And Not (bscCodigoEmbarcacion.Selecciono Or bscNombreEmbarcacion.Selecciono) Then
                MessageBox.Show("ATENCION: NO seleccionó un Cliente aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscCodigoEmbarcacion.Focus()
                Exit Sub
            Else
                ' Unchecking expand-all before the reload collapses any rows left from the
                ' previous query. Setting the check only raises the handler when it actually
                ' changes.
                chkExpandAll.Enabled = True
                chkExpandAll.Checked = False
                Cursor = Cursors.WaitCursor
                CargaGrillaDetalle()
                FormatearGrilla()
                AnalizaCambiosGrilla()

                tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString & " Registros"
                If Me.ugDetalle.Rows.Count > 0 Then
                    btnConsultar.Focus()
                Else
                    ' The cursor is restored before the message box so the wait cursor is not
                    ' shown over it. The Finally block would restore it again anyway.
                    Cursor = Cursors.Default
                    MessageBox.Show("ATENCION: NO hay registros que cumplan con la seleccion !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            ' Reached both by load failures, which have already cleared the rows, and by
            ' formatting failures, such as a missing column key.
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Applies to the rows of the current result. RefrescarDatos disables this box until a query
    ''' has run.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub
    ''' <summary>
    ''' Runs when a data source is bound. Selection is drawn as an overlay color instead of
    ''' replacing cell appearances, so the change colors painted by AnalizaCambiosGrilla stay
    ''' visible on the active or selected row.
    ''' </summary>
    Private Sub ugDetalle_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        e.Layout.SelectionOverlayColor = SystemColors.Highlight
        Dim bandaPrincipal As UltraGridBand
        bandaPrincipal = e.Layout.Bands(0)
        bandaPrincipal.Override.SelectedAppearancesEnabled = Infragistics.Win.DefaultableBoolean.False
        bandaPrincipal.Override.ActiveAppearancesEnabled = Infragistics.Win.DefaultableBoolean.False
    End Sub
#End Region

#Region "Metodos Privados"

    ''' <summary>
    ''' Copies the chosen row's code and name into the boxes and locks them, so the chosen boat
    ''' cannot be edited by hand. CargaGrillaDetalle later parses the code text as Int64.
    ''' </summary>
    Private Sub CargarEmbarcacion(ByVal dr As DataGridViewRow)
        bscCodigoEmbarcacion.Text = dr.Cells("CodigoEmbarcacion").Value.ToString
        bscNombreEmbarcacion.Text = dr.Cells("NombreEmbarcacion").Value.ToString
        bscCodigoEmbarcacion.Enabled = False
        bscNombreEmbarcacion.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns the form to its initial state. Setting each check box to False raises its handler
    ''' only if it was checked. That re-enables the pickers, clears the boat boxes and collapses the
    ''' grid rows.
    ''' </summary>
    Private Sub RefrescarDatos()

        ' dtp rango horario
        dtpDesde.Value = DateTime.Today
        ' The default range covers today from 00:00:00 to 23:59:59, so a query with the default
        ' range includes the whole day.
        dtpHasta.Value = DateTime.Today.Date.AddHours(23).AddMinutes(59).AddSeconds(59)

        chbMesCompleto.Checked = False
        chbEmbarcacion.Checked = False
        chkExpandAll.Checked = False
        chkExpandAll.Enabled = False

        ' Empties the bound table instead of unbinding it, so the grid keeps its columns and
        ' formatting. The cast holds because CargaGrillaDetalle only binds DataTable instances.
        If ugDetalle.DataSource IsNot Nothing Then
            CType(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

        btnConsultar.Focus()
    End Sub

    ''' <summary>
    ''' Compares each data row with the one before it. When both have the same IdEmbarcacion, every
    ''' cell outside the three audit columns whose text differs is painted SkyBlue in the later row.
    ''' For example, if two consecutive rows for boat 15 differ only in Color, only the second row's
    ''' Color cell turns blue. Only neighbors are compared, so this relies on rows of the same boat
    ''' being adjacent in display order.
    ''' </summary>
    Private Sub AnalizaCambiosGrilla()

        Dim detalleFilaAnterior As UltraGridRow = Nothing

        Dim contador As Integer = 0
        ' Enumerates data rows only, so rows that are not data rows never enter the comparison.
        For Each detalleFilaActual As UltraGridRow In Me.ugDetalle.Rows.GetRowEnumerator(GridRowType.DataRow, Nothing, Nothing)

            ' The counter only marks the first row, which has nothing before it to compare with
            ' and is just remembered.
            If contador = 0 Then
                contador = 1
                detalleFilaAnterior = detalleFilaActual
            Else
                If (detalleFilaActual.Cells("IdEmbarcacion").Value.ToString = detalleFilaAnterior.Cells("IdEmbarcacion").Value.ToString) Then

                    For Each detalleCelda As UltraGridCell In detalleFilaAnterior.Cells
                        If detalleCelda.Column.Key <> "FechaAuditoria" AndAlso detalleCelda.Column.Key <> "OperacionAuditoria" AndAlso detalleCelda.Column.Key <> "UsuarioAuditoria" Then
                            ' Both values are compared as text, so a DBNull and an empty string
                            ' count as equal, and numbers compare by their string form.
                            If CType(detalleFilaAnterior.Cells(detalleCelda.Column).Value.ToString, String) <> CType(detalleFilaActual.Cells(detalleCelda.Column).Value.ToString, String) Then
                                detalleFilaActual.Cells(detalleCelda.Column).Appearance.BackColor = Color.SkyBlue
                            End If
                        End If
                    Next
                End If
                ' The current row becomes the previous row for the next iteration.
                detalleFilaAnterior = detalleFilaActual
            End If

            ' After the If, detalleFilaAnterior is the current row in both branches. So each row's
            ' Modificado cell gets its operation color: A green, M yellow, B red. Any other code
            ' leaves it uncolored, except a possible blue from the comparison above.
            Select Case detalleFilaAnterior.Cells("OperacionAuditoria").Value.ToString
                Case Is = "A"
                    detalleFilaAnterior.Cells("Modificado").Appearance.BackColor = Color.Green
                Case Is = "M"
                    detalleFilaAnterior.Cells("Modificado").Appearance.BackColor = Color.Yellow
                Case Is = "B"
                    detalleFilaAnterior.Cells("Modificado").Appearance.BackColor = Color.Red
            End Select
        Next
    End Sub

    ''' <summary>
    ''' On error the previous rows are cleared and the error is rethrown, so the caller reports it
    ''' and skips formatting and analysis.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Try

            ' Fetches the audit table through Reglas.Embarcaciones, which is a different class
            ' from the Cliente.Embarcaciones used by the search boxes.
            Dim Embarcaciones As Reglas.Embarcaciones = New Reglas.Embarcaciones

            Dim idCliente As Long = 0
            ' If no boat code is entered, 0 is passed. Non-numeric text makes Parse throw, and the
            ' caller reports it.
            If bscCodigoEmbarcacion.Text.Length > 0 Then
                idCliente = Int64.Parse(bscCodigoEmbarcacion.Text.ToString)
            End If

            ' The picker Values are passed with their times, so the Hasta value of 23:59:59 set
            ' elsewhere is what reaches the query.
            Dim dtTabla As DataTable = Embarcaciones.GetAuditoriaEmbarcaciones(dtpDesde.Value, dtpHasta.Value, idCliente)

            ' Binding the new table replaces the previous one and raises InitializeLayout.
            ugDetalle.DataSource = dtTabla

        Catch ex As Exception
            If ugDetalle.DataSource IsNot Nothing Then
                CType(ugDetalle.DataSource, DataTable).Rows.Clear()
            End If
            Throw
        Finally
            ' Restores the cursor on success too, so the formatting and coloring steps that follow
            ' run with the normal cursor.
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Sets captions, widths, alignment and display formats on the main band. Every key used here
    ''' must exist in the bound table; a missing key makes the column lookup fail, and
    ''' btnConsultar's handler reports the error.
    ''' </summary>
    Private Sub FormatearGrilla()

        Dim bandaPrincipal As UltraGridBand = Me.ugDetalle.DisplayLayout.Bands(0)

        ' The Modificado column is narrow and has no caption, because it only carries the
        ' operation color painted by AnalizaCambiosGrilla.
        bandaPrincipal.Columns("Modificado").Header.Caption = String.Empty
        bandaPrincipal.Columns("Modificado").Width = 30

        bandaPrincipal.Columns("FechaAuditoria").Header.Caption = "Fecha"
        bandaPrincipal.Columns("FechaAuditoria").Width = 100
        bandaPrincipal.Columns("FechaAuditoria").Format = "dd/MM/yyyy HH:mm"
        bandaPrincipal.Columns("FechaAuditoria").CellAppearance.TextHAlign = HAlign.Center

        bandaPrincipal.Columns("OperacionAuditoria").Header.Caption = "Tipo"
        bandaPrincipal.Columns("OperacionAuditoria").Width = 40
        bandaPrincipal.Columns("OperacionAuditoria").CellAppearance.TextHAlign = HAlign.Center

        bandaPrincipal.Columns("UsuarioAuditoria").Header.Caption = "Usuario"
        bandaPrincipal.Columns("UsuarioAuditoria").Width = 70

        ' Column keys come from the names of the Embarcacion.Columnas enum members through
        ' ToString, so those names must match the DataTable's column names exactly.
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.IdEmbarcacion.ToString).Header.Caption = "Codigo"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.IdEmbarcacion.ToString).Width = 80
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.IdEmbarcacion.ToString).CellAppearance.TextHAlign = HAlign.Right
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.IdEmbarcacion.ToString).Header.Fixed = True

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.NombreEmbarcacion.ToString).Header.Caption = "Nombre"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.NombreEmbarcacion.ToString).Width = 200
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.NombreEmbarcacion.ToString).Header.Fixed = True

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.NombreCategoriaEmbarcacion.ToString).Header.Caption = "Categoria"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.NombreCategoriaEmbarcacion.ToString).Width = 100

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Matricula.ToString).Header.Caption = "Matricula"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Matricula.ToString).Width = 100


        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.IdCama.ToString).Header.Caption = "Cama"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.IdCama.ToString).Width = 80
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.IdCama.ToString).CellAppearance.TextHAlign = HAlign.Right

        ' Only the brand id is hidden; the brand name beside it stays visible. The model columns
        ' below follow the same pattern.
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.IdMarcaEmbarcacion.ToString).Hidden = True
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.NombreMarcaEmbarcacion.ToString).Header.Caption = "Marca"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.NombreMarcaEmbarcacion.ToString).Width = 200

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.IdModeloEmbarcacion.ToString).Hidden = True
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.NombreModeloEmbarcacion.ToString).Header.Caption = "Modelo"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.NombreModeloEmbarcacion.ToString).Width = 200

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Color.ToString).Header.Caption = "Color"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Color.ToString).Width = 100

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Anio.ToString).Header.Caption = "Año"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Anio.ToString).Width = 40
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Anio.ToString).CellAppearance.TextHAlign = HAlign.Right

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Eslora.ToString).Header.Caption = "Eslora"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Eslora.ToString).Width = 50
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Eslora.ToString).CellAppearance.TextHAlign = HAlign.Right
        ' N2 shows two decimals with the culture's separators, so a length of 12.5 displays as
        ' 12.50.
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Eslora.ToString).Format = "N2"

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Manga.ToString).Header.Caption = "Manga"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Manga.ToString).Width = 50
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Manga.ToString).CellAppearance.TextHAlign = HAlign.Right
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Manga.ToString).Format = "N2"

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Puntal.ToString).Header.Caption = "Puntal"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Puntal.ToString).Width = 50
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Puntal.ToString).CellAppearance.TextHAlign = HAlign.Right
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Puntal.ToString).Format = "N2"

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.AlturaTotal.ToString).Header.Caption = "Altura T"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.AlturaTotal.ToString).Width = 50
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.AlturaTotal.ToString).CellAppearance.TextHAlign = HAlign.Right
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.AlturaTotal.ToString).Format = "N2"



        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PorcDescExpensas.ToString).Header.Caption = "% D.Exp."
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PorcDescExpensas.ToString).Width = 70
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PorcDescExpensas.ToString).CellAppearance.TextHAlign = HAlign.Right
        ' N4 shows four decimals, so a percentage of 0.125 displays as 0.1250.
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PorcDescExpensas.ToString).Format = "N4"

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoDesdeDescExpensas.ToString).Header.Caption = "Desc.Exp.D"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoDesdeDescExpensas.ToString).Width = 70
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoDesdeDescExpensas.ToString).CellAppearance.TextHAlign = HAlign.Center
        ' The custom numeric format splits a six-digit period value, so 123456 displays as
        ' 1234/56. It only applies when the cell holds a number.
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoDesdeDescExpensas.ToString).Format = "0000/00"

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoHastaDescExpensas.ToString).Header.Caption = "Desc.Exp.H"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoHastaDescExpensas.ToString).Width = 70
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoHastaDescExpensas.ToString).CellAppearance.TextHAlign = HAlign.Center
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoHastaDescExpensas.ToString).Format = "0000/00"

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PorcDescAlquiler.ToString).Header.Caption = "% D.Alq."
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PorcDescAlquiler.ToString).Width = 70
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PorcDescAlquiler.ToString).CellAppearance.TextHAlign = HAlign.Right
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PorcDescAlquiler.ToString).Format = "N4"

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoDesdeDescAlquiler.ToString).Header.Caption = "Desc.Alq.D"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoDesdeDescAlquiler.ToString).Width = 70
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoDesdeDescAlquiler.ToString).CellAppearance.TextHAlign = HAlign.Center
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoDesdeDescAlquiler.ToString).Format = "0000/00"

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoHastaDescAlquiler.ToString).Header.Caption = "Desc.Alq.H"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoHastaDescAlquiler.ToString).Width = 70
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoHastaDescAlquiler.ToString).CellAppearance.TextHAlign = HAlign.Center
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoHastaDescAlquiler.ToString).Format = "0000/00"

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.ImporteAlquiler.ToString).Header.Caption = "$.Alq."
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.ImporteAlquiler.ToString).Width = 70
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.ImporteAlquiler.ToString).CellAppearance.TextHAlign = HAlign.Right
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.ImporteAlquiler.ToString).Format = "N4"

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoDesdeImpAlquiler.ToString).Header.Caption = "$.Alq.D"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoDesdeImpAlquiler.ToString).Width = 70
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoDesdeImpAlquiler.ToString).CellAppearance.TextHAlign = HAlign.Center
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoDesdeImpAlquiler.ToString).Format = "0000/00"

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoHastaImpAlquiler.ToString).Header.Caption = "$.Alq.H"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoHastaImpAlquiler.ToString).Width = 70
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoHastaImpAlquiler.ToString).CellAppearance.TextHAlign = HAlign.Center
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoHastaImpAlquiler.ToString).Format = "0000/00"

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PorcDescExtra.ToString).Header.Caption = "% D.Ext."
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PorcDescExtra.ToString).Width = 70
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PorcDescExtra.ToString).CellAppearance.TextHAlign = HAlign.Right
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PorcDescExtra.ToString).Format = "N4"

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoDesdeDescExtra.ToString).Header.Caption = "Desc.Ext.D"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoDesdeDescExtra.ToString).Width = 70
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoDesdeDescExtra.ToString).CellAppearance.TextHAlign = HAlign.Center
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoDesdeDescExtra.ToString).Format = "0000/00"


        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoHastaDescExtra.ToString).Header.Caption = "Desc.Ext.H"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoHastaDescExtra.ToString).Width = 70
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoHastaDescExtra.ToString).CellAppearance.TextHAlign = HAlign.Center
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.PeriodoHastaDescExtra.ToString).Format = "0000/00"

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.NumeroSerieCasco.ToString).Header.Caption = "Nro. Serie Casco"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.NumeroSerieCasco.ToString).Width = 150

        ' Observacion only gets a width, so it keeps the caption it already has.
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Observacion.ToString).Width = 200

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.KilosEnSeco.ToString).Header.Caption = "Kilos"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.KilosEnSeco.ToString).Width = 70
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.KilosEnSeco.ToString).CellAppearance.TextHAlign = HAlign.Right


        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.FechaRecepcion.ToString).Header.Caption = "Recepcion"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.FechaRecepcion.ToString).Width = 80
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.FechaRecepcion.ToString).Format = "dd/MM/yyyy"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.FechaRecepcion.ToString).CellAppearance.TextHAlign = HAlign.Center

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.FechaRetiro.ToString).Header.Caption = "Retiro"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.FechaRetiro.ToString).Width = 80
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.FechaRetiro.ToString).Format = "dd/MM/yyyy"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.FechaRetiro.ToString).CellAppearance.TextHAlign = HAlign.Center


        ' Date columns show only the day, with no time, while FechaAuditoria above also shows
        ' hours and minutes.
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.FechaAlta.ToString).Header.Caption = "Alta"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.FechaAlta.ToString).Width = 70
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.FechaAlta.ToString).Format = "dd/MM/yyyy"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.FechaAlta.ToString).CellAppearance.TextHAlign = HAlign.Center

        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Activo.ToString).Header.Caption = "Activo"
        bandaPrincipal.Columns(Entidades.Embarcacion.Columnas.Activo.ToString).Width = 40

    End Sub

#End Region

End Class

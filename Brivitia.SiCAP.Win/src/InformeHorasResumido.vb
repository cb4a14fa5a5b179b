' Reports summarized entry/exit hours for a date range and shows them in an Infragistics grid,
' grouped by provider with a custom hours total, and offers printing and Excel/PDF export. OnLoad
' fills the document-type and access-type combos. Consulting validates the filters, then
' CargaGrillaDetalle reads the controls, queries IngresosEgresos, binds the DataTable and formats
' the grid. Each search box loads its lookup data when clicked, and on selection copies the chosen
' row into the filter controls and locks them. The filter checkboxes enable, reset or lock those
' controls, and refreshing (toolbar or F5) resets dates, filters and grid.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Win
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.Controles
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinGrid.DocumentExport
Imports Infragistics.Win.Printing

Namespace Brivitia.SiCAP.Win
''' <summary>
''' Form for the summarized hours report; grid layout preferences are read and saved through
''' PreferenciasLeer and PreferenciasCargar.
''' </summary>
Public Class InformeHorasResumido

    Inherits BaseForm

    ''' <summary>
    ''' Created in OnLoad and reused by the search-box handlers to prepare their lookup grids, so
    ''' those handlers depend on OnLoad having run.
    ''' </summary>
    Private _publicos As Publicos
    Private _estaCargando As Boolean = True

    ''' <summary>
    ''' Holds the last query result, which is the grid's data source until a refresh clears and
    ''' unbinds it.
    ''' </summary>
    Private dtDetalle As DataTable
    Private primeraCarga As Boolean = True


    ''' <summary>
    ''' The base OnLoad runs first, then the combos are filled; any failure is shown as a message
    ''' and the form stays open.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)

        MyBase.OnLoad(e)

        Try

            _publicos = New Publicos()

            _publicos.CargaComboTipoDocumento(cmbTipoDocPersona)
            _publicos.CargaComboTipoDocumento(cmbTipoDoc)
            _publicos.CargaComboTiposAccesos(cmbTipoAcceso)

            ' The access type starts with no selection, matching the unchecked chbTipoAcceso,
            ' whose handler restores -1 whenever it is unchecked.
            cmbTipoAcceso.SelectedIndex = -1
            ' The default provider document type is only set when the combo actually received
            ' items.
            If cmbTipoDoc.Items.Count > 0 Then
                cmbTipoDoc.Text = Publicos.TipoDocumentoProveedor
            End If

            ' Agregamos la posibilidad de filtrar en la grilla
            Ayudante.Grilla.AgregarFiltroEnLinea(ugDetalle, {"NombrePersona", "NombreProveedor"})

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

#Region "Metodos Generales"

    ''' <summary>
    ''' Builds the query arguments from the controls; a filter that is not in use keeps its default
    ''' of an empty string or 0, and those defaults are passed as they are.
    ''' </summary>
    Private Sub CargaGrillaDetalle()

        Dim _ie As New IngresosEgresos
        Dim _desde As DateTime = Nothing
        Dim _hasta As DateTime = Nothing
        Dim _tipoDocProveedor As String = String.Empty
        Dim _nroDocProveedor As Int64 = 0
        Dim _tipoDocPersona As String = String.Empty
        Dim _nroDocPersona As Int64 = 0
        Dim _nombrePersona As String = String.Empty
        Dim _tipoAcceso As String = String.Empty

        Try

            _desde = dtpDesde.Value
            _hasta = dtpHasta.Value

            ' The provider filter depends on the combo selection and the number text, not on
            ' chbProveedor; unchecking chbProveedor clears bscCodigo, so the filter then stays
            ' empty. A number such as "12345" becomes 12345, and non-numeric text makes
            ' Int64.Parse throw, which the Catch below shows as a message.
            If cmbTipoDoc.SelectedIndex >= 0 And bscCodigo.Text.Length > 0 Then
                _tipoDocProveedor = cmbTipoDoc.Text
                _nroDocProveedor = Int64.Parse(bscCodigo.Text)
            End If

            ' The person filter follows the same rule as the provider filter, keyed on
            ' cmbTipoDocPersona and bscNroDocPersona.
            If cmbTipoDocPersona.SelectedIndex >= 0 And bscNroDocPersona.Text.Length > 0 Then
                _tipoDocPersona = cmbTipoDocPersona.Text
                _nroDocPersona = Int64.Parse(bscNroDocPersona.Text)
            End If

            ' This reads SelectedValue, so it relies on chbTipoAcceso_CheckedChanged having
            ' selected the first item when the box was checked.
            If chbTipoAcceso.Checked Then
                _tipoAcceso = cmbTipoAcceso.SelectedValue.ToString()
            End If

            dtDetalle = _ie.GetHorasIngresosEgresosResumido(_desde,
                                                            _hasta,
                                                            _tipoDocProveedor,
                                                            _nroDocProveedor,
                                                            _tipoDocPersona,
                                                            _nroDocPersona,
                                                            _tipoAcceso)

            ' Binding must come before FormatearGrilla, because the band's columns only exist once
            ' the table is bound; binding also raises InitializeLayout, which adds the hours
            ' summary.
            ugDetalle.DataSource = dtDetalle

            primeraCarga = False
            FormatearGrilla()

            ' Singular or plural label: 1 row gives "1 Registro", while 0 or 3 rows give "0
            ' Registros" or "3 Registros".
            If dtDetalle.Rows.Count = 1 Then
                tssRegistros.Text = dtDetalle.Rows.Count.ToString + " Registro"
            Else
                tssRegistros.Text = dtDetalle.Rows.Count.ToString + " Registros"
            End If

        Catch ex As Exception
            ' On failure the grid keeps whatever it showed before, and the error text is shown as
            ' an information message.
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Applies captions, widths and alignment by column key, so every key used here must be in the
    ''' query result; a missing key throws, and the caller's Catch reports it. All cells are made
    ''' read-only first.
    ''' </summary>
    Private Sub FormatearGrilla()

        Dim band1 As UltraGridBand = Me.ugDetalle.DisplayLayout.Bands(0)
        Dim cols As ColumnEnumerator = band1.Columns.GetEnumerator()

        While cols.MoveNext()
            cols.Current.CellActivation = Activation.NoEdit
        End While

        ' The third argument True makes NombreProveedor a group-by column, which produces the
        ' provider group rows that the summaries and ExpandAll work on; it is only added when the
        ' band has no sorted columns, so an existing sort or grouping is kept.
        If band1.SortedColumns.Count = 0 Then
            band1.SortedColumns.Add(band1.Columns("NombreProveedor"), False, True)
        End If

        ' The provider document columns are hidden because the grouping by NombreProveedor already
        ' identifies the provider.
        band1.Columns("TipoDocProveedor").Hidden = True
        band1.Columns("NroDocProveedor").Hidden = True

        band1.Columns("TipoDocPersona").Header.Caption = "Tipo Documento"
        band1.Columns("TipoDocPersona").Width = 50

        band1.Columns("NroDocPersona").Header.Caption = "Nro Documento"
        band1.Columns("NroDocPersona").Width = 50
        band1.Columns("NroDocPersona").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        band1.Columns("FechaVtoInduccSeguridad").Header.Caption = "Vto. Inducción"
        band1.Columns("FechaVtoInduccSeguridad").Width = 50
        band1.Columns("FechaVtoInduccSeguridad").Format = "dd/MM/yyyy"
        band1.Columns("FechaVtoInduccSeguridad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ' Tiempo is hidden and HorasMostrar is the visible hours column; Horas stays hidden but
        ' still feeds the custom summary added in InitializeLayout.
        band1.Columns("Tiempo").Hidden = True

        band1.Columns("NombreProveedor").Header.Caption = "Proveedor"
        band1.Columns("NombreProveedor").Width = 170

        band1.Columns("NombrePersona").Header.Caption = "Persona"
        band1.Columns("NombrePersona").Width = 200

        band1.Columns("HorasMostrar").Header.Caption = "Horas"
        band1.Columns("HorasMostrar").Width = 50
        band1.Columns("HorasMostrar").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        band1.Columns("Horas").Hidden = True

        band1.Override.HeaderAppearance.BackColor = Color.Aquamarine

        band1 = Nothing

    End Sub

    ''' <summary>
    ''' Resets the form to today's full day, from 00:00:00 to 23:59:59. Unchecking the filter boxes
    ''' fires their CheckedChanged handlers, which clear and disable the filter controls.
    ''' chbTipoAcceso and chkMesCompleto are left as they are.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()

        dtpDesde.Value = DateTime.Today
        dtpHasta.Value = DateTime.Today.Date.AddHours(23).AddMinutes(59).AddSeconds(59)

        chbProveedor.Checked = False
        chbPersona.Checked = False

        ' Unchecking chkExpandAll also runs its handler, which collapses the grid rows before they
        ' are cleared.
        chkExpandAll.Checked = False
        btnConsultar.Enabled = True

        ' The bound table's rows are cleared before the grid is unbound, and only when the grid
        ' shows rows.
        If ugDetalle.Rows.Count > 0 Then CType(ugDetalle.DataSource, DataTable).Rows.Clear()
        ugDetalle.DataSource = Nothing

    End Sub

    ' Cargar Proveedores
    Private Sub CargarDatosProveedor(ByVal dr As DataGridViewRow)

        ' Copies the provider picked in a search box into all three provider controls, then locks
        ' them so the selection can't be edited; toggling chbProveedor enables them again. The
        ' cells are read by name, so the lookup rows must carry these columns.
        bscProveedor.Text = dr.Cells("NombreProveedor").Value.ToString()
        bscCodigo.Text = dr.Cells("NroDocProveedor").Value.ToString()
        cmbTipoDoc.Text = dr.Cells("TipoDocProveedor").Value.ToString()

        bscProveedor.Enabled = False
        bscCodigo.Enabled = False
        cmbTipoDoc.Enabled = False

    End Sub

    ' Cargar Personas
    Private Sub CargarDatosPersona(ByVal dr As DataGridViewRow)

        ' Same pattern as CargarDatosProveedor, for the person controls; toggling chbPersona
        ' unlocks them.
        cmbTipoDocPersona.Text = dr.Cells("TipoDocPersona").Value.ToString()
        bscNroDocPersona.Text = dr.Cells("NroDocPersona").Value.ToString()
        bscPersonaNombre.Text = dr.Cells("NombrePersona").Value.ToString()
        bscPersonaNombre.Enabled = False
        bscNroDocPersona.Enabled = False
        cmbTipoDocPersona.Enabled = False

    End Sub


#End Region

#Region "Eventos del Formulario"

    ''' <summary>
    ''' F5 calls the refresh button's handler directly, so both paths reset the form the same way.
    ''' </summary>
    Private Sub InformeVisitasTrabajos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New System.EventArgs)
        End If

    End Sub

#End Region

#Region "Eventos de Controles"

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click

        Close()

    End Sub

    ''' <summary>
    ''' Checks the filters in order (date range, provider, person) and stops at the first failure,
    ''' focusing the offending control. A checked filter passes when either of its two search boxes
    ''' reports Selecciono, for example a provider picked by name but not by code.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click

        Try

            ' Controlamos consistencia en las fechas
            If dtpDesde.Value > dtpHasta.Value Then
                MessageBox.Show("La Fecha Desde es Mayor que Hasta, debe corregir el Rango.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                dtpDesde.Focus()
                Exit Sub
            End If

            If chbProveedor.Checked And bscCodigo.Selecciono = False And bscProveedor.Selecciono = False Then
                MessageBox.Show("Activo el filtro de Proveedor, debe seleccionar uno.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscCodigo.Focus()
                Exit Sub
            End If

            If chbPersona.Checked And bscNroDocPersona.Selecciono = False And bscPersonaNombre.Selecciono = False Then
                MessageBox.Show("Activo el filtro de Persona, debe seleccionar una.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscNroDocPersona.Focus()
                Exit Sub
            End If


            ' The wait cursor covers the query; the Finally block restores it on every path.
            Cursor = Cursors.WaitCursor

            CargaGrillaDetalle()
            ' The saved grid preferences are applied right after the new data is bound and
            ' formatted.
            PreferenciasLeer(ugDetalle, tsbPreferencias)

            If ugDetalle.Rows.Count > 0 Then
                ' The True argument also expands child rows; checking chkExpandAll afterwards
                ' keeps the checkbox in step, and its handler expands again.
                Me.ugDetalle.Rows.ExpandAll(True) ' Lo expandimos

                chkExpandAll.Checked = True
                btnConsultar.Focus()
            Else
                ' The cursor is reset before the message box so the dialog doesn't appear with the
                ' wait cursor.
                Cursor = Cursors.Default
                MessageBox.Show("NO hay registros que cumplan con la selección !!!", _
                                Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            ' CargaGrillaDetalle catches its own errors, so this Catch covers the validation,
            ' preference and expand steps.
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' InitializeLayout can fire on every rebind, so the summary is only added when the band has
    ''' none, which avoids duplicate totals.
    ''' </summary>
    Private Sub ugDetalle_InitializeLayout(ByVal sender As System.Object, _
                                            ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout

        ' Summaries for columns
        If e.Layout.Bands(0).Summaries.Count = 0 Then

            Dim unboundDateColumn As UltraGridColumn = e.Layout.Bands(0).Columns("Horas")
            Dim unboundDateColumn2 As UltraGridColumn = e.Layout.Bands(0).Columns("HorasMostrar")

            ' Custom summary: DecimalSummary computes over the hidden Horas column, and the result
            ' is shown under the visible HorasMostrar column through UseSummaryPositionColumn.
            Dim count As SummarySettings = e.Layout.Bands(0).Summaries. _
                Add(SummaryType.Custom, _
                    New DecimalSummary(unboundDateColumn.ToString), unboundDateColumn, _
                    SummaryPosition.UseSummaryPositionColumn, unboundDateColumn2)

            ' The total appears in each provider group-by row and in a footer fixed at the bottom
            ' of the grid.
            e.Layout.Override.SummaryDisplayArea = SummaryDisplayAreas.InGroupByRows Or _
                      SummaryDisplayAreas.BottomFixed
            e.Layout.Bands(0).SummaryFooterCaption = "Total Horas:"
            ' {0} is replaced by the value from DecimalSummary.
            count.DisplayFormat = "Total: = {0}"
            count.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

        End If

    End Sub

    Private Sub ugDetalle_InitializeGroupByRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeGroupByRowEventArgs) Handles ugDetalle.InitializeGroupByRow


    End Sub

    ''' <summary>
    ''' Expands or collapses all grid rows, including child rows (True argument), to match the
    ''' checkbox.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged

        If chkExpandAll.Checked = True Then

            ugDetalle.Rows.ExpandAll(True)

        Else

            ugDetalle.Rows.CollapseAll(True)

        End If

    End Sub

    ''' <summary>
    ''' Shows a non-modal print preview of the grid as an MDI child; it does nothing when the grid
    ''' has no rows.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click

        Try

            If (Not ugDetalle.Rows.Count > 0) Then
                Exit Sub
            End If

            Dim _datosParametros As String = String.Empty

            _datosParametros = _datosParametros + "Rango de Fechas: desde el " + Me.dtpDesde.Text + " hasta el " + Me.dtpHasta.Text


            ' Header layout: company name, a blank line, the form title, a blank line, then the
            ' date range as shown in the pickers.
            Dim _titulo1 As String = Publicos.NombreEmpresa + Environment.NewLine + Environment.NewLine + Me.Text + _
                                     Environment.NewLine + Environment.NewLine + _
                                     _datosParametros


            Dim _previewDialog As New UltraPrintPreviewDialog(components)
            With _previewDialog
                .AutoSizeMode = AutoSizeMode.GrowAndShrink
                .Name = "UltraPrintPreviewDialog1"
                .Document = Me.UltraGridPrintDocument1
                .Name = Me.Text
                Me.UltraGridPrintDocument1.Header.TextCenter = _titulo1
                Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
                ' Margins use the printing system's hundredths of an inch, with a larger bottom
                ' margin for the footer; pages print in landscape.
                Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
                Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
                Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
                Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
                Me.UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
                ' Footer: the current user's branch on the left and today's date in the center;
                ' the right side gets the page number in PagePrinting.
                Me.UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " + Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre
                Me.UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " + DateTime.Today.ToString("dd/MM/yyyy")
                .MdiParent = MdiParent
                .Show()
                .Focus()
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' The default file name comes from the form's Name. Cancelling the dialog or giving a blank
    ''' name exports nothing, and WorkbookFormat.Excel97To2003 matches the .xls extension.
    ''' </summary>
    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click

        Try

            sfdExportar.FileName = Me.Name + ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"
            If sfdExportar.ShowDialog = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName, WorkbookFormat.Excel97To2003)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the Excel export, writing the grid as PDF through the document exporter.
    ''' </summary>
    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click

        Try

            sfdExportar.FileName = Me.Name + ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"
            If sfdExportar.ShowDialog = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, GridExportFileFormat.PDF)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Runs before each page prints, so the right footer shows the number of the page being
    ''' printed.
    ''' </summary>
    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As System.Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting

        Me.UltraGridPrintDocument1.Footer.TextRight = "Página: " + Me.UltraGridPrintDocument1.PageNumber.ToString()

    End Sub

    ''' <summary>
    ''' After the reset the grid has no data source, so the label reads "0 Registros".
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click

        Try

            Cursor = Cursors.WaitCursor

            RefrescarDatosGrilla()

            tssRegistros.Text = ugDetalle.Rows.Count.ToString + " Registros"

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Enables the three provider controls with the checkbox, which also undoes the lock set by
    ''' CargarDatosProveedor. Unchecking restores the default document type and clears the texts, so
    ''' CargaGrillaDetalle sends no provider filter; checking moves focus to the code box.
    ''' </summary>
    Private Sub chbProveedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbProveedor.CheckedChanged

        Try

            cmbTipoDoc.Enabled = chbProveedor.Checked
            bscCodigo.Enabled = chbProveedor.Checked
            bscProveedor.Enabled = chbProveedor.Checked

            If (Not chbProveedor.Checked) Then
                cmbTipoDoc.Text = Publicos.TipoDocumentoProveedor
                bscCodigo.Text = ""
                bscProveedor.Text = ""
            Else
                bscCodigo.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Looks up providers by code: an empty box searches with -1, and non-numeric text makes
    ''' Int64.Parse throw, which is shown as a message. The lookup grid is prepared before its data
    ''' is assigned.
    ''' </summary>
    Private Sub bscNroDoc_BuscadorClick() Handles bscCodigo.BuscadorClick

        Dim _id As Int64 = -1

        Try

            _publicos.PreparaGrillaProveedores(bscCodigo)
            Dim oReglas As New Brivitia.Reglas.Proveedores

            If bscCodigo.Text.Trim().Length > 0 Then
                _id = Int64.Parse(bscCodigo.Text.Trim())
            End If

            bscCodigo.Datos = oReglas.GetFiltradoPorCodigoTodos(_id, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' Only acts when the search returned a row; the code and name boxes fill the same controls
    ''' through CargarDatosProveedor.
    ''' </summary>
    Private Sub bscNroDoc_BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs) Handles bscCodigo.BuscadorSeleccion

        Try

            If Not e.FilaDevuelta Is Nothing Then

                CargarDatosProveedor(e.FilaDevuelta)
                btnConsultar.Focus()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Looks up providers by the trimmed name typed in the box.
    ''' </summary>
    Private Sub bscProveedor_BuscadorClick() Handles bscProveedor.BuscadorClick

        Try

            _publicos.PreparaGrillaProveedores(bscProveedor)
            Dim oReglas As New Brivitia.Reglas.Proveedores
            bscProveedor.Datos = oReglas.GetFiltradoPorNombre(bscProveedor.Text.Trim())

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Same handling as the code search, so a provider picked by name fills the code and type as
    ''' well.
    ''' </summary>
    Private Sub bscProveedor_BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs) Handles bscProveedor.BuscadorSeleccion

        Try

            If Not e.FilaDevuelta Is Nothing Then

                CargarDatosProveedor(e.FilaDevuelta)
                btnConsultar.Focus()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors chbProveedor_CheckedChanged for the person controls, restoring
    ''' Publicos.TipoDocumentoPersona when unchecked.
    ''' </summary>
    Private Sub chbPersona_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbPersona.CheckedChanged

        Try

            cmbTipoDocPersona.Enabled = chbPersona.Checked
            bscNroDocPersona.Enabled = chbPersona.Checked
            bscPersonaNombre.Enabled = chbPersona.Checked

            If (Not chbPersona.Checked) Then
                cmbTipoDocPersona.Text = Publicos.TipoDocumentoPersona
                bscNroDocPersona.Text = ""
                bscPersonaNombre.Text = ""
            Else
                bscNroDocPersona.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Searches by the selected document type plus the number, with -1 when the box is empty. It
    ''' reads cmbTipoDocPersona.SelectedValue, so a document type must be selected; otherwise the
    ''' error is shown as a message.
    ''' </summary>
    Private Sub bscNroDocPersona_BuscadorClick() Handles bscNroDocPersona.BuscadorClick

        Try

            Dim _idPersona As Int64 = -1
            Dim _oReglas As Reglas.Personas = New Reglas.Personas
            _publicos.PreparaGrillaPersonas2(bscNroDocPersona)

            If bscNroDocPersona.Text.Trim().Length > 0 Then
                _idPersona = Int64.Parse(bscNroDocPersona.Text.Trim())
            End If
            bscNroDocPersona.Datos = _oReglas.GetFiltradoPorTipoYNroDocumento(cmbTipoDocPersona.SelectedValue.ToString(), _idPersona, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the person controls from the chosen row and locks them until chbPersona is toggled.
    ''' </summary>
    Private Sub bscNroDocPersona_BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs) Handles bscNroDocPersona.BuscadorSeleccion

        Try

            If Not e.FilaDevuelta Is Nothing Then

                CargarDatosPersona(e.FilaDevuelta)
                btnConsultar.Focus()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Looks up persons by the trimmed name typed in the box, using the same lookup grid setup as
    ''' the number search.
    ''' </summary>
    Private Sub bscPersonaNombre_BuscadorClick() Handles bscPersonaNombre.BuscadorClick

        Try

            _publicos.PreparaGrillaPersonas2(bscPersonaNombre)
            Dim oReglas As Reglas.Personas = New Reglas.Personas
            bscPersonaNombre.Datos = oReglas.GetPorNombre(bscPersonaNombre.Text.Trim())

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' A person picked by name also fills the document type and number through CargarDatosPersona.
    ''' </summary>
    Private Sub bscPersonaNombre_BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs) Handles bscPersonaNombre.BuscadorSeleccion

        Try

            If Not e.FilaDevuelta Is Nothing Then

                CargarDatosPersona(e.FilaDevuelta)
                btnConsultar.Focus()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Checking selects the first access type, so CargaGrillaDetalle finds a SelectedValue;
    ''' unchecking clears the selection. Focus goes to the combo either way.
    ''' </summary>
    Private Sub chbTipoAcceso_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbTipoAcceso.CheckedChanged
        Try
            cmbTipoAcceso.Enabled = chbTipoAcceso.Checked
            If chbTipoAcceso.Checked = False Then
                cmbTipoAcceso.SelectedIndex = -1
            Else
                If cmbTipoAcceso.Items.Count > 0 Then
                    cmbTipoAcceso.SelectedIndex = 0
                End If
            End If
            cmbTipoAcceso.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Widens the range to the whole month of the Desde date. For Desde 17 March 10:30, Desde
    ''' becomes 1 March 00:00:00 and Hasta becomes 1 April minus one second, 31 March 23:59:59. The
    ''' pickers are locked while the box is checked.
    ''' </summary>
    Private Sub chkMesCompleto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMesCompleto.CheckedChanged

        Try

            If (chkMesCompleto.Checked) Then
                dtpDesde.Value = New DateTime(dtpDesde.Value.Year, dtpDesde.Value.Month, 1)
                dtpHasta.Value = dtpDesde.Value.AddMonths(1).AddSeconds(-1)
            End If

            dtpDesde.Enabled = Not chkMesCompleto.Checked
            dtpHasta.Enabled = Not chkMesCompleto.Checked

        Catch ex As Exception
            ' Unchecking here fires this handler again, which enables the date pickers before the
            ' error is shown.
            chkMesCompleto.Checked = False
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the grid preferences that PreferenciasLeer applies after each query; errors are
    ''' handled by TryCatched instead of a Try block.
    ''' </summary>
    Private Sub tsbPreferencias_Click(sender As Object, e As EventArgs) Handles tsbPreferencias.Click

        Me.TryCatched(Sub()
                          PreferenciasCargar(ugDetalle, tsbPreferencias)
                      End Sub)

    End Sub

#End Region

End Class
End Namespace

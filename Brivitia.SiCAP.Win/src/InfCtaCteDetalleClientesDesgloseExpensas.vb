' Shows a customer current-account report in the ugDetalle grid and lets the user filter, reprint,
' print and export it. OnLoad fills the filter combos, hides columns that do not apply, and locks
' the salesperson filter when the signed-in user is an employee. Refresh, from the toolbar or F5,
' calls RefrescarDatosGrilla and then shows the row count; the per-row "Ver" button reprints the
' voucher behind that row, either as a receipt or as a sale. There are two print paths that share
' the same filter-summary text: a grid print preview, and an RDLC report whose template depends on
' the date filter and the salesperson choice. The Excel and PDF exports write the grid as it is
' currently shown.
Imports Brivitia.Controles
Imports Brivitia.Win
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.Win.Impresion

Namespace Brivitia.SiCAP.Win
Partial Public Class InfCtaCteDetalleClientesDesgloseExpensas
    Inherits BaseForm

    Friend WithEvents chbGrupo As Brivitia.Controles.CheckBox
    Friend WithEvents chbExcluirAnticipos As Brivitia.Controles.CheckBox
    Friend WithEvents chbExcluirSaldosNegativos As Brivitia.Controles.CheckBox
    Friend WithEvents chbExcluirPreComprobantes As Brivitia.Controles.CheckBox
    Friend WithEvents chbProvincia As Brivitia.Controles.CheckBox
    Public WithEvents cmbProvincia As Brivitia.Controles.ComboBox
    Friend WithEvents chbAgruparIdClienteCtaCte As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtCatActual As System.Windows.Forms.RadioButton
    Friend WithEvents rbtCatMovimiento As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtVenActual As System.Windows.Forms.RadioButton
    Friend WithEvents rbtVenMovimiento As System.Windows.Forms.RadioButton
    Friend WithEvents chbExcluirMinutas As Brivitia.Controles.CheckBox
    Friend WithEvents txtIdInmueble As Brivitia.Controles.TextBox
    Friend WithEvents chbIdInmueble As Brivitia.Controles.CheckBox
    ''' <summary>
    ''' Helper that loads every filter combo in OnLoad; it is created there, so it is Nothing until
    ''' the form loads.
    ''' </summary>
    Private _publicos As Brivitia.Win.Publicos
    ''' <summary>
    ''' True when at least one category has interest configured; OnLoad uses it only to show or hide
    ''' the Interes column.
    ''' </summary>
    Private _utilizaIntereses As Boolean
    ' The signed-in user, whose own salesperson the report is locked to when the user is an employee.
    Private IdUsuario As String = Brivitia.Entidades.Usuario.Actual.Id

    ''' <summary>
    ''' The base load runs first so the designer controls exist before they are filled. Any failure
    ''' is shown as an information message, and the form stays open with whatever combos were loaded
    ''' before the error.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            _publicos = New Brivitia.Win.Publicos
            _utilizaIntereses = (New Categorias().CategoriasConInteres.Count > 0)
            ' A user who has no employee row is blanked to an empty id, which leaves the
            ' salesperson filter free; otherwise the id is kept for the locking step below.
            If New Empleados().GetPorUsuario(IdUsuario).Rows.Count = 0 Then
                IdUsuario = ""
            End If
            ' The id is passed here and may be blank after the check above.
            _publicos.CargaComboEmpleados(cmbVendedor, Brivitia.Entidades.Publicos.TiposEmpleados.Vendedor, IdUsuario, False)
            ' For a non-employee user no salesperson is preselected. For an employee the checkbox
            ' is forced on and disabled, so the user cannot clear the salesperson restriction.
            If IdUsuario = "" Then
                cmbVendedor.SelectedIndex = -1
            Else
                chbVendedor.Checked = True
                chbVendedor.Enabled = False
            End If

            _publicos.CargaComboZonasGeograficas(Me.cmbZonaGeografica)
            Me.cmbZonaGeografica.SelectedIndex = -1

            _publicos.CargaComboCategorias(Me.cmbCategoria)

            _publicos.CargaComboTiposComprobantesCtaCteClientes(Me.cmbTiposComprobantes)
            Me.cmbTiposComprobantes.SelectedIndex = -1

            Me.cmbGrabanLibro.Items.Insert(0, "TODOS")
            Me.cmbGrabanLibro.Items.Insert(1, "SI")
            Me.cmbGrabanLibro.Items.Insert(2, "NO")
            Me.cmbGrabanLibro.SelectedIndex = 0

            _publicos.CargaComboProvincias(Me.cmbProvincia)

            _publicos.CargaComboGrupos(cmbGrupos)
            cmbGrupos.SelectedIndex = -1

            ' With exactly one salesperson in the combo, as when the user is locked to their own,
            ' the salesperson column would repeat the same name on every row, so it is hidden.
            Me.ugDetalle.DisplayLayout.Bands(0).Columns("NombreVendedor").Hidden = (cmbVendedor.Items.Count = 1)

            CargarColumnasASumar()
            ' Row selectors with a column-chooser button in the header let the user show or hide
            ' grid columns. The hidden state set above can be changed that way.
            Me.ugDetalle.DisplayLayout.Override.RowSelectorHeaderStyle = RowSelectorHeaderStyle.ColumnChooserButton
            Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
            ' Interest is shown only when some category uses it; otherwise the column would hold
            ' nothing useful.
            ugDetalle.DisplayLayout.Bands(0).Columns("Interes").Hidden = Not _utilizaIntereses
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "Eventos"

    ''' <summary>
    ''' The handler reacts only to a cell button in the column captioned "Ver" on a real row. The
    ''' voucher key is read from the same row's IdTipoComprobante, Letra, CentroEmisor and
    ''' NumeroComprobante cells.
    ''' </summary>
    Private Sub ugDetalle_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles ugDetalle.ClickCellButton
        If e.Cell.Row.Index <> -1 And (e.Cell.Column.Header.Caption = "Ver") Then
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim vTC As New TipoComprobante
                ' The voucher type decides which lookup and which printer path are used.
                vTC = New TiposComprobantes().GetUno(ugDetalle.Rows(e.Cell.Row.Index).Cells("IdTipoComprobante").Value.ToString)

                ' Receipts and advances both print as receipts. For an advance, the
                ' current-account entry is looked up under the type's secondary id instead of its
                ' own id.
                If vTC.EsRecibo Or vTC.EsAnticipo Then
                    Dim vIdTipoComprobante As String = IIf(vTC.EsRecibo, vTC.IdTipoComprobante, vTC.IdTipoComprobanteSecundario).ToString

                    ' The lookup key is the signed-in user's branch, the type, the letter, the
                    ' issuing point and the number. A blank or non-numeric cell makes Parse throw,
                    ' and the Catch below reports it.
                    Dim vCtaCte As CuentaCorriente = New CuentasCorrientes().GetUna(Brivitia.Entidades.Usuario.Actual.Sucursal.Id, vIdTipoComprobante,
                              ugDetalle.Rows(e.Cell.Row.Index).Cells("Letra").Value.ToString,
                              Integer.Parse(ugDetalle.Rows(e.Cell.Row.Index).Cells("CentroEmisor").Value.ToString),
                              Long.Parse(ugDetalle.Rows(e.Cell.Row.Index).Cells("NumeroComprobante").Value.ToString))

                    ' Imprimir recibo
                    Call New RecibosImprimir().ImprimirRecibo(vCtaCte, True)
                Else
                    ' Sales are looked up with the issuing point parsed as Short, where the
                    ' receipt path parses it as Integer. A value above 32767 therefore fails here
                    ' but not for receipts.
                    Dim vV As Venta = New Ventas().GetUna(Brivitia.Entidades.Usuario.Actual.Sucursal.Id, ugDetalle.Rows(e.Cell.Row.Index).Cells("IdTipoComprobante").Value.ToString,
                              ugDetalle.Rows(e.Cell.Row.Index).Cells("Letra").Value.ToString,
                              Short.Parse(ugDetalle.Rows(e.Cell.Row.Index).Cells("CentroEmisor").Value.ToString),
                              Long.Parse(ugDetalle.Rows(e.Cell.Row.Index).Cells("NumeroComprobante").Value.ToString))

                    Dim vI As New Brivitia.Win.Impresion(vV)
                    ' Non-fiscal vouchers are rendered again through ImprimirComprobanteNoFiscal;
                    ' fiscal ones go through ReImprimirComprobanteFiscal.
                    If Not vTC.EsFiscal Then
                        vI.ImprimirComprobanteNoFiscal(True, False)
                    Else
                        vI.ReImprimirComprobanteFiscal()
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Finally
                ' The wait cursor is reset in Finally, so it is cleared even when the lookup or
                ' the print throws.
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' F5 reuses the toolbar refresh handler, so both paths update the grid and the counter in the
    ''' same way.
    ''' </summary>
    Private Sub InfCtaCteClientes_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then tsbRefrescar_Click(tsbRefrescar, New System.EventArgs)
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.RefrescarDatosGrilla()
            ' The count is taken after the refresh, from the grid's top-level rows.
            Me.tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString + " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' The filter summary is built one segment at a time, adding " - " only when text is already
    ''' present. For example, salesperson A plus Excluir Anticipos gives "Vendedor: A - Excluir
    ''' Anticipos". With an empty grid nothing is printed.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            If Me.ugDetalle.Rows.Count = 0 Then Exit Sub
            Dim vFiltros As String = String.Empty
            If Me.cmbVendedor.SelectedIndex >= 0 Then vFiltros = "Vendedor: " & Me.cmbVendedor.Text
            If Me.cmbZonaGeografica.SelectedIndex >= 0 Then
                If vFiltros.Length > 0 Then vFiltros &= " - "
                vFiltros = vFiltros & "Zona G.: " & Me.cmbZonaGeografica.Text
            End If
            ' The client appears only when both the code box and the name box have text.
            If bscCodigoCliente.Text.Length > 0 And bscCliente.Text.Length > 0 Then
                If vFiltros.Length > 0 Then vFiltros &= " - "
                vFiltros = vFiltros & "Cliente: " & bscCodigoCliente.Text & " - " & bscCliente.Text
            End If
            If chbFecha.Checked Then
                If vFiltros.Length > 0 Then vFiltros &= " - "
                vFiltros = vFiltros & "Rango de Fechas: desde el " & dtpDesde.Text & " hasta el " & dtpHasta.Text
            End If

            If chbCategoria.Checked Then
                If vFiltros.Length > 0 Then vFiltros &= " - "
                vFiltros = vFiltros & "Categoría: " & Me.cmbCategoria.Text
            End If

            If Me.cmbGrabanLibro.SelectedIndex > 0 Then
                If vFiltros.Length > 0 Then vFiltros &= " - "
                vFiltros = vFiltros & "Graban Libro: " & Me.cmbGrabanLibro.Text
            End If

            If chbExcluirSaldosNegativos.Checked Then
                If vFiltros.Length > 0 Then vFiltros &= " - "
                vFiltros &= "Excluir Saldos Negativos"
            End If

            If chbExcluirAnticipos.Checked Then
                If vFiltros.Length > 0 Then vFiltros &= " - "
                vFiltros &= "Excluir Anticipos"
            End If

            ' The balance segment is always added, so the summary is never empty from this point
            ' on.
            If vFiltros.Length > 0 Then vFiltros &= " - "
            If optConSaldo.Checked Then
                vFiltros &= "Comprobantes con Saldo Pend."
            Else
                vFiltros &= "Comprobantes con y sin Saldo Pend."
            End If

            If optVencVencidos.Checked Then
                If vFiltros.Length > 0 Then vFiltros &= " - "
                vFiltros &= "Comprobantes Vencidos"
            End If

            If chbProvincia.Checked Then
                If vFiltros.Length > 0 Then vFiltros &= " - "
                vFiltros = vFiltros & "Provincia: " & Me.cmbProvincia.Text
            End If

            ' The header holds the company name, a blank line, the form caption, a blank line and
            ' then the filter summary.
            Dim vTitulo As String = Publicos.NombreEmpresa & Environment.NewLine & Environment.NewLine & Me.Text & Environment.NewLine & Environment.NewLine & vFiltros

            ' The preview is added to the form's components container. Its Name is set twice, and
            ' the later value, the form caption, is the one that stays.
            Dim vPrintPreviewDialog As New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            vPrintPreviewDialog.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            vPrintPreviewDialog.Name = "UltraPrintPreviewDialog1"
            vPrintPreviewDialog.Document = UltraGridPrintDocument1
            vPrintPreviewDialog.Name = Me.Text

            UltraGridPrintDocument1.Header.TextCenter = vTitulo
            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' Margins use hundredths of an inch, as in System.Drawing.Printing.Margins. The larger
            ' bottom margin leaves room for the footer.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40

            UltraGridPrintDocument1.DefaultPageSettings.Landscape = True

            ' The footer shows the branch on the left and the print date on the center. The right
            ' side is filled per page by the PagePrinting handler.
            UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " & Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre
            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")

            ' The preview opens as a non-modal MDI child of the same parent, so the report form
            ' stays usable.
            vPrintPreviewDialog.MdiParent = Me.MdiParent
            vPrintPreviewDialog.Show()
            vPrintPreviewDialog.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            ' The default file name is the form's Name with .xls. The Excel 97–2003 format chosen
            ' below matches that extension.
            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"
            If sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' An empty or whitespace-only name is skipped without exporting.
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                    UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            ' This follows the Excel path, but with a .pdf name and the PDF export format.
            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"
            If sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                    UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' This runs before each page prints, so the right footer shows the current page number, for
    ''' example "Página: 3" on the third page.
    ''' </summary>
    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        UltraGridPrintDocument1.Footer.TextRight = "Página: " & UltraGridPrintDocument1.PageNumber.ToString
    End Sub

    ''' <summary>
    ''' Builds the same filter summary as the grid print, except that the Excluir Saldos Negativos
    ''' and Excluir Anticipos segments are not included. It then passes the grid data to an RDLC
    ''' report.
    ''' </summary>
    Private Sub tsbImprimir2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir2.Click
        Try
            If Me.ugDetalle.Rows.Count = 0 Then Exit Sub
            Dim vFiltros As String = String.Empty
            Me.Cursor = Cursors.WaitCursor

            If Me.cmbVendedor.SelectedIndex >= 0 Then vFiltros = "Vendedor: " & Me.cmbVendedor.Text
            If Me.cmbZonaGeografica.SelectedIndex >= 0 Then
                If vFiltros.Length > 0 Then vFiltros &= " - "
                vFiltros = vFiltros & "Zona G.: " & Me.cmbZonaGeografica.Text
            End If
            If bscCodigoCliente.Text.Length > 0 And bscCliente.Text.Length > 0 Then
                If vFiltros.Length > 0 Then vFiltros &= " - "
                vFiltros = vFiltros & "Cliente: " & bscCodigoCliente.Text & " - " & bscCliente.Text
            End If
            If chbFecha.Checked Then
                If vFiltros.Length > 0 Then vFiltros &= " - "
                vFiltros = vFiltros & "Rango de Fechas: desde el " & dtpDesde.Text & " hasta el " & dtpHasta.Text
            End If

            If chbCategoria.Checked Then
                If vFiltros.Length > 0 Then vFiltros &= " - "
                vFiltros = vFiltros & "Categoría: " & Me.cmbCategoria.Text
            End If

            If Me.cmbGrabanLibro.SelectedIndex > 0 Then
                If vFiltros.Length > 0 Then vFiltros &= " - "
                vFiltros = vFiltros & "Graban Libro: " & Me.cmbGrabanLibro.Text
            End If

            If vFiltros.Length > 0 Then vFiltros &= " - "
            If optConSaldo.Checked Then
                vFiltros &= "Comprobantes con Saldo Pend."
            Else
                vFiltros &= "Comprobantes con y sin Saldo Pend."
            End If

            If optVencVencidos.Checked Then
                If vFiltros.Length > 0 Then vFiltros &= " - "
                vFiltros &= "Comprobantes Vencidos"
            End If

            If chbProvincia.Checked Then
                If vFiltros.Length > 0 Then vFiltros &= " - "
                vFiltros = vFiltros & "Provincia: " & Me.cmbProvincia.Text
            End If

            ' The grid's DataSource is used as a DataTable. If the source is another type, the
            ' conversion throws and the Catch reports it.
            Dim vDatos As Data.DataTable = Me.ugDetalle.DataSource

            ' These three parameters name the company, the branch and the filter summary for the
            ' report header.
            Dim lista As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
            lista.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Publicos.NombreEmpresa))
            lista.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreSucursal", Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre))
            lista.Add(New Microsoft.Reporting.WinForms.ReportParameter("Filtros", vFiltros))

            Dim vReporte As VisorReportes

            ' The template is chosen by two switches. Without a date filter it is
            ' SaldosCtaCteClientes, or its PorVendedor form when no salesperson is selected. With
            ' a date filter it is the matching T variant. For example, a date range with no
            ' salesperson gives SaldosCtaCteClientesPorVendedorT.
            If Not chbFecha.Checked Then
                If Me.cmbVendedor.SelectedIndex >= 0 Then
                    ' All four templates read the same dataset name, so the table passed in must
                    ' fit each of them.
                    vReporte = New VisorReportes("Brivitia.Win.SaldosCtaCteClientes.rdlc", "SistemaDataSet_SaldosCtaCteClientes", vDatos, lista, True)
                Else
                    vReporte = New VisorReportes("Brivitia.Win.SaldosCtaCteClientesPorVendedor.rdlc", "SistemaDataSet_SaldosCtaCteClientes", vDatos, lista, True)
                End If
            Else
                If Me.cmbVendedor.SelectedIndex >= 0 Then
                    vReporte = New VisorReportes("Brivitia.Win.SaldosCtaCteClientesT.rdlc", "SistemaDataSet_SaldosCtaCteClientes", vDatos, lista, True)
                Else
                    vReporte = New VisorReportes("Brivitia.Win.SaldosCtaCteClientesPorVendedorT.rdlc", "SistemaDataSet_SaldosCtaCteClientes", vDatos, lista, True)
                End If
            End If
            vReporte.Text = Me.Text

            ' The viewer opens maximized and non-modal, and it keeps the form caption as its
            ' title.
            vReporte.WindowState = FormWindowState.Maximized
            vReporte.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The zone combo is editable only while its checkbox is ticked. Unticking clears the
    ''' selection, so the headers drop the zone. Ticking selects the first zone when the list is not
    ''' empty and moves focus to the combo.
    ''' </summary>
    Private Sub chbZonaGeografica_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbZonaGeografica.CheckedChanged
        cmbZonaGeografica.Enabled = chbZonaGeografica.Checked
        If Not chbZonaGeografica.Checked Then
            cmbZonaGeografica.SelectedIndex = -1
        Else
            If cmbZonaGeografica.Items.Count > 0 Then
                cmbZonaGeografica.SelectedIndex = 0
            End If
            cmbZonaGeografica.Focus()
        End If
    End Sub

#End Region

End Class
End Namespace

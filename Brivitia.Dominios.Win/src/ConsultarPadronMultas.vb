' Implements a query form that loads fine records into the ugDetalle grid, using optional filters
' that are each switched on by a check box. Each check box handler enables its input and clears or
' resets it. btnConsultar rejects any enabled text filter that is blank. CargaGrillaDetalle then
' reads only the enabled inputs, passes them to Multas.ConsultarMultas and binds the returned
' DataTable. OnLoad fills the combos and adds an ImporteMulta total footer once. The grid can be
' printed with a preview, exported to Excel or PDF, grouped and expanded, or cleared with
' Refrescar or F5, and errors appear in message boxes.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms
Imports System.Drawing
Imports Infragistics.Win.Misc
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinGrid.DocumentExport

Imports Brivitia.Win
Imports Brivitia.Reglas
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Dominios.Entidades


Namespace Brivitia.Dominios.Win
Public Class ConsultarPadronMultas

#Region "Propiedades Privadas"
    Private _publicos As Publicos
    Private _publicosBrivitia As Brivitia.Win.Publicos
#End Region

#Region "Eventos del Formulario"
    ''' <summary>
    ''' MyBase.OnLoad runs first so the Load event is raised before the filter controls are filled.
    ''' If a step throws, for example MultasOrigenes.GetAll, the message is shown and the remaining
    ''' setup steps are skipped.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            ' Obtengo instancia de la clase Publicos
            _publicosBrivitia = New Brivitia.Win.Publicos


            Dim MultasOrigenes As New Brivitia.Dominios.Reglas.MultasOrigenes

            ' Cargo combo de Origenes de Multas
            cmbOrigenes.DisplayMember = "DescripcionOrigen"
            cmbOrigenes.ValueMember = "IdOrigen"
            ' DataSource is assigned after DisplayMember and ValueMember, so the binding uses them
            ' from the start. Later, SelectedValue yields the IdOrigen of the chosen item.
            cmbOrigenes.DataSource = MultasOrigenes.GetAll
            cmbActas.Items.Insert(0, "TODOS")
            cmbActas.Items.Insert(1, "SI")
            cmbActas.Items.Insert(2, "NO")
            cmbActas.SelectedIndex = 0

            ' Borro cantidad de registros del recuadro
            tssRegistros.Text = ""

            ' The total footer is set up before any query, so it is already in place when rows are
            ' bound.
            CargarColumnasASumar()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try

    End Sub
#End Region

#Region "Eventos de Teclado"
    ''' <summary>
    ''' F5 calls the toolbar handler directly, so the key and the Refrescar button share the same
    ''' reset, cursor and error handling.
    ''' </summary>
    Private Sub ClientesRecepDebitosAutomaticos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Capturo pulsación de teclas
        Select Case e.KeyCode
            Case Keys.F5
                tsbRefrescar_Click(tsbRefrescar, New EventArgs)
        End Select
    End Sub
#End Region

#Region "Eventos del ToolStrip"
    ''' <summary>
    ''' Refrescar does not re-run the query. It clears the filters and empties the grid, and a new
    ''' search requires Consultar.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Cursor = Cursors.WaitCursor
            ' Borro los datos de las grillas
            RefrescarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try


    End Sub

    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            ' The preview dialog renders UltraGridPrintDocument1, so the header, margin and footer
            ' settings below must be applied before ShowDialog.
            UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1

            ' Imprimo titulo en encabezado de la hoja
            UltraGridPrintDocument1.Header.TextCenter = Environment.NewLine + Me.Text
            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = DefaultableBoolean.True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
            ' Establece los márgenes de impresión con respeso a los bordes de la hoja
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 5
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 5
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 14
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 8

            ' Escribo fecha en el pie de la hoja
            UltraGridPrintDocument1.Footer.TextCenter = "Fecha: " + Date.Today.ToString("dd/MM/yyyy")


            UltraPrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            ' The suggested file name comes from the form's Name, so a form named
            ' ConsultarPadronMultas proposes ConsultarPadronMultas.xls. The Excel97To2003 format
            ' matches the .xls extension.
            sfdExportar.FileName = Me.Name + ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"
            If sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The export runs only when the user confirms the dialog and the chosen name is
                ' not blank.
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                    UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Salgo porque hubo problemas
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same pattern as the Excel export, but writes ugDetalle as a PDF document.
    ''' </summary>
    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Me.Name + ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"
            If sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                    UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, GridExportFileFormat.PDF)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Salgo porque hubo problemas
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub
#End Region

#Region "Eventos de la Grilla"
    ''' <summary>
    ''' Passing True expands or collapses every nested level. This matters mostly when the user has
    ''' grouped rows through the group-by area set up in ugDetalle_InitializeLayout.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked = True Then
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub
#End Region

#Region "Eventos del Boton Consultar"
    ''' <summary>
    ''' Each filter is active exactly when its text box is enabled, and each enabled text box must
    ''' have text. The checks run in the order Dominio, Infractor, Nro Acta, Rebeldia, and the first
    ''' blank one stops the query with its message.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try

            If (txtDominio.Enabled And txtDominio.Text = "") Then
                MessageBox.Show("ATENCION: Atención activo filtro de Dominio, ingrese un texto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If (txtInfractor.Enabled And txtInfractor.Text = "") Then
                MessageBox.Show("ATENCION: Atención activo filtro de Infractor, ingrese un texto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If (txtNroActa.Enabled And txtNroActa.Text = "") Then
                MessageBox.Show("ATENCION: Atención activo filtro de Nro Acta, ingrese un texto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            If (txtRebeldia.Enabled And txtRebeldia.Text = "") Then
                MessageBox.Show("ATENCION: Atención activo filtro de Rebeldia, ingrese un texto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Cursor = Cursors.WaitCursor
            ' Any exception rethrown by CargaGrillaDetalle lands in the Catch below, including one
            ' from a non-numeric Nro Acta or Rebeldia.
            CargaGrillaDetalle()
            ' Verifico si se trajeron registros
            If (ugDetalle.Rows.Count = 0) Then
                ' The cursor is restored before the message box so the warning is not shown under
                ' a wait cursor. Finally restores it again in every case.
                Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Filtros"
    ''' <summary>
    ''' Checking the box resets both date pickers to the current moment. Unchecking only disables
    ''' them, because CargaGrillaDetalle ignores their values unless chbFecha is checked.
    ''' </summary>
    Private Sub chbFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbFecha.CheckedChanged
        dtpFechaDesde.Enabled = chbFecha.Checked
        dtpFechaHasta.Enabled = chbFecha.Checked

        If (chbFecha.Checked) Then
            dtpFechaDesde.Value = DateTime.Now
            dtpFechaHasta.Value = DateTime.Now
        End If

        dtpFechaDesde.Focus()
    End Sub

    ''' <summary>
    ''' CargaGrillaDetalle treats an enabled cmbOrigenes as an active origin filter. Checking the
    ''' box selects the first origin when the list has one, and unchecking clears the selection with
    ''' index -1.
    ''' </summary>
    Private Sub chbOrigen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbOrigen.CheckedChanged
        Try
            cmbOrigenes.Enabled = chbOrigen.Checked

            If (chbOrigen.Checked = False) Then
                cmbOrigenes.SelectedIndex = -1
            Else
                If (cmbOrigenes.Items.Count > 0) Then
                    cmbOrigenes.SelectedIndex = 0
                End If
            End If

            cmbOrigenes.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the text on uncheck means a later re-check starts empty, which the Consultar
    ''' validation then rejects until a value is entered.
    ''' </summary>
    Private Sub chbRebeldia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbRebeldia.CheckedChanged
        Try

            txtRebeldia.Enabled = chbRebeldia.Checked

            If (chbRebeldia.Checked = False) Then
                txtRebeldia.Text = ""
            End If

            txtRebeldia.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same enable-and-clear pattern as Rebeldia. The text must be numeric, because
    ''' CargaGrillaDetalle parses it with Integer.Parse.
    ''' </summary>
    Private Sub chbNroActa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbNroActa.CheckedChanged
        Try

            txtNroActa.Enabled = chbNroActa.Checked

            If (chbNroActa.Checked = False) Then
                txtNroActa.Text = ""
            End If

            txtNroActa.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same enable-and-clear pattern. The Dominio text is passed to the query exactly
    ''' as typed, without trimming.
    ''' </summary>
    Private Sub chbDominio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbDominio.CheckedChanged
        Try

            txtDominio.Enabled = chbDominio.Checked

            If (chbDominio.Checked = False) Then
                txtDominio.Text = ""
            End If

            txtDominio.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same enable-and-clear pattern. The Infractor text is passed to the query exactly
    ''' as typed, without trimming.
    ''' </summary>
    Private Sub chbInfractor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbInfractor.CheckedChanged
        Try

            txtInfractor.Enabled = chbInfractor.Checked

            If (chbInfractor.Checked = False) Then
                txtInfractor.Text = ""
            End If

            txtInfractor.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' InitializeLayout fires when a data source is bound to ugDetalle. It styles the band that
    ''' separates the summary row and uses a single band with an OutlookGroupBy area, so users can
    ''' drag column headers to group rows.
    ''' </summary>
    Private Sub ugDetalle_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        e.Layout.Override.SpecialRowSeparator = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.SummaryRow
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = Color.FromArgb(218, 217, 241)
        e.Layout.Override.SpecialRowSeparatorHeight = 6
        e.Layout.Override.BorderStyleSpecialRowSeparator = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    End Sub

    ''' <summary>
    ''' CargaGrillaDetalle reads the payment date range only while chbFechaPago is checked. Whatever
    ''' the pickers hold otherwise is not sent to the query.
    ''' </summary>
    Private Sub chbFechaPago_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbFechaPago.CheckedChanged
        Try
            dtpFechaPagoDesde.Enabled = chbFechaPago.Checked
            dtpFechaPagoHasta.Enabled = chbFechaPago.Checked

            If (chbFechaPago.Checked = False) Then
                dtpFechaPagoDesde.Value = DateTime.Now
                dtpFechaPagoHasta.Value = DateTime.Now
            End If

            dtpFechaPagoDesde.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "Metodos Privados"
    ''' <summary>
    ''' Unchecking each box raises its CheckedChanged handler, which disables and clears the
    ''' matching input. The handler runs only if the box was checked. Rows are cleared from the
    ''' bound DataTable in place, so the grid keeps its layout and total footer. The cast relies on
    ''' CargaGrillaDetalle having bound a DataTable.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        dtpFechaDesde.Value = DateTime.Now
        dtpFechaHasta.Value = DateTime.Now

        chbFecha.Checked = False
        chbNroActa.Checked = False
        chbOrigen.Checked = False
        chbRebeldia.Checked = False
        chbDominio.Checked = False
        chbInfractor.Checked = False

        If (IsNothing(ugDetalle.DataSource) = False) Then
            CType(ugDetalle.DataSource, DataTable).Rows.Clear()
            tssRegistros.Text = ""
        End If

    End Sub

    Private Sub CargarColumnasASumar()
        ' Agrego fila de sumarización de columnas
        ugDetalle.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True

        ' The count check stops a repeated call from adding a second summary with the same
        ' ImporteMulta key.
        If (ugDetalle.DisplayLayout.Bands(0).Summaries.Count = 0) Then


            ugDetalle.DisplayLayout.Override.SummaryDisplayArea = SummaryDisplayAreas.BottomFixed

            ' Columna 1
            Dim column As UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteMulta")
            Dim summary As SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteMulta", SummaryType.Sum, column)
            ' N2 shows two decimals with group separators, so a sum of 1234.5 displays as 1,234.50
            ' under a culture that uses comma grouping.
            summary.DisplayFormat = "{0:N2}"
            summary.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
        End If

    End Sub

    ''' <summary>
    ''' Every filter starts at a neutral value and is overwritten only when its control is enabled
    ''' or checked. Those neutral values are DateTime.MinValue for the dates, an empty string for
    ''' the text filters and IdOrigen, and 0 for the numbers. Any exception is rethrown to the
    ''' caller.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Try

            Dim dtDesde As DateTime = Nothing
            Dim dtHasta As DateTime = Nothing
            Dim dtPagoDesde As DateTime = Nothing
            Dim dtPagoHasta As DateTime = Nothing
            Dim Rebeldia As Integer = 0
            Dim IdOrigen As String = String.Empty
            Dim NroActa As Integer = 0
            Dim Dominio As String = String.Empty
            Dim Infractor As String = String.Empty


            If (chbFecha.Checked = True) Then
                dtDesde = dtpFechaDesde.Value
                dtHasta = dtpFechaHasta.Value
            End If

            If (chbFechaPago.Checked = True) Then
                dtPagoDesde = dtpFechaPagoDesde.Value
                dtPagoHasta = dtpFechaPagoHasta.Value
            End If

            If (cmbOrigenes.Enabled = True) Then
                ' The combo becomes enabled only through chbOrigen, whose handler selects index 0
                ' when origins exist.
                IdOrigen = cmbOrigenes.SelectedValue.ToString
            End If

            If ((txtNroActa.Enabled = True) AndAlso (txtNroActa.Text <> "")) Then
                ' Integer.Parse throws a FormatException for text such as 12A, and the Catch below
                ' passes it on to btnConsultar.
                NroActa = Integer.Parse(txtNroActa.Text)
            End If

            If ((txtRebeldia.Enabled = True) AndAlso (txtRebeldia.Text <> "")) Then
                Rebeldia = Integer.Parse(txtRebeldia.Text)
            End If

            If (txtDominio.Enabled = True) Then
                Dominio = txtDominio.Text
            End If

            If (txtInfractor.Enabled = True) Then
                Infractor = txtInfractor.Text
            End If

            Dim Multas As New Brivitia.Dominios.Reglas.Multas

            ' Arguments go in the order creation date range, origin, acta number, rebeldia,
            ' dominio, infractor, acta combo text, then payment date range.
            Dim dt As DataTable = Multas.ConsultarMultas(dtDesde, dtHasta, IdOrigen, NroActa, Rebeldia, Dominio, Infractor, cmbActas.Text, dtPagoDesde, dtPagoHasta)

            ' Binding a new DataTable replaces the previous result and raises
            ' ugDetalle_InitializeLayout for the new layout.
            ugDetalle.DataSource = dt

            ' Pongo cantidad de registros
            tssRegistros.Text = ugDetalle.Rows.Count.ToString + " Registros"

        Catch ex As Exception
            ' Errors are rethrown, so btnConsultar shows them and skips its row count check.
            Throw
            ' Salgo porque hubo problemas
        Finally
            ' Finally restores the cursor even when the exception is rethrown, so btnConsultar's
            ' message box never appears under a wait cursor.
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

End Class
End Namespace

' Shows a DataTable given at construction in a read-only grid and lets the user print it, export
' it to Excel 97-2003 or PDF, expand or collapse its rows, and close the form with Escape or the
' close button. The table is only stored by the constructor and bound when the form loads, where
' the columns of the first band are formatted. Both export handlers share one save dialog and
' reset its file name and filter on each use. Failures while loading, printing or exporting are
' shown in a message box titled with the form's caption.
Namespace Brivitia.SiCAP.Win
Public Class ConsultaGenerica

    ''' <summary>
    ''' Held from the constructor until OnLoad binds it to the grid.
    ''' </summary>
    Private _datos As DataTable


    Public Sub New(ByVal datos As DataTable)

        InitializeComponent()
        Me._datos = datos

    End Sub

    ''' <summary>
    ''' The base call runs first, so Load handlers run before the grid gets its data.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            ugDetalle.DataSource = Me._datos
            ' Only the first band's columns are formatted; child bands keep their default
            ' settings.
            For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In ugDetalle.DisplayLayout.Bands(0).Columns
                col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                If col.DataType Is Type.GetType("System.Decimal") Then 'Except con decimal, alinear a la derecha
                    col.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End If
                ' Date columns get width 90. If the key contains "Hora" (case-sensitive), the time
                ' is shown and the width becomes 100, e.g. "FechaHora" shows "05/03/2024 14:30".
                If col.DataType Is Type.GetType("System.DateTime") Then 'Si en fechas esta la hora, mostrar mas ancho
                    col.Width = 90
                    If col.Key.Contains("Hora") Then
                        col.Format = "dd/MM/yyyy HH:mm"
                        col.Width = 100
                    End If
                End If
                ' The cap also limits the auto-resize below, so long text cannot widen a column
                ' past 200.
                col.MaxWidth = 200
            Next
            ' Widths are measured from the visible rows only.
            Me.ugDetalle.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub ConsultaGenerica_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            ' An empty grid silently skips printing.
            If Me.ugDetalle.Rows.Count = 0 Then Exit Sub
            Dim titulo As String
            ' The header holds the company name, a blank line, then the form's caption.
            titulo = Publicos.NombreEmpresa & Environment.NewLine & Environment.NewLine & Me.Text & Environment.NewLine
            UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1
            UltraGridPrintDocument1.Header.TextCenter = titulo
            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
            ' PageSettings margins are in hundredths of an inch.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            UltraGridPrintDocument1.DefaultPageSettings.Landscape = False
            ' The footer shows the print date only, without the time.
            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")
            UltraPrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            ' The suggested name is the caption without spaces, e.g. "Consulta Ventas" becomes
            ' "ConsultaVentas.xls".
            sfdExportar.FileName = Me.Text.Replace(" ", "") & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"
            ' The export runs only on OK with a non-blank file name.
            If ((sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK) AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim())) Then
                UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Same flow as the Excel export, using the document exporter in PDF format.
    ''' </summary>
    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Me.Text.Replace(" ", "") & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"
            If ((sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK) AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim())) Then
                UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub tsbCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCerrar.Click
        Me.Close()
    End Sub

    Private Sub chkExpandAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            ' The True argument also expands or collapses descendant rows, not only the top level.
            Me.ugDetalle.Rows.ExpandAll(True)
        Else
            Me.ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub
End Class
End Namespace

' Shows in a grid the records that IngresosEgresos.GetTodosEnElInterior returns for the
' common-area ids, and lets the user refresh, expand or collapse rows, print with a preview,
' export to Excel or PDF, and load saved grid preferences. OnLoad and the refresh button both go
' through CargaGrillaEnPlanta, which replaces the grid's data source, and then update the record
' counter in the status strip. Printing configures the shared UltraGridPrintDocument1 on each
' request, and its PagePrinting handler fills in the page number while pages are produced. Most
' handlers catch exceptions and show them in a message box.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Brivitia.SiCAP.Entidades

Namespace Brivitia.SiCAP.Win
Public Class ListadoDeControl

    Inherits Win.BaseForm

#Region "Inicio"
    ''' <summary>
    ''' The base load runs first, and the grid is filled before preferences are read. Setting
    ''' chkExpandAll to checked expands every row through its CheckedChanged handler, but only if
    ''' the box was unchecked before.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            Cursor.Current = Cursors.WaitCursor
            CargaGrillaEnPlanta()

            ' FilteredInNonGroupByRowCount counts the data rows that pass the current filters and
            ' leaves out group-by header rows.
            Me.tssRegistros.Text = ugDetalle.Rows.FilteredInNonGroupByRowCount.ToString & " Registros"

            PreferenciasLeer(Me.ugDetalle, Me.tsbPreferencias)
            chkExpandAll.Checked = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#End Region

#Region "Varios"
    ''' <summary>
    ''' F5 calls the refresh handler, so the key and the button take the same path.
    ''' </summary>
    Private Sub ListadoDeControl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Si presiona F5 => Refrescar
        If e.KeyCode = Keys.F5 Then tsbRefrescar_Click(Me.tsbRefrescar, New System.EventArgs())
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            CargaGrillaEnPlanta()
            ' Setting the box to False and then True makes CheckedChanged fire even if it was
            ' already checked, so the newly bound rows are expanded again. With no rows, the
            ' checkbox is left as it is.
            If ugDetalle.Rows.FilteredInNonGroupByRowCount > 0 Then
                chkExpandAll.Checked = False
                chkExpandAll.Checked = True
            End If
            Me.tssRegistros.Text = ugDetalle.Rows.FilteredInNonGroupByRowCount.ToString & " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "Imprimir"
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            ' An empty grid has nothing to print, so no preview opens.
            If Me.ugDetalle.Rows.Count = 0 Then Exit Sub

            Dim Titulo As String = String.Empty

            ' The header holds the company name, the form caption and Titulo, separated by blank
            ' lines. Titulo is empty, so the header ends in blank lines.
            Dim Header As String = Publicos.NombreEmpresa & Environment.NewLine & Environment.NewLine & Me.Text & Environment.NewLine & Environment.NewLine & Titulo
            ' The dialog is added to the form's components and is disposed once the preview closes.
            Dim UltraPrintPreviewDialog1 As New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            UltraPrintPreviewDialog1.AutoSizeMode = AutoSizeMode.GrowAndShrink
            UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"

            UltraPrintPreviewDialog1.Document = Me.UltraGridPrintDocument1

            ' This replaces the name set a few lines above with the form caption.
            UltraPrintPreviewDialog1.Name = Me.Text

            Me.UltraGridPrintDocument1.Header.TextCenter = Header

            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' Margins are in hundredths of an inch. The bottom margin is twice the other three.
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40

            Me.UltraGridPrintDocument1.DefaultPageSettings.Landscape = False

            Me.UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " & Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre
            ' The print date is fixed when the preview is built. The page number is written per
            ' page in PagePrinting.
            Me.UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & DateTime.Today.ToString("dd/MM/yyyy")

            UltraPrintPreviewDialog1.ShowDialog(Me.MdiParent)
            UltraPrintPreviewDialog1.Focus()
            UltraPrintPreviewDialog1.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub tsmiAExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            ' The suggested file name comes from the form's Name, not its caption.
            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"
            If sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' A name made only of spaces is ignored.
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                    ' The Excel97To2003 format matches the .xls extension set in the filter.
                    UltraGridExcelExporter1.Export(Me.ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub tsmiAPDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"
            If sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                    UltraGridDocumentExporter1.Export(Me.ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub tsbPreferencias_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPreferencias.Click
        Me.TryCatched(Sub()
                          PreferenciasCargar(Me.ugDetalle, Me.tsbPreferencias)
                      End Sub)
    End Sub
#End Region

#Region "Grilla"
    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        ' Runs before each page is printed, so the right side of the footer shows the page being
        ' produced.
        UltraGridPrintDocument1.Footer.TextRight = "Página: " & Me.UltraGridPrintDocument1.PageNumber.ToString

    End Sub
#End Region

#Region "Salir"
    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub
#End Region

#Region "Actualizar Grilla"
    ''' <summary>
    ''' The True argument makes the expand or collapse reach nested child rows as well as top-level
    ''' ones.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        Try
            If chkExpandAll.Checked Then
                ugDetalle.Rows.ExpandAll(True)
            Else
                ugDetalle.Rows.CollapseAll(True)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Collects the IdAreaComun value of every row from AreasComunes.GetAll as strings and passes
    ''' the list, with True, to GetTodosEnElInterior. The result replaces the grid's DataSource. An
    ''' empty table gives an empty list.
    ''' </summary>
    Private Sub CargaGrillaEnPlanta()
        Dim reglasIngresoEgreso As New Reglas.IngresosEgresos()
        Dim aComun As New Reglas.AreasComunes()
        Dim dt As DataTable = aComun.GetAll()
        Dim listaEnPlanta As New List(Of String)
        For Each Fila As DataRow In dt.Rows
            listaEnPlanta.Add(Fila(AreaComun.Columnas.IdAreaComun.ToString).ToString)
        Next
        ugDetalle.DataSource = reglasIngresoEgreso.GetTodosEnElInterior(listaEnPlanta, True)
        ' Makes the first row active only when the result has rows, so an empty grid has no active
        ' row.
        If ugDetalle.Rows.Count <> 0 Then ugDetalle.ActiveRow = ugDetalle.Rows(0)
    End Sub
#End Region

End Class
End Namespace

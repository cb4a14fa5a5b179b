' Shows, in a filterable grid, the people that the rules layer returns for all common areas, and
' lets the user refresh, print, export or save the grid layout. Data is loaded on form load and on
' refresh through CargaGrillaEnPlanta, which rebinds the grid and writes the count to the status
' strip. Printing sets the header and footer on the shared UltraGridPrintDocument1 before opening
' a preview. The PagePrinting handler then fills in the page number as each page prints. Each
' handler with a Try block shows an exception as an information message instead of letting it
' escape.
Imports Brivitia.SiCAP.Reglas

Namespace Brivitia.SiCAP.Win
Public Class ConsultaPersonasPlanta

    ''' <summary>
    ''' The steps run in this order: the inline filter on the four name columns, then the data, then
    ''' the saved layout preferences. The Finally block restores the cursor even if any step fails.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            Me.Cursor = Cursors.WaitCursor

            Brivitia.Win.Ayudante.Grilla.AgregarFiltroEnLinea(ugDetalle, {"NombreAreaComun", "NombrePersona", "NombreProveedor", "NombrePersona1"}) ' ponemos el filtro en linea
            CargaGrillaEnPlanta()

            Me.PreferenciasLeer(ugDetalle, tsbPreferencias)


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            CargaGrillaEnPlanta()

            ' This overwrites the "Personas" text that CargaGrillaEnPlanta just wrote, so after a
            ' refresh the status strip reads, for example, "12 Registros".
            tssRegistros.Text = ugDetalle.Rows.Count.ToString & " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            ' An empty grid opens no preview at all.
            If ugDetalle.Rows.Count = 0 Then Exit Sub

            Dim f As String = String.Empty

            ' The centered header stacks the company name, a blank line, the form caption and
            ' another blank line.
            Dim titulo As String = Publicos.NombreEmpresa & Environment.NewLine & Environment.NewLine & Me.Text & Environment.NewLine & Environment.NewLine & f

            Dim c As New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            c.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
            c.Name = "UltraPrintPreviewDialog1"
            c.Document = Me.UltraGridPrintDocument1
            c.Name = Me.Text
            Me.UltraGridPrintDocument1.Header.TextCenter = titulo
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' PrintDocument margins are in hundredths of an inch, so 20 is 0.2 in on three sides
            ' and 40 is 0.4 in at the bottom.
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            Me.UltraGridPrintDocument1.DefaultPageSettings.Landscape = True 'solo apaisadas

            Me.UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " & Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre
            Me.UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & DateTime.Today.ToString("dd/MM/yyyy")
            ' The preview opens non-modally inside the same MDI parent, so this handler returns
            ' while the preview stays open.
            c.MdiParent = Me.MdiParent
            c.Show()
            c.Focus()


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"

            ' Cancelling the dialog or leaving a blank name skips the export. The Excel97To2003
            ' format matches the .xls extension in the default file name.
            If sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                Me.UltraGridExcelExporter1.Export(Me.ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"

            ' Cancelling the dialog or leaving a blank name skips the export, as in the Excel
            ' export.
            If sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                Me.UltraGridDocumentExporter1.Export(Me.ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As System.Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting

        ' This runs before each page prints, so the right footer carries that page's own number,
        ' for example "Página: 3" on the third page.
        Me.UltraGridPrintDocument1.Footer.TextRight = "Página: " & Me.UltraGridPrintDocument1.PageNumber.ToString


    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub tsbPreferencias_Click(sender As Object, e As EventArgs) Handles tsbPreferencias.Click
        Me.TryCatched(Sub()
                          ' Unlike OnLoad, which reads preferences, this button goes through
                          ' PreferenciasCargar.
                          Me.PreferenciasCargar(ugDetalle, tsbPreferencias)
                      End Sub)

    End Sub

    Private Sub tsbListadoDeControl_Click(sender As Object, e As EventArgs) Handles tsbListadoDeControl.Click
        Try
            ' The dialog is modal, and the Using block disposes the form once it closes.
            Using itemMostrar As New Win.ListadoDeControl
                itemMostrar.ShowDialog()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CargaGrillaEnPlanta()
        ' Every id that AreasComunes.GetAll returns is gathered, so the query receives the full
        ' list of common areas rather than a single one.
        Dim ingresosEgresos As New Reglas.IngresosEgresos

        ' Creamos la lista
        Dim dtAreaComun As DataTable = New Reglas.AreasComunes().GetAll()
        Dim areascomunesList As New List(Of String)

        For Each row As DataRow In dtAreaComun.Rows
            ' A DBNull id becomes an empty string here.
            areascomunesList.Add(row(Entidades.AreaComun.Columnas.IdAreaComun.ToString()).ToString())
        Next
        ' Binding a new DataSource replaces the previous rows entirely, which is how a refresh
        ' discards stale data.
        ugDetalle.DataSource = ingresosEgresos.GetTodosEnElInterior(areascomunesList, True)

        ' The first row is selected only when one exists, which avoids indexing into an empty row
        ' collection.
        If ugDetalle.Rows.Count <> 0 Then
            ugDetalle.ActiveRow = ugDetalle.Rows(0)
        End If

        ' The count reflects the rows bound here, for example "8 Personas" when the query returns
        ' eight rows.
        tssRegistros.Text = ugDetalle.Rows.Count.ToString() & " Personas"

    End Sub

End Class
End Namespace

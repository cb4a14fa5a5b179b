' Builds an on-screen report of documentation expiry dates for boats, optionally filtered by one
' client and/or one boat, and colors each date by how close it is to a chosen date. The user
' enables a filter checkbox and picks a record through a search control; the pick puts the code in
' Text and the numeric id in Tag. btnConsultar_Click validates the filters, then
' CargaGrillaDetalle queries Embarcaciones, binds the DataTable to ugDetalle, colors the date
' cells and applies FormatearGrilla. Printing and the Excel/PDF exports work on whatever ugDetalle
' currently holds. _publicos is created in OnLoad and must exist before any search button is used.
Imports Brivitia.Win
Imports Brivitia.Controles
Imports Brivitia.CysaBex.Cliente
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Documents.Excel
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Public Class InfVencimientoDocumentacion
    Inherits BaseForm

    ''' <summary>
    ''' Created in OnLoad and used by the search handlers to set up each search control's result
    ''' grid; it is Nothing until the form has loaded.
    ''' </summary>
    Private _publicos As Publicos
    Public ConsultarAutomaticamente As Boolean = False
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            _publicos = New Publicos
            cmbVencidos.Items.Insert(0, "TODOS")
            cmbVencidos.Items.Insert(1, "VENCIDOS")
            cmbVencidos.Items.Insert(2, "NO VENC.")
            cmbVencidos.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' F5 runs the same path as the refresh toolbar button, including its wait cursor and record
    ''' count.
    ''' </summary>
    Private Sub InfRetiroEmbarcaciones_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then Me.tsbRefrescar_Click(Me.tsbRefrescar, New EventArgs)
    End Sub

    ''' <summary>
    ''' Refresh clears both filters and empties the bound table, so the count shown afterwards is
    ''' normally "0 Registros".
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            RefrescarDatosGrilla()
            tssRegistros.Text = ugDetalle.Rows.Count.ToString + " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            ' With no rows there is nothing to preview, so the dialog is not opened.
            If Me.ugDetalle.Rows.Count = 0 Then Exit Sub

            ' Each active filter adds a " / "-prefixed segment; a client with code 15 yields " /
            ' Cliente: 15 - " followed by the name shown in the name box.
            Dim strFiltros As String = String.Empty

            If chbCliente.Checked Then
                strFiltros &= " / " & "Cliente: " & bscCodigoCliente.Text & " - " & bscNombreCliente.Text
            End If
            If chbEmbarcacion.Checked Then
                strFiltros &= " / " & "Embarcacion: " & bscCodigoEmbarcacion.Text & " - " & bscNombreEmbarcacion.Text
            End If

            ' Header layout: company name, a blank line, the form caption, a blank line, then the
            ' filter segments (empty when no filter is on).
            Dim Titulo As String = Publicos.NombreEmpresa _
            & System.Environment.NewLine & System.Environment.NewLine & Me.Text _
            & System.Environment.NewLine & System.Environment.NewLine & strFiltros

            Me.UltraPrintPreviewDialog1.Document = Me.UltraGridPrintDocument1
            Me.UltraGridPrintDocument1.Header.TextCenter = Titulo
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' Margins are in hundredths of an inch; the bottom margin is twice the others, and the
            ' footer prints in that area.
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            Me.UltraGridPrintDocument1.DefaultPageSettings.Landscape = True

            ' Only the centre footer cell is set here; the right cell gets the page number in
            ' UltraGridPrintDocument1_PagePrinting.
            Me.UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")
            Me.UltraPrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unchecking clears both boxes and the id in Tag, so a later query neither validates nor sends
    ''' a stale client; checking re-enables the boxes that CargarCliente disabled after a previous
    ''' pick.
    ''' </summary>
    Private Sub chbCliente_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
    Handles chbCliente.CheckedChanged
        bscCodigoCliente.Enabled = chbCliente.Checked
        bscNombreCliente.Enabled = chbCliente.Checked

        If chbCliente.Checked Then
            bscCodigoCliente.Focus()
        Else
            bscCodigoCliente.Text = String.Empty
            bscCodigoCliente.Tag = Nothing
            bscNombreCliente.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Text that is not a number leaves codigo at 0 because TryParse fails, and that 0 is what gets
    ''' sent to GetFiltradoPorCodigo.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Try
            Dim objClientes As New CysaBex.Cliente.Clientes
            _publicos.PreparaGrillaClientes(bscCodigoCliente)
            Dim codigo As Long = 0
            Long.TryParse(bscCodigoCliente.Text, codigo)
            bscCodigoCliente.Datos = objClientes.GetFiltradoPorCodigo(codigo, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' FilaDevuelta is Nothing when the search closes without a pick; in that case the current
    ''' selection is left untouched.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarCliente(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
        Try
            Dim objClientes As New CysaBex.Cliente.Clientes
            _publicos.PreparaGrillaClientes(bscNombreCliente)
            bscNombreCliente.Datos = objClientes.GetFiltradoPorNombre(bscNombreCliente.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreCliente.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarCliente(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same enable/clear logic as the client filter, applied to the boat search boxes and their
    ''' Tag.
    ''' </summary>
    Private Sub chbEmbarcacion_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbEmbarcacion.CheckedChanged
        bscCodigoEmbarcacion.Enabled = Me.chbEmbarcacion.Checked
        bscNombreEmbarcacion.Enabled = Me.chbEmbarcacion.Checked

        If Me.chbEmbarcacion.Checked Then
            bscCodigoEmbarcacion.Focus()
        Else
            bscCodigoEmbarcacion.Text = String.Empty
            bscCodigoEmbarcacion.Tag = Nothing
            bscNombreEmbarcacion.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Unlike the client code search, the boat code search passes the typed text as-is to
    ''' GetPorCodigo, with no numeric parse.
    ''' </summary>
    Private Sub bscCodigoEmbarcacion_BuscadorClick() Handles bscCodigoEmbarcacion.BuscadorClick
        Try
            Dim objEmbarcaciones As New CysaBex.Cliente.Embarcaciones
            Dim objBuscar As New Brivitia.Entidades.Buscar
            _publicos.PreparaGrillaEmbarcaciones(bscCodigoEmbarcacion)
            objBuscar.Columna = ""
            bscCodigoEmbarcacion.Datos = objEmbarcaciones.GetPorCodigo(bscCodigoEmbarcacion.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoEmbarcacion_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoEmbarcacion.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarEmbarcacion(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorClick() Handles bscNombreEmbarcacion.BuscadorClick
        Try
            Dim objEmbarcaciones As New CysaBex.Cliente.Embarcaciones
            _publicos.PreparaGrillaEmbarcaciones(bscNombreEmbarcacion)
            bscNombreEmbarcacion.Datos = objEmbarcaciones.GetFiltradoPorNombre(bscNombreEmbarcacion.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreEmbarcacion.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarEmbarcacion(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Both checks use the code box text, which CargarCliente and CargarEmbarcacion fill together
    ''' with the id in Tag. An active filter with no code stops here before any query runs.
    ''' </summary>
    Sub btnConsultar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try
            If Me.chbCliente.Checked And bscCodigoCliente.Text.Length = 0 Then
                MessageBox.Show("ATENCION: NO seleccionó un Cliente aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscCodigoCliente.Focus()
                Exit Sub
            End If
            If Me.chbEmbarcacion.Checked And bscCodigoEmbarcacion.Text.Length = 0 Then
                MessageBox.Show("ATENCION: NO seleccionó una Embarcación aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscCodigoEmbarcacion.Focus()
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            CargaGrillaDetalle()

            ' The cursor is reset before the "no records" message so the dialog is not shown under
            ' the wait cursor; the Finally resets it again on every path.
            If ugDetalle.Rows.Count > 0 Then
                Me.btnConsultar.Focus()
            Else
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la seleccion !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            ' Any failure while loading, including one rethrown from CargaGrillaDetalle, leaves
            ' the counter at zero.
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub chkExpandAll_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkExpandAll.CheckedChanged
        If (chkExpandAll.Checked) Then
            ' Passing True expands or collapses rows recursively, so child band rows are included
            ' as well.
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If

    End Sub

    ''' <summary>
    ''' The default file name is the form's Name plus ".xls", and the Excel97To2003 format matches
    ''' that extension. A blank name or a cancelled dialog exports nothing.
    ''' </summary>
    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            Me.sfdExportar.FileName = Me.Name & ".xls"
            Me.sfdExportar.Filter = "Archivos excel|*.xls"
            If Me.sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                Me.UltraGridExcelExporter1.Export(Me.ugDetalle, sfdExportar.FileName, WorkbookFormat.Excel97To2003)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the Excel export, but it writes a PDF through the document exporter.
    ''' </summary>
    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            Me.sfdExportar.FileName = Me.Name & ".pdf"
            Me.sfdExportar.Filter = "Archivos pdf|*.pdf"
            If Me.sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                Me.UltraGridDocumentExporter1.Export(Me.ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Raised once per printed page, so PageNumber here is the number of the page about to print.
    ''' </summary>
    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        '  Set the text in the right cell of the footer.
        UltraGridPrintDocument1.Footer.TextRight = "Página: " & Me.UltraGridPrintDocument1.PageNumber.ToString

    End Sub

#Region "Métodos Privados"
    ''' <summary>
    ''' Column names must exist in the search result row. The id is stored as a string in Tag and
    ''' later converted to Long in CargaGrillaDetalle. Disabling both boxes locks the pick until the
    ''' filter checkbox is cleared.
    ''' </summary>
    Private Sub CargarEmbarcacion(ByVal dr As DataGridViewRow)
        Me.bscCodigoEmbarcacion.Text = dr.Cells("CodigoEmbarcacion").Value.ToString()
        Me.bscCodigoEmbarcacion.Tag = dr.Cells("IdEmbarcacion").Value.ToString()
        Me.bscNombreEmbarcacion.Text = dr.Cells("NombreEmbarcacion").Value.ToString()
        bscCodigoEmbarcacion.Enabled = False
        bscNombreEmbarcacion.Enabled = False
    End Sub
    ''' <summary>
    ''' Client counterpart of CargarEmbarcacion, with the same column-name requirement, Tag handling
    ''' and locking.
    ''' </summary>
    Private Sub CargarCliente(ByVal dr As DataGridViewRow)
        Me.bscCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString()
        Me.bscCodigoCliente.Tag = dr.Cells("IdCliente").Value.ToString()
        Me.bscNombreCliente.Text = dr.Cells("NombreCliente").Value.ToString()
        bscCodigoCliente.Enabled = False
        bscNombreCliente.Enabled = False
    End Sub

    ''' <summary>
    ''' Setting the checkboxes to False runs their CheckedChanged handlers, which clear the search
    ''' boxes and Tags. Clearing rows on the existing DataTable keeps its columns; the cast fails if
    ''' DataSource is anything other than a DataTable.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        Me.chbCliente.Checked = False
        Me.chbEmbarcacion.Checked = False
        If Me.ugDetalle.DataSource IsNot Nothing Then
            CType(Me.ugDetalle.DataSource, DataTable).Rows.Clear()
        End If
    End Sub

    ''' <summary>
    ''' An id of 0 is sent for any filter that is off. The Tag string is converted implicitly to
    ''' Long when assigned.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Try
            Dim objEmbarcacion As New Cliente.Embarcaciones
            Dim IdCliente As Long = 0
            Dim IdEmbarcacion As Long = 0
            Dim DesdeOperacion As String = String.Empty

            If Me.chbCliente.Checked Then
                IdCliente = CType(bscCodigoCliente.Tag, String)
            End If

            If Me.chbEmbarcacion.Checked Then
                IdEmbarcacion = CType(bscCodigoEmbarcacion.Tag, String)
            End If

            Dim dtCertificadosOperacion As DataTable
            Dim Vencidos As Nullable(Of Boolean) = Nothing
            If Me.cmbVencidos.SelectedItem.Equals("TODOS") Then
                Vencidos = Nothing
            ElseIf Me.cmbVencidos.SelectedItem.Equals("VENCIDOS") Then
                Vencidos = True
            Else
                Vencidos = False
            End If
            dtCertificadosOperacion = objEmbarcacion.GetInformeEnvioMasivoDeVencimientos(IdCliente, IdEmbarcacion, dtpVto.Value, dtpVto.Value, dtpVto.Value, dtpVto.Value, dtpVto.Value, Brivitia.Win.Publicos.ConfiguraciónMail, Vencidos, "TODOS")
            Me.ugDetalle.DataSource = dtCertificadosOperacion

            ' Each alert threshold is the chosen date D plus a configured number of days; with a
            ' setting of 30, dates from D up to D+29 fall in the warning band.
            Dim alerta_carnet_timonel As Date = dtpVto.Value.Date.AddDays(Publicos.DiasAlertaVencimientoCarnetTimonel)
            Dim alerta_elem_seg As Date = dtpVto.Value.Date.AddDays(Publicos.DiasAlertaVencimientoElementosSeguridad)
            Dim alerta_tramiteMET As Date = dtpVto.Value.Date.AddDays(Publicos.DiasAlertaVencimientoMatriculaTramite)
            ' Coloring runs after binding because it needs ugDetalle.Rows, which only exists once
            ' DataSource is set.
            For Each rowGrilla As UltraGridRow In Me.ugDetalle.Rows
                CambiarColorCelda(rowGrilla.Cells("FechaVtoCarnet"), alerta_carnet_timonel)
                CambiarColorCelda(rowGrilla.Cells("FechaVtoElemSeguridad"), alerta_elem_seg)
                CambiarColorCelda(rowGrilla.Cells("FechaVtoMatricTramite"), alerta_tramiteMET)
                ' The policy date uses D itself as its threshold, so it can only be red (before D)
                ' or uncolored, never yellow.
                CambiarColorCelda(rowGrilla.Cells("FechaVtoPoliza"), dtpVto.Value.Date)
            Next
            ' Formatting is reapplied on every load, since binding a new table can reset column
            ' settings.
            FormatearGrilla()
            tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString + " Registros"
        Catch ex As Exception
            ' A bare Throw keeps the original stack trace; btnConsultar_Click catches it and shows
            ' the message, while Finally still restores the cursor.
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' All columns become read-only. Each of the five date columns is hidden when its configuration
    ''' flag is off, and Item throws if the returned table lacks one of those column names.
    ''' </summary>
    Private Sub FormatearGrilla()
        Dim band As UltraGridBand = Me.ugDetalle.DisplayLayout.Bands(0)
        Dim col As UltraGridColumn
        Dim columnas As ColumnEnumerator = band.Columns.GetEnumerator
        While columnas.MoveNext
            col = columnas.Current
            col.CellActivation = Activation.NoEdit
        End While
        band.Columns.Item("FechaVtoMatricTramite").Hidden = Not Brivitia.CysaBex.Reglas.Publicos.ControlaVtoMatriculaET
        band.Columns.Item("FechaVtoCarnet").Hidden = Not Brivitia.CysaBex.Reglas.Publicos.ControlaVtoCarnet
        band.Columns.Item("FechaVtoElemSeguridad").Hidden = Not Brivitia.CysaBex.Reglas.Publicos.ControlaVtoElementosSeguridad
        band.Columns.Item("FechaVtoPoliza").Hidden = Not Brivitia.CysaBex.Reglas.Publicos.ControlaVtoPoliza
        band.Columns.Item("FechaVencimientoMatricula").Hidden = Not Brivitia.CysaBex.Reglas.Publicos.ControlaVtoMatricula
    End Sub
    ''' <summary>
    ''' Empty (DBNull) cells are not changed. Example with chosen date D and threshold D+30: a date
    ''' before D turns red on white, D+10 turns yellow on black, and D+30 or later gets the default
    ''' colors. Date.Parse reads the value's text using the current culture.
    ''' </summary>
    Private Sub CambiarColorCelda(ByVal celda As UltraGridCell, ByVal fechaAlerta As Date)
        If Not IsDBNull(celda.Value) Then
            Dim fechaValor As Date = Date.Parse(celda.Value.ToString)
            If fechaValor < dtpVto.Value.Date Then
                CambiarColorCelda(celda, Color.Red, Color.White)
            ElseIf fechaValor < fechaAlerta Then
                CambiarColorCelda(celda, Color.Yellow, Color.Black)
            Else
                ' Nothing for a Color is Color.Empty, which removes the override so the cell falls
                ' back to its normal appearance.
                CambiarColorCelda(celda, Nothing, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the active appearance as well as the normal one, so the color stays visible while the
    ''' cell has focus.
    ''' </summary>
    Private Sub CambiarColorCelda(ByVal celda As UltraGridCell, ByVal backcolor As Color, ByVal foreColor As Color)
        celda.Appearance.BackColor = backcolor
        celda.Appearance.ForeColor = foreColor
        celda.ActiveAppearance.BackColor = backcolor
        celda.ActiveAppearance.ForeColor = foreColor
    End Sub
#End Region

End Class

' This form lets the user optionally filter by a client and/or a vessel, load the matching vessel
' records into ugDetalle, tick rows in a boolean selection column, and write the ticked rows to an
' Excel file. The lookup controls fill the filter fields through CargarCliente and
' CargarEmbarcacion, which store the record id in the code control's Tag. CargaGrillaDetalle reads
' those Tags to fetch dtDetalle. Cell edits, bulk mark actions and the main-grid Excel export call
' AgregarNovedadesSeleccionadas, which copies the ticked rows into ugDetalleBack, and
' tsdGenerarArchivo exports that grid to the path chosen with the browse button. The generate
' button is enabled only after a query returns rows, and a refresh or a new query turns it off
' again.
Imports System.Text
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.Win.Extensiones

Public Class ExportEmbarcacionePrefectura
    Inherits BaseForm

#Region "Atributos"

    ''' <summary>
    ''' Created in OnLoad and used by every lookup handler to prepare its grid, so those handlers
    ''' assume OnLoad has already run.
    ''' </summary>
    Dim _publicos As Publicos
    ''' <summary>
    ''' Serves as a cell key and, in AgregarNovedadesSeleccionadas, as a complete DataTable.Select
    ''' filter expression, which keeps only the rows where this boolean column is True.
    ''' </summary>
    Private Const selecColumnName As String = "Envio"
    ''' <summary>
    ''' Holds the last query result bound to ugDetalle. It stays Nothing until the first successful
    ''' query, and until then AgregarNovedadesSeleccionadas does nothing.
    ''' </summary>
    Private dtDetalle As DataTable

#End Region

#Region "Metodos"

    ''' <summary>
    ''' Carga cualquier inicialización necesaria para el buen funcionamiento del formulario.
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            _publicos = New Publicos
            ' Hides the three detail columns. CargaGrillaDetalle calls this again after each
            ' rebinding so the columns stay hidden for the new data.
            FormatearGrilla()
            _publicos.CargaComboDesdeEnum(cmbTodos, GetType(Brivitia.CysaBex.Reglas.Publicos.TodosEnum),
                                          False, False, False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Procesa las acciones a realizar cuando se presiona una tecla
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <param name="keyData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' F5 acts as a shortcut for the refresh button. Returning True marks the key as handled,
        ' so it is not passed on to the focused control.
        If (keyData = Keys.F5) Then
            tsbRefrescar.PerformClick()
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If

    End Function
#Region "Filtro"

    ''' <summary>
    ''' Al hacer check sobre el filtro de cliente
    ''' se habilita o no el csombo del cliente
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chbCliente_CheckedChanged(sender As Object, e As EventArgs) Handles chbCliente.CheckedChanged

        ' Both client lookup controls are enabled only while the filter is checked.
        Me.bscCodigoCliente.Enabled = Me.chbCliente.Checked
        Me.bscNombreCliente.Enabled = Me.chbCliente.Checked

        If Me.chbCliente.Checked Then
            Me.bscCodigoCliente.Focus()
        Else
            ' Unchecking clears the text and the Tag, so re-checking starts empty and the
            ' empty-text check in btnConsultar_Click forces a new selection before a query.
            Me.bscCodigoCliente.Text = String.Empty
            Me.bscNombreCliente.Text = String.Empty
            Me.bscCodigoCliente.Tag = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Se habilita o no el campo de embarcación del filtro
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chbEmbarcacion_CheckedChanged(sender As Object, e As EventArgs) Handles chbEmbarcacion.CheckedChanged

        ' Mirrors the client filter: it enables the vessel lookups only while checked and clears
        ' text and Tag when unchecked.
        Me.bscCodigoEmbarcacion.Enabled = Me.chbEmbarcacion.Checked
        Me.bscNombreEmbarcacion.Enabled = Me.chbEmbarcacion.Checked
        If (Me.chbEmbarcacion.Checked) Then
            Me.bscCodigoEmbarcacion.Focus()
        Else
            Me.bscCodigoEmbarcacion.Text = String.Empty
            Me.bscNombreEmbarcacion.Text = String.Empty
            Me.bscCodigoEmbarcacion.Tag = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Searches clients by code. TryParse leaves nroCliente at 0 for empty or non-numeric text, so
    ''' "abc" sends 0 while "125" sends 125.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Try
            Dim objReglasCliente As New Cliente.Clientes

            _publicos.PreparaGrillaClientes(bscCodigoCliente)
            Dim nroCliente As Int64 = 0
            Int64.TryParse(bscCodigoCliente.Text, nroCliente)

            bscCodigoCliente.Datos = objReglasCliente.GetFiltradoPorCodigo(nroCliente, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Ignores a null returned row. Otherwise it copies the row into the client filter fields and
    ''' moves focus to the query button.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorSeleccion(sender As Object, e As Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try
            If (e.FilaDevuelta IsNot Nothing) Then
                CargarCliente(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Searches by name and passes the typed text unchanged.
    ''' </summary>
    Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
        Try
            Dim objReglasCliente As New Cliente.Clientes

            _publicos.PreparaGrillaClientes(bscNombreCliente)
            bscNombreCliente.Datos = objReglasCliente.GetFiltradoPorNombre(bscNombreCliente.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorSeleccion(sender As Object, e As Controles.BuscadorEventArgs) Handles bscNombreCliente.BuscadorSeleccion
        Try
            If (e.FilaDevuelta IsNot Nothing) Then
                CargarCliente(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the client code lookup, this passes the typed vessel code as text without numeric
    ''' parsing.
    ''' </summary>
    Private Sub bscCodigoEmbarcacion_BuscadorClick() Handles bscCodigoEmbarcacion.BuscadorClick
        Try
            Dim objReglasEmbarcacion As New Cliente.Embarcaciones
            Dim objEnidadBuscar As New Buscar
            _publicos.PreparaGrillaEmbarcaciones(bscCodigoEmbarcacion)
            objEnidadBuscar.Columna = String.Empty
            bscCodigoEmbarcacion.Datos = objReglasEmbarcacion.GetPorCodigo(bscCodigoEmbarcacion.Text)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    Private Sub bscCodigoEmbarcacion_BuscadorSeleccion(sender As Object, e As Controles.BuscadorEventArgs) Handles bscCodigoEmbarcacion.BuscadorSeleccion
        Try
            If (e.FilaDevuelta IsNot Nothing) Then
                CargarEmbarcacion(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Searches vessels by name and passes the typed text unchanged.
    ''' </summary>
    Private Sub bscNombreEmbarcacion_BuscadorClick() Handles bscNombreEmbarcacion.BuscadorClick
        Try
            Dim reglasEmbarcaciones As New Cliente.Embarcaciones
            _publicos.PreparaGrillaEmbarcaciones(bscNombreEmbarcacion)
            bscNombreEmbarcacion.Datos = reglasEmbarcaciones.GetFiltradoPorNombre(bscNombreEmbarcacion.Text)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorSeleccion(sender As Object, e As Controles.BuscadorEventArgs) Handles bscNombreEmbarcacion.BuscadorSeleccion
        Try
            If (e.FilaDevuelta IsNot Nothing) Then
                CargarEmbarcacion(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the query with the active filters and binds the result. An unchecked filter contributes
    ''' 0 as its id. If a filter is checked but its Tag was never set, Tag.ToString throws and the
    ''' catch path empties the grid.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Try
            Dim reglas As New Reglas.Embarcaciones
            Dim idClientes As Int64 = 0
            Dim idEmbarcaciones As Int64 = 0

            ' For example, with the client filter checked and Tag "42" and the vessel filter
            ' unchecked, the call becomes GetEmbarcacionPrefectura(42, 0).
            If (Me.chbCliente.Checked) Then idClientes = Int64.Parse(Me.bscCodigoCliente.Tag.ToString())
            If (Me.chbEmbarcacion.Checked) Then idEmbarcaciones = Int64.Parse(Me.bscCodigoEmbarcacion.Tag.ToString())

            ' Kept in a field so that AgregarNovedadesSeleccionadas filters the same table the
            ' grid edits.
            dtDetalle = reglas.GetEmbarcacionPrefectura(idClientes, idEmbarcaciones)
            ugDetalle.DataSource = dtDetalle
            FormatearGrilla()
            ' Rebuilds ugDetalleBack from the new result, so selection values already present in
            ' the returned data are reflected there at once.
            AgregarNovedadesSeleccionadas()
            tssRegistros.Text = ugDetalle.Rows.Count.ToString() + " Registros"
        Catch ex As Exception
            ' On failure, it empties the table currently bound (keeping the binding and its
            ' columns) and resets the counter.
            If ugDetalle.DataSource IsNot Nothing Then DirectCast(ugDetalle.DataSource, DataTable).Rows.Clear()
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Columns are looked up by key, so the query result must contain all three in band 0.
    ''' </summary>
    Private Sub FormatearGrilla()
        With Me.ugDetalle.DisplayLayout.Bands(0)
            .Columns("NombreMarca").Hidden = True
            .Columns("NombreModelo").Hidden = True
            .Columns("Observacion").Hidden = True
        End With

    End Sub
    ''' <summary>
    ''' The back grid also hides the selection column, because it only ever holds ticked rows.
    ''' </summary>
    Private Sub FormatearGrillaBack()
        With Me.ugDetalleBack.DisplayLayout.Bands(0)
            .Columns(selecColumnName).Hidden = True
            .Columns("NombreMarca").Hidden = True
            .Columns("NombreModelo").Hidden = True
            .Columns("Observacion").Hidden = True
        End With

    End Sub

    ''' <summary>
    ''' Copies code and name into both vessel lookups and the id string into the code control's Tag,
    ''' which CargaGrillaDetalle parses later. Both controls are then disabled, and unchecking and
    ''' re-checking the filter re-enables them for a new pick. The returned row must have these
    ''' named cells.
    ''' </summary>
    Private Sub CargarEmbarcacion(dr As DataGridViewRow)

        Me.bscCodigoEmbarcacion.Text = dr.Cells("CodigoEmbarcacion").Value.ToString()
        Me.bscNombreEmbarcacion.Text = dr.Cells("NombreEmbarcacion").Value.ToString()

        Me.bscCodigoEmbarcacion.Tag = dr.Cells("IdEmbarcacion").Value.ToString()
        Me.bscCodigoEmbarcacion.Enabled = False
        Me.bscNombreEmbarcacion.Enabled = False

    End Sub

    ''' <summary>
    ''' Same as CargarEmbarcacion for the client: the id goes into the Tag of bscCodigoCliente, and
    ''' both lookups are locked after selection.
    ''' </summary>
    Private Sub CargarCliente(dr As DataGridViewRow)

        Me.bscCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString()
        Me.bscNombreCliente.Text = dr.Cells("NombreCliente").Value.ToString()

        Me.bscCodigoCliente.Tag = dr.Cells("IdCliente").Value.ToString()
        Me.bscCodigoCliente.Enabled = False
        Me.bscNombreCliente.Enabled = False

    End Sub

    Private Sub CargarEmbarcaciones()
        Try

            Dim objReglas As New Reglas.Embarcaciones
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Refresh clears the filters and the rows, so the counter shows 0, and disables file
    ''' generation until a new query returns rows.
    ''' </summary>
    Private Sub tsbRefrescar_Click(sender As Object, e As EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            RefrescarDatosGrilla()
            tssRegistros.Text = ugDetalle.Rows.Count.ToString() + " Registros"
            tsdGenerarArchivo.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Setting Checked to False raises the CheckedChanged handlers, which also clear the lookup
    ''' texts and Tags. Only the rows of the bound table are cleared, and its columns remain.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()

        Me.chbCliente.Checked = False
        Me.chbEmbarcacion.Checked = False

        If ugDetalle.DataSource IsNot Nothing Then
            DirectCast(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

    End Sub

    Private Sub tsbImprimir_Click(sender As Object, e As EventArgs) Handles tsbImprimir.Click
        Try

            ' Printing an empty grid does nothing.
            If ugDetalle.Rows.Count = 0 Then
                Return
            End If

            ' Index 0 is a newline, so the header reads company name, blank line, form title,
            ' blank line, then the filter text from CargarFiltrosImpresion.
            Dim strHeader As String = String.Format("{1}{0}{0}{2}{0}{0}{3}", Environment.NewLine, Publicos.NombreEmpresa, Me.Text, CargarFiltrosImpresion())
            UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1
            UltraGridPrintDocument1.Header.TextCenter = strHeader
            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            'Establecemos los margenes
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            ' PageSettings margins are in hundredths of an inch, so the sides and top are 0.2 in
            ' and the bottom is 0.4 in.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40

            UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            ' The footer carries the print date formatted as day/month/year.
            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " + Date.Today.ToString("dd/MM/yyyy")

            UltraPrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' Refreshes the back grid before exporting ugDetalle, with the form name as the suggested file
    ''' name and the active filters as text.
    ''' </summary>
    Private Sub tsmiAExcel_Click(sender As Object, e As EventArgs) Handles tsmiAExcel.Click
        Try
            AgregarNovedadesSeleccionadas()
            Me.ugDetalle.Exportar(Me.Name + ".xls", Me.Text, UltraGridExcelExporter1, CargarFiltrosImpresion())
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#Region "Acciones sobre la grilla detalle"

    ''' <summary>
    ''' UpdateData first commits any pending cell edit to dtDetalle. Without it, a checkbox just
    ''' clicked could still be missing from the table when Select runs. Clone copies only the
    ''' schema, and the rows Select returns go into that copy. Each call binds a fresh table to the
    ''' back grid, so 10 rows with 3 ticked yield a back grid of 3 rows.
    ''' </summary>
    Private Sub AgregarNovedadesSeleccionadas()
        Me.ugDetalle.UpdateData()

        If Me.dtDetalle IsNot Nothing Then
            Dim dtTemp = Me.dtDetalle.Clone()
            dtTemp.ImportRowRange(Me.dtDetalle.Select(selecColumnName))
            Me.ugDetalleBack.DataSource = dtTemp
            FormatearGrillaBack()
        End If
    End Sub

    Private Sub tsmiAPDF_Click(sender As Object, e As EventArgs) Handles tsmiAPDF.Click

        Try
            ' Exports the full ugDetalle to PDF, not only the ticked rows.
            Me.ugDetalle.Exportar(Me.Name + ".pdf", Me.Text, UltraGridDocumentExporter1, CargarFiltrosImpresion())
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub tsbPreferencias_Click(sender As Object, e As EventArgs) Handles tsbPreferencias.Click
        Try
            ' Opens the preferences dialog for ugDetalle, and Using disposes it when the dialog
            ' closes.
            Using frm As New Preferencias(Me.ugDetalle, True)
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#End Region

    Private Sub tsbSalir_Click(sender As Object, e As EventArgs) Handles tsbSalir.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Builds the filter text used in print and export headers, and returns an empty string when no
    ''' filter is checked.
    ''' </summary>
    Private Function CargarFiltrosImpresion() As String
        Dim sbFiltros As New StringBuilder
        With sbFiltros
            If Me.chbCliente.Checked Then
                .AppendFormat("Cliente: {0} - {1} - ", Me.bscCodigoCliente.Text, Me.bscNombreCliente.Text)
            End If
            If chbEmbarcacion.Checked Then
                .AppendFormat("Embarcacion: {0} - {1} - ", Me.bscCodigoEmbarcacion.Text, Me.bscNombreEmbarcacion.Text)
            End If
        End With

        ' Trim removes the outer spaces and then Trim("-"c) removes the final dash. "Cliente: 15 -
        ' Acme - " becomes "Cliente: 15 - Acme ", with one trailing space left.
        Return sbFiltros.ToString().Trim().Trim("-"c)
    End Function

    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        ' Disabled up front, so a failed, empty or rejected query leaves file generation off.
        tsdGenerarArchivo.Enabled = False
        Try
            ' Validation checks only the lookup text, not the Tag that CargaGrillaDetalle actually
            ' parses.
            If (Me.chbCliente.Checked And Me.bscCodigoCliente.Text.Length = 0) Then
                MessageBox.Show("ATENCION: NO seleccionó un Cliente aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.bscCodigoCliente.Focus()
                Return
            End If
            If (Me.chbEmbarcacion.Checked And Me.bscCodigoEmbarcacion.Text.Length = 0) Then
                MessageBox.Show("ATENCION: NO seleccionó una Embarcación aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.bscCodigoEmbarcacion.Focus()
                Return
            End If

            Me.Cursor = Cursors.WaitCursor
            CargaGrillaDetalle()
            ' File generation is enabled only when the query returned at least one row.
            If (ugDetalle.Rows.Count > 0) Then
                btnConsultar.Focus()
                tsdGenerarArchivo.Enabled = True
            Else
                ' The cursor is reset before the message box so the wait cursor does not show
                ' while the box is open.
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la seleccion !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Applies the chosen bulk action to the selection column. After a mark or unmark action, the
    ''' combo switches to its opposite, so repeated clicks alternate. The invert actions leave the
    ''' combo unchanged.
    ''' </summary>
    Private Sub btnTodos_Click(sender As Object, e As EventArgs) Handles btnTodos.Click
        Try
            If cmbTodos.SelectedValue IsNot Nothing AndAlso TypeOf (cmbTodos.SelectedValue) Is Reglas.Publicos.TodosEnum Then
                Me.Cursor = Cursors.WaitCursor
                Select Case CType(cmbTodos.SelectedValue, Reglas.Publicos.TodosEnum)
                    Case Reglas.Publicos.TodosEnum.MararTodos
                        MarcarDesmarcar(True, Me.ugDetalle.Rows.ToArray())
                        cmbTodos.SelectedValue = Reglas.Publicos.TodosEnum.DesmarcarTodos
                    Case Reglas.Publicos.TodosEnum.DesmarcarTodos
                        MarcarDesmarcar(False, Me.ugDetalle.Rows.ToArray())
                        cmbTodos.SelectedValue = Reglas.Publicos.TodosEnum.MararTodos
                    Case Reglas.Publicos.TodosEnum.MarcarFiltrados
                        ' The filtered variants touch only rows that pass the grid's current
                        ' filters, excluding group-by rows.
                        MarcarDesmarcar(True, ugDetalle.Rows.GetFilteredInNonGroupByRows)
                        cmbTodos.SelectedValue = Reglas.Publicos.TodosEnum.DesmarcarFiltrados
                    Case Reglas.Publicos.TodosEnum.DesmarcarFiltrados
                        MarcarDesmarcar(False, ugDetalle.Rows.GetFilteredInNonGroupByRows)
                        cmbTodos.SelectedValue = Reglas.Publicos.TodosEnum.MarcarFiltrados
                    Case Reglas.Publicos.TodosEnum.InvertirMarcasTodos
                        MarcarDesmarcar(Nothing, Me.ugDetalle.Rows.ToArray())
                    Case Reglas.Publicos.TodosEnum.InvertirMarcasFiltrados
                        MarcarDesmarcar(Nothing, ugDetalle.Rows.GetFilteredInNonGroupByRows)
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
            ' Commits the changed cell values to the bound table even when an action failed part
            ' way.
            ugDetalle.UpdateData()
        End Try
    End Sub

    ''' <summary>
    ''' A value of Nothing means invert each row's current mark. CBool throws on a DBNull cell, and
    ''' btnTodos_Click reports that exception. The back grid is rebuilt once after the loop rather
    ''' than per row.
    ''' </summary>
    Private Sub MarcarDesmarcar(marcar As Boolean?, rows As Infragistics.Win.UltraWinGrid.UltraGridRow())
        For Each row In rows

            If marcar.HasValue Then
                row.Cells(selecColumnName).Value = marcar.Value
            Else
                'Invertir la columna seleccionado
                row.Cells(selecColumnName).Value = Not CBool(row.Cells(selecColumnName).Value)
            End If
        Next

        AgregarNovedadesSeleccionadas()
    End Sub

    ''' <summary>
    ''' Rebuilds the back grid on every cell change, so ticking a single checkbox updates the set
    ''' that will be exported.
    ''' </summary>
    Private Sub ugDetalle_CellChange(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles ugDetalle.CellChange
        Try
            AgregarNovedadesSeleccionadas()
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Only records the chosen path in the text box and writes no file. It suggests the form name
    ''' with .xls on the Desktop.
    ''' </summary>
    Private Sub btnExaminarComprobantes_Click(sender As Object, e As EventArgs) Handles btnExaminarComprobantes.Click
        Dim sfdExportar As New SaveFileDialog
        sfdExportar.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        sfdExportar.Filter = "Archivos Excel (*.xls)|*.xls|Todos los Archivos (*.*)|*.*"
        sfdExportar.FilterIndex = 1
        sfdExportar.RestoreDirectory = True
        sfdExportar.FileName = Me.Name & ".xls"

        ' A cancelled dialog leaves the previous path untouched.
        If sfdExportar.ShowDialog() = DialogResult.OK Then
            Try
                If sfdExportar.FileName <> "" Then
                    txtArchivoDestinoComprobantes.Text = sfdExportar.FileName
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes ugDetalleBack, meaning only the ticked rows, to the path chosen with the browse
    ''' button. An empty path only shows a warning and moves focus to the path box.
    ''' </summary>
    Private Sub tsdGenerarArchivo_Click(sender As Object, e As EventArgs) Handles tsdGenerarArchivo.Click

        Dim exporter As New Brivitia.Win.UltraGridExportarExcel(Me.UltraGridExcelExporter1, Publicos.NombreEmpresa)
        Try

            If String.IsNullOrEmpty(txtArchivoDestinoComprobantes.Text) Then
                MessageBox.Show("ATENCION: Debe seleccionar una ubicacion para el archivo resultado.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtArchivoDestinoComprobantes.Focus()
            Else
                Me.Cursor = Cursors.WaitCursor
                exporter.Exportar(txtArchivoDestinoComprobantes.Text, "", Me.ugDetalleBack, "", True)
                MessageBox.Show("Exportacion de archivo Exitosa.-", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
End Class

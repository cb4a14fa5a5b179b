''' <summary>
''' Runs an audit report of client records between two dates, optionally limited to one client, and
''' shows it in an Infragistics grid for printing or export. The Consultar button drives the flow:
''' CargaGrillaDetalle binds the table returned by GetAuditoriaClientes, FormatearGrilla sets up the
''' columns, and AnalizaCambiosGrilla colours the cells. The two client search boxes share one
''' selected client, which CargarDatosCliente stores as code text plus an IdCliente Tag that the
''' query later reads. RefrescarDatos resets every filter and empties the grid; it runs on load,
''' from the refresh button and on F5.
''' </summary>
Public Class InfAuditoriaClientes
    Inherits BaseForm
    ''' <summary>
    ''' Created in OnLoad before anything else runs; both client search handlers use it to prepare
    ''' their lookup grids, so a search before OnLoad finishes would hit Nothing.
    ''' </summary>
    Private _publicos As Publicos
    Private _estaCargando As Boolean = True

    ''' <summary>
    ''' Base loading runs first so the designer controls exist. _publicos is built before
    ''' RefrescarDatos. A failure here only shows a message and the form stays open.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicos = New Publicos()
            Call RefrescarDatos()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Forwards F5 to the refresh button handler so both paths share the same cursor and error
    ''' handling. The form only gets key events from a focused child control when KeyPreview is on.
    ''' </summary>
    Private Sub InfAuditoriaClientes_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' RefrescarDatos empties the bound table's rows, so the count shown afterwards reflects the
    ''' cleared grid. The Finally block restores the cursor even when the reset throws.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            RefrescarDatos()
            tssRegistros.Text = ugDetalle.Rows.Count.ToString & " Registros"
        Catch ex As System.Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' An empty grid prints nothing. Otherwise the page header holds the company name, the form
    ''' title, the date range and, when chosen, the client.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            If ugDetalle.Rows.Count = 0 Then
                Return
            End If

            Dim rangoFecha As String = String.Empty

            rangoFecha = "Rango de Fechas: desde el " & dtpDesde.Text & " hasta el " & dtpHasta.Text

            ' Either box counts as a selection because CargarDatosCliente fills both boxes
            ' whichever search was used. That is also why both texts are printed together as code
            ' and name.
            If bscCodigoCliente.Selecciono Or bscNombreCliente.Selecciono Then
                rangoFecha = rangoFecha & " / Cliente: " & bscCodigoCliente.Text.Trim & " - " & bscNombreCliente.Text.Trim
            End If

            Dim encabezado As String = Publicos.NombreEmpresa & Environment.NewLine & Environment.NewLine &
                                     Me.Text & Environment.NewLine & Environment.NewLine &
                                     rangoFecha

            ' A new preview dialog is made on every click and added to the form's components
            ' container, so it is disposed along with the form.
            Dim vistaPrevia As New Infragistics.Win.Printing.UltraPrintPreviewDialog(components) With {
                .AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink,
                .Name = "UltraPrintPreviewDialog1"
            }

            ' The print document is a single form component, so header and footer are set again on
            ' each print and always show the current filters.
            vistaPrevia.Document = UltraGridPrintDocument1

            vistaPrevia.Name = Me.Text
            UltraGridPrintDocument1.Header.TextCenter = encabezado
            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
            ''-- Margenes
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            ' PageSettings margins are in hundredths of an inch, so 20 is a fifth of an inch.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40

            UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            ' The left footer shows the current user's branch. The right footer is filled per page
            ' in UltraGridPrintDocument1_PagePrinting.
            UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " & Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre
            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & DateTime.Today.ToString("dd/MM/yyyy")

            ' The preview opens without blocking, as a child of the same MDI parent, so the report
            ' form stays usable.
            vistaPrevia.MdiParent = Me.MdiParent
            vistaPrevia.Show()
            vistaPrevia.Focus()

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The default file name is the form's Name with .xls. The Excel97To2003 workbook format
    ''' matches that extension. If the dialog is cancelled or the name is blank, nothing is written.
    ''' </summary>
    Private Sub tsmiAExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = ("Archivos excel|*.xls")
            If (sfdExportar.ShowDialog() = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim())) Then
                UltraGridExcelExporter1.Export(Me.ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            End If

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The same flow as the Excel export, but it writes the grid to a PDF file through the document
    ''' exporter.
    ''' </summary>
    Private Sub tsmiAPDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = ("Archivos pdf|*.pdf")
            If (sfdExportar.ShowDialog() = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim())) Then
                UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
            End If

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before each page is drawn, so the right footer always holds the page being printed
    ''' rather than the last one.
    ''' </summary>
    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        UltraGridPrintDocument1.Footer.TextRight = "Página: " & UltraGridPrintDocument1.PageNumber.ToString
    End Sub

    ''' <summary>
    ''' The dialog gets the live grid, so any layout changes apply straight to ugDetalle. Using
    ''' disposes the dialog when it closes.
    ''' </summary>
    Private Sub tsbPreferencias_Click(sender As Object, e As EventArgs) Handles tsbPreferencias.Click
        Try
            Using preferencia As New Preferencias(ugDetalle, True)
                preferencia.ShowDialog()
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checking this box snaps the range to the whole month of dtpDesde and locks both pickers.
    ''' Unchecking it only unlocks them and keeps the dates.
    ''' </summary>
    Private Sub chbMesCompleto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbMesCompleto.CheckedChanged
        Try
            If chbMesCompleto.Checked Then
                Dim fechaSal As DateTime
                ' For a start in the middle of a 30-day month: the start becomes day 1 at 00:00.
                ' Adding one month gives day 1 of the next month at 00:00, and taking one second
                ' off gives day 30 at 23:59:59.
                fechaSal = New Date(dtpDesde.Value.Year, dtpDesde.Value.Month, 1)
                dtpDesde.Value = fechaSal
                fechaSal = dtpDesde.Value.AddMonths(1)
                fechaSal = fechaSal.AddSeconds(-1)
                dtpHasta.Value = fechaSal
            End If

            dtpDesde.Enabled = Not chbMesCompleto.Checked
            dtpHasta.Enabled = Not chbMesCompleto.Checked

        Catch ex As Exception
            ' Unchecking here runs this handler again with Checked False, which re-enables both
            ' pickers after the error.
            chbMesCompleto.Checked = False
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Turning the filter off clears both texts and the Tag. CargaGrillaDetalle then sees an empty
    ''' code and sends 0 instead of parsing the Tag. Turning it on puts the cursor in the code box.
    ''' </summary>
    Private Sub chbCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbCliente.CheckedChanged
        bscNombreCliente.Enabled = chbCliente.Checked
        bscCodigoCliente.Enabled = chbCliente.Checked

        If chbCliente.Checked = False Then
            bscCodigoCliente.Text = ""
            bscCodigoCliente.Tag = ""
            bscNombreCliente.Text = ""
        Else
            bscCodigoCliente.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Fills the code search box's lookup with clients matching the typed code. A blank box sends
    ''' -1. Non-numeric text makes Int64.Parse throw, and the catch reports it.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Try
            Dim reglas As New Brivitia.CysaBex.Cliente.Clientes

            _publicos.PreparaGrillaClientes(Me.bscCodigoCliente)

            Dim codigo As Int64 = -1

            If bscCodigoCliente.Text.Trim.Length > 0 Then codigo = Int64.Parse(bscCodigoCliente.Text.Trim)

            bscCodigoCliente.Datos = reglas.GetFiltradoPorCodigo(codigo, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    ''' <summary>
    ''' A returned row fills both boxes and locks them, then moves focus to Consultar. On error the
    ''' full refresh clears the client filter and the grid.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarDatosCliente(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            tsbRefrescar.PerformClick()
        End Try
    End Sub

    ''' <summary>
    ''' Looks up clients by the trimmed name text, which may be empty. It prepares the lookup grid
    ''' through _publicos first, as the code search does.
    ''' </summary>
    Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
        Try
            _publicos.PreparaGrillaClientes(bscNombreCliente)
            Dim reglas As New Brivitia.CysaBex.Reglas.Clientes

            bscNombreCliente.Datos = reglas.GetFiltradoPorNombre(Me.bscNombreCliente.Text.Trim)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Works like the code selection handler, but an error here only shows the message and does not
    ''' reset the form.
    ''' </summary>
    Private Sub bscNombreCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreCliente.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarDatosCliente(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing is queried while the client filter is on but neither box holds a selected client.
    ''' This stops a query that would silently cover all clients.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try
            ''Ver si filtro cliente pero no lo selecciono debe capturar el error
            If chbCliente.Checked = True And bscCodigoCliente.Selecciono = False And bscNombreCliente.Selecciono = False Then
                MessageBox.Show("ATENCION: NO seleccionó un Cliente aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscCodigoCliente.Focus()
                Return
            End If

            ' The expand toggle is reset for the new data. Setting Checked to False fires its
            ' handler only if it was checked, which collapses the rows.
            chkExpandAll.Enabled = True
            chkExpandAll.Checked = False

            Me.Cursor = Cursors.WaitCursor

            ' The order matters. FormatearGrilla needs the columns created by binding the new
            ' table, and AnalizaCambiosGrilla needs the bound rows and the Modificado column. A
            ' missing column key throws, and the catch below then shows "0 Registros".
            CargaGrillaDetalle()
            FormatearGrilla()
            AnalizaCambiosGrilla()

            tssRegistros.Text = ugDetalle.Rows.Count.ToString & " Registros"
            If ugDetalle.Rows.Count > 0 Then
                btnConsultar.Focus()
            Else
                ' The cursor is reset before the message box so the dialog does not show under a
                ' wait cursor.
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la seleccion !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As System.Exception
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub chkExpandAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If (chkExpandAll.Checked) Then
            ' Passing True also expands or collapses rows in any child bands.
            Me.ugDetalle.Rows.ExpandAll(True)
        Else
            Me.ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub
    ''' <summary>
    ''' The selection is drawn as a SystemColors.Highlight overlay, and band 0 turns off its
    ''' selected and active appearances. This keeps the back colours set by AnalizaCambiosGrilla
    ''' visible on the active or selected row.
    ''' </summary>
    Private Sub ugDetalle_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        e.Layout.SelectionOverlayColor = SystemColors.Highlight

        Dim b As Infragistics.Win.UltraWinGrid.UltraGridBand = e.Layout.Bands(0)
        b.Override.SelectedAppearancesEnabled = Infragistics.Win.DefaultableBoolean.False
        b.Override.ActiveAppearancesEnabled = Infragistics.Win.DefaultableBoolean.False

    End Sub

#Region "Funciones y Procedimientos Privados"

    ''' <summary>
    ''' The row comes from a search box and must have NombreCliente, CodigoCliente and IdCliente
    ''' cells. The Tag keeps IdCliente as text for CargaGrillaDetalle to parse. Both boxes stay
    ''' locked until chbCliente is unchecked and checked again.
    ''' </summary>
    Private Sub CargarDatosCliente(ByVal dr As DataGridViewRow)
        Me.bscNombreCliente.Text = dr.Cells("NombreCliente").Value.ToString
        Me.bscCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString
        Me.bscCodigoCliente.Tag = dr.Cells("IdCliente").Value.ToString

        Me.bscNombreCliente.Enabled = False
        Me.bscCodigoCliente.Enabled = False
    End Sub

    ''' <summary>
    ''' Sets the range to today from 00:00 to 23:59:59. Setting the check boxes to False fires their
    ''' handlers only when they were checked, which unlocks the pickers and clears the client boxes.
    ''' Only the rows are removed, so the table's columns and the grid layout stay. DirectCast
    ''' throws if the data source is not a DataTable.
    ''' </summary>
    Private Sub RefrescarDatos()
        dtpDesde.Value = Date.Today
        dtpHasta.Value = Date.Today.Date.AddHours(23).AddMinutes(59).AddSeconds(59)
        chbMesCompleto.Checked = False

        chbCliente.Checked = False
        chkExpandAll.Checked = False
        chkExpandAll.Enabled = False

        If ugDetalle.DataSource IsNot Nothing Then
            DirectCast(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

        btnConsultar.Focus()
    End Sub

    ''' <summary>
    ''' Realiza los cambios en la Grilla segun el Cambio
    ''' </summary>
    Private Sub AnalizaCambiosGrilla()

        ' Walks data rows in display order and compares each one only with the row just before it.
        ' A client's audit records must therefore sit next to each other for changes to be found.
        Dim ugrdFila As Infragistics.Win.UltraWinGrid.UltraGridRow
        ' Holds the previous row while comparing. After each pass it points at the current row,
        ' which the Select Case below colours.
        Dim ugrdFilaUltimo As Infragistics.Win.UltraWinGrid.UltraGridRow = Nothing
        Dim vuelta As Integer = 0

        '-- Recorrer los elementos
        For Each ugrdFila In Me.ugDetalle.Rows.GetRowEnumerator(Infragistics.Win.UltraWinGrid.GridRowType.DataRow, Nothing, Nothing)

            ' The first row has nothing to compare with, so it only becomes the previous row.
            If vuelta = 0 Then
                vuelta = 1
                ugrdFilaUltimo = ugrdFila
            Else
                ' IdCliente is parsed on both rows, so an empty or non-numeric value throws and
                ' stops the colouring.
                If Int64.Parse(ugrdFila.Cells("IdCliente").Value.ToString()) = Int64.Parse(ugrdFilaUltimo.Cells("IdCliente").Value.ToString()) Then

                    ' Hidden columns such as IdCliente are also in Cells, so they are compared
                    ' too. The three audit columns are skipped because they differ on every
                    ' record.
                    For Each ugrdCelda As Infragistics.Win.UltraWinGrid.UltraGridCell In ugrdFilaUltimo.Cells
                        If ugrdCelda.Column.Key <> "FechaAuditoria" AndAlso ugrdCelda.Column.Key <> "OperacionAuditoria" AndAlso ugrdCelda.Column.Key <> "UsuarioAuditoria" Then
                            ' Values are compared as text. For example, client 7 with an "A" row
                            ' and then an "M" row whose NombreCliente changed gets a SkyBlue name
                            ' cell on the second row only.
                            If ugrdFilaUltimo.Cells(ugrdCelda.Column).Value.ToString() <> ugrdFila.Cells(ugrdCelda.Column).Value.ToString() Then
                                ugrdFila.Cells(ugrdCelda.Column).Appearance.BackColor = Color.SkyBlue

                            End If
                        End If
                    Next

                End If
                ugrdFilaUltimo = ugrdFila
            End If

            ' At this point ugrdFilaUltimo is the current row. Its Modificado cell gets green for
            ' "A", yellow for "M" and red for "B"; any other code leaves the cell uncoloured.
            Select Case ugrdFilaUltimo.Cells("OperacionAuditoria").Value.ToString()

                Case "A" 'Alta
                    ugrdFilaUltimo.Cells("Modificado").Appearance.BackColor = Color.Green
                Case "M" 'Modificar
                    ugrdFilaUltimo.Cells("Modificado").Appearance.BackColor = Color.Yellow
                Case "B" 'Baja
                    ugrdFilaUltimo.Cells("Modificado").Appearance.BackColor = Color.Red

            End Select
        Next

    End Sub
    ''' <summary>
    ''' The cursor is reset in Finally before the caller formats the grid.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Try

            Dim reglas = New Brivitia.CysaBex.Reglas.Clientes()
            ' 0 is sent when the code box is empty. Otherwise the IdCliente from the Tag is used,
            ' so a code typed without a selection makes Int64.Parse fail on the Tag.
            Dim idCliente As Int64 = 0
            If bscCodigoCliente.Text.Length > 0 Then
                idCliente = Int64.Parse(bscCodigoCliente.Tag.ToString())
            End If
            ' The full date-time values are passed, so the 23:59:59 end time includes the whole
            ' last day.
            Dim oDt = reglas.GetAuditoriaClientes(dtpDesde.Value, dtpHasta.Value, idCliente)
            ugDetalle.DataSource = oDt

        Catch ex As System.Exception
            ' On failure the grid is unbound and the exception is rethrown, so btnConsultar_Click
            ' shows the message and sets "0 Registros".
            ugDetalle.DataSource = Nothing
            Throw

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Sets captions, widths, formats and visibility for band 0 columns by key. Each key must exist
    ''' in the table returned by GetAuditoriaClientes, or the Columns indexer throws. Keys built
    ''' from Cliente.Columnas use the enum member's name, so those names must match the column
    ''' names.
    ''' </summary>
    Private Sub FormatearGrilla()

        Dim ultraBDL As Infragistics.Win.UltraWinGrid.UltraGridBand = ugDetalle.DisplayLayout.Bands(0)

        ' Has no header text; it only carries the operation colour set in AnalizaCambiosGrilla.
        ultraBDL.Columns("Modificado").Header.Caption = String.Empty
        ultraBDL.Columns("Modificado").Width = 30

        ultraBDL.Columns("FechaAuditoria").Header.Caption = "Fecha"
        ultraBDL.Columns("FechaAuditoria").Width = 100
        ' Includes hours and minutes so that several changes made on the same day stay apart.
        ultraBDL.Columns("FechaAuditoria").Format = "dd/MM/yyyy HH:mm"
        ultraBDL.Columns("FechaAuditoria").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ultraBDL.Columns("OperacionAuditoria").Header.Caption = "Tipo"
        ultraBDL.Columns("OperacionAuditoria").Width = 40
        ultraBDL.Columns("OperacionAuditoria").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ultraBDL.Columns("UsuarioAuditoria").Header.Caption = "Usuario"
        ultraBDL.Columns("UsuarioAuditoria").Width = 70

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString).Header.Caption = "Codigo"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString).Width = 80
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString).Header.Fixed = True

        ' Hidden only from view; AnalizaCambiosGrilla still reads it to group rows by client.
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString).Hidden = True

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString).Header.Caption = "Nombre"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString).Width = 200
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString).Header.Fixed = True

        ultraBDL.Columns("IdEstado").Hidden = True

        ultraBDL.Columns("NombreEstadoCliente").Header.Caption = "Estado de Cliente"
        ultraBDL.Columns("NombreEstadoCliente").Width = 120

        ultraBDL.Columns("IdCategoria").Hidden = True

        ultraBDL.Columns("NombreCategoria").Header.Caption = "Categoría"
        ultraBDL.Columns("NombreCategoria").Width = 120

        ultraBDL.Columns("IdTipoPersona").Header.Caption = "T.P."
        ultraBDL.Columns("IdTipoPersona").Width = 40
        ultraBDL.Columns("IdTipoPersona").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.AccionesAdquiridas.ToString).Header.Caption = "Acciones"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.AccionesAdquiridas.ToString).Width = 70
        ' N0 shows thousands separators and no decimals.
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.AccionesAdquiridas.ToString).Format = "N0"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.AccionesAdquiridas.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.CamasAsignadas.ToString).Header.Caption = "Camas Asig."
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.CamasAsignadas.ToString).Width = 80
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.CamasAsignadas.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.SaldoAcciones.ToString).Header.Caption = "Saldo Acc."
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.SaldoAcciones.ToString).Width = 70
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.SaldoAcciones.ToString).Format = "N0"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.SaldoAcciones.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaFirmaMandato.ToString).Header.Caption = "Firma Mandato"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaFirmaMandato.ToString).Width = 70
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaFirmaMandato.ToString).Format = "dd/MM/yyyy"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaFirmaMandato.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.ApellidoMaterno.ToString).Header.Caption = "Apellido Materno"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.ApellidoMaterno.ToString).Width = 120

        ultraBDL.Columns("IdCategoriaFiscal").Hidden = True

        ultraBDL.Columns("NombreCategoriaFiscal").Header.Caption = "Categoría Fiscal"
        ultraBDL.Columns("NombreCategoriaFiscal").Width = 120

        ultraBDL.Columns("IdTipoSociedad").Hidden = True

        ultraBDL.Columns("NombreTipoSociedad").Header.Caption = "Tipo Soc."
        ultraBDL.Columns("NombreTipoSociedad").Width = 60

        ultraBDL.Columns("NombreDeFantasia").Header.Caption = "Nombre de Fantasia"
        ultraBDL.Columns("NombreDeFantasia").Width = 200

        ultraBDL.Columns("Direccion").Header.Caption = "Dirección"
        ultraBDL.Columns("Direccion").Width = 200

        ultraBDL.Columns("IdLocalidad").Header.Caption = "C.P."
        ultraBDL.Columns("IdLocalidad").Width = 40

        ultraBDL.Columns("NombreLocalidad").Header.Caption = "Localidad"
        ultraBDL.Columns("NombreLocalidad").Width = 100

        ultraBDL.Columns("Telefono").Header.Caption = "Telefono"
        ultraBDL.Columns("Telefono").Width = 120

        ultraBDL.Columns("Celular").Header.Caption = "Celular"
        ultraBDL.Columns("Celular").Width = 120

        ultraBDL.Columns("CorreoElectronico").Header.Caption = "Correo Electronico"
        ultraBDL.Columns("CorreoElectronico").Width = 150

        ultraBDL.Columns("FechaNacimiento").Header.Caption = "Fecha Nac."
        ultraBDL.Columns("FechaNacimiento").Width = 70
        ultraBDL.Columns("FechaNacimiento").Format = "dd/MM/yyyy"
        ultraBDL.Columns("FechaNacimiento").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ultraBDL.Columns("TipoDocCliente").Header.Caption = "Tipo Doc."
        ultraBDL.Columns("TipoDocCliente").Width = 40

        ultraBDL.Columns("NroDocCliente").Header.Caption = "Nro. Doc."
        ultraBDL.Columns("NroDocCliente").Width = 80
        ultraBDL.Columns("NroDocCliente").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.Cuit.ToString).Header.Caption = "CUIT"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.Cuit.ToString).Width = 100
        ' The custom numeric format groups an 11-digit number as 2-8-1 digits. It has no effect if
        ' the column holds text.
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.Cuit.ToString).Format = "##-########-#"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.Cuit.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center


        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdEstadoCivil.ToString).Header.Caption = "Estado Civil"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdEstadoCivil.ToString).Width = 120


        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdNacionalidad.ToString).Header.Caption = "Nacionalidad"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdNacionalidad.ToString).Width = 120

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.NombreNacionalidad.ToString).Hidden = True

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoClienteConyuge.ToString).Header.Caption = "Cod. Cony."
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoClienteConyuge.ToString).Width = 80
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoClienteConyuge.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.NombreClienteConyuge.ToString).Header.Caption = "Nombre Conyuge"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.NombreClienteConyuge.ToString).Width = 200


        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdTipoTimonel.ToString).Header.Caption = "Tipo Timonel"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdTipoTimonel.ToString).Width = 120

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.NumeroCarnetTimonel.ToString).Header.Caption = "Nro. Carnet"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.NumeroCarnetTimonel.ToString).Width = 120

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaEstatuto.ToString).Header.Caption = "Estatuto"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaEstatuto.ToString).Width = 70
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaEstatuto.ToString).Format = "dd/MM/yyyy"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaEstatuto.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString).Header.Caption = "Acta D.C."
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString).Width = 70
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString).Format = "dd/MM/yyyy"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaPoder.ToString).Header.Caption = "Poder"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaPoder.ToString).Width = 70
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaPoder.ToString).Format = "dd/MM/yyyy"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaPoder.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaContratoSocial.ToString).Header.Caption = "C. Social"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaContratoSocial.ToString).Width = 70
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaContratoSocial.ToString).Format = "dd/MM/yyyy"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaContratoSocial.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString).Header.Caption = "D. Gerente"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString).Width = 70
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString).Format = "dd/MM/yyyy"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center







        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaAlta.ToString).Header.Caption = "Alta"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaAlta.ToString).Width = 70
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaAlta.ToString).Format = "dd/MM/yyyy"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.FechaAlta.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center


        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.Activo.ToString).Header.Caption = "Activo"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.Activo.ToString).Width = 40





        ' Shown explicitly so the current-account client columns stay visible after the layout is
        ' applied.
        ultraBDL.Columns("CodigoClienteCtaCte").Hidden = False
        ultraBDL.Columns("CodigoClienteCtaCte").Header.Caption = "Cod.Cliente Cta.Cte."

        ultraBDL.Columns("NombreClienteCtaCte").Width = 100
        ultraBDL.Columns("NombreClienteCtaCte").Hidden = False
        ultraBDL.Columns("NombreClienteCtaCte").Header.Caption = "Nombre CLiente Cta.Cte."
        ultraBDL.Columns("NombreClienteCtaCte").Width = 150

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdentificacionCred.ToString).Header.Caption = "Ident. Cred."
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdentificacionCred.ToString).Width = 80



        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.CuitCtaBancaria.ToString).Hidden = True ' Cuit cuenta bancaria



        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.CBU.ToString).Hidden = True

        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.NumeroCuentaBancaria.ToString).Hidden = True


        ' This column was hidden above; the caption and width apply only if it is made visible
        ' again.
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.CuitCtaBancaria.ToString).Header.Caption = "Cuit Cta.Bancaria"
        ultraBDL.Columns(Brivitia.CysaBex.Entidades.Cliente.Columnas.CuitCtaBancaria.ToString).Width = 80
    End Sub
#End Region
End Class

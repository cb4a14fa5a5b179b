' Shows an audit log of client–vessel records for a date range, optionally narrowed to one client
' and one vessel, and lets the user print, export or rearrange the result. The searcher controls
' fetch candidate clients or vessels through the rules classes. On a pick they copy the row into
' the searcher text, and for clients also the id into Tag, which CargaGrillaDetalle later reads
' when btnConsultar_Click runs the query. After loading, the grid is formatted, and
' AnalizaCambiosGrilla colours each row by operation and marks cells that changed against the
' previous row of the same vessel. RefrescarDatos resets dates, filters and grid, both on load and
' on refresh.
Imports Infragistics.Win.UltraWinGrid

Public Class InfAuditoEmbarcacionesClientes : Inherits BaseForm

    ''' <summary>
    ''' Created in OnLoad and used by each BuscadorClick handler to prepare the searcher grid, so
    ''' the searchers depend on the form having loaded first.
    ''' </summary>
    Dim _publicos As Publicos
    Private _estaCargando As Boolean = True
    ''' <summary>
    ''' The base load runs first, then the helper is created before RefrescarDatos sets the initial
    ''' dates and filters. A failure is shown in a message box and does not stop the form from
    ''' opening.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicos = New Publicos

            Call RefrescarDatos()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub

    Private Sub InfAuditoriaClientes_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        ' F5 reuses the toolbar handler, so the key and the button reset the form in exactly the
        ' same way.
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New System.EventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Refresh here means reset: RefrescarDatos empties the rows and turns the filters off, so the
    ''' count written afterwards is that of the emptied grid, not a reload.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try

            Me.Cursor = Cursors.WaitCursor

            Call RefrescarDatos()

            'Rows count
            tssRegistros.Text = ugDetalle.Rows.Count.ToString & " Registros"


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Nothing happens when the grid is empty. The extra filter text in the header is added only
    ''' when a vessel searcher reports a selection, and it is built from the vessel searchers'
    ''' texts.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try

            Dim Parametros As String = String.Empty
            Dim UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
            Dim Titulo As String

            'Primero preguntamos si la grilla tiene registros
            If ugDetalle.Rows.Count = 0 Then Exit Sub

            'Seteamos el titulo
            Parametros = "Rango de Fechas: desde el " & dtpDesde.Text & " hasta el " & dtpHasta.Text

            'Analizamos los parametros para imprimirlos segun su seleccion
            If bscCodigoEmbarcacion.Selecciono Or bscNombreEmbarcacion.Selecciono Then
                Parametros += " / Cliente: " & bscCodigoEmbarcacion.Text.Trim & " - " & bscNombreEmbarcacion.Text.Trim
            End If

            ' The header stacks the company name, a blank line, the form title, a blank line, then
            ' the date range text and any filter text.
            Titulo = Publicos.NombreEmpresa & Environment.NewLine & Environment.NewLine & Me.Text & Environment.NewLine & Environment.NewLine & Parametros

            'Settings the preview 
            UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            ' The dialog is created with the form's components container, so it is disposed
            ' together with the form.
            With UltraPrintPreviewDialog1
                .AutoSizeMode = AutoSizeMode.GrowAndShrink
                .Name = "UltraPrintPreviewDialog1"
                .Document = UltraGridPrintDocument1
                .Name = Me.Text
            End With

            'Header Print parameters
            With Me.UltraGridPrintDocument1
                ' The header is centred, bold and 12 points high, and it repeats on every page the
                ' document prints.
                .Header.TextCenter = Titulo
                .Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Header.Appearance.FontData.SizeInPoints = 12
            End With

            'Document setting
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            ' Page margins are in hundredths of an inch, so 20 is a fifth of an inch on the left,
            ' right and top, and the bottom 40 is twice that.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            With UltraGridPrintDocument1
                ' The footer shows the current user's branch on the left and today's date as
                ' dd/MM/yyyy in the centre. The right part is written page by page in the
                ' PagePrinting handler.
                .Footer.TextLeft = "Sucursal: " & Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre
                .Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")
            End With

            'Show
            UltraPrintPreviewDialog1.MdiParent = Me.MdiParent
            ' The preview is shown modeless as a child of the same MDI parent, so this method
            ' returns at once and the preview stays open alongside the form.
            UltraPrintPreviewDialog1.Show()
            UltraPrintPreviewDialog1.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub

    ''' <summary>
    ''' The dialog is pre-filled with the form's Name and the .xls filter. The export runs only on
    ''' OK with a non-blank path, and it writes the Excel 97–2003 format that matches that
    ''' extension.
    ''' </summary>
    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"
            If sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                    UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the Excel export on the shared sfdExportar, so each handler sets its own file
    ''' name and filter before showing the dialog.
    ''' </summary>
    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"
            If sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                    UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before each page prints, so PageNumber at that moment goes into the right footer, e.g.
    ''' "Página: 3" on the third page.
    ''' </summary>
    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        'Footer
        UltraGridPrintDocument1.Footer.TextRight = "Página: " & UltraGridPrintDocument1.PageNumber.ToString
    End Sub

    ''' <summary>
    ''' The preferences dialog gets the detail grid and is shown modally; Using disposes it once it
    ''' closes.
    ''' </summary>
    Private Sub tsbPreferencias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPreferencias.Click
        Try
            Using preferencias As New Preferencias(ugDetalle, True)
                preferencias.ShowDialog()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' When checked, the range snaps to the whole month of the current start date. A start on day
    ''' 15 becomes day 1 at 00:00:00, and the end becomes the first of the next month minus one
    ''' second, the last day at 23:59:59. The pickers stay locked while checked. Unchecking only
    ''' unlocks them and keeps the month range. On error the box is unchecked, which re-enters this
    ''' handler and unlocks the pickers.
    ''' </summary>
    Private Sub chbMesCompleto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbMesCompleto.CheckedChanged
        Dim aFecha As DateTime
        Try

            If chbMesCompleto.Checked Then
                aFecha = dtpDesde.Value
                aFecha = New DateTime(aFecha.Year, aFecha.Month, 1)
                dtpDesde.Value = aFecha
                aFecha = dtpDesde.Value
                ' Adding one month and then taking away one second gives the last second of the
                ' month, whatever its length, 28 to 31 days.
                aFecha = aFecha.AddMonths(1)
                aFecha = aFecha.AddSeconds(-1)
                dtpHasta.Value = aFecha
            End If
            'activo o desactivo los controes del rango de fecha ':
            dtpDesde.Enabled = Not chbMesCompleto.Checked
            dtpHasta.Enabled = Not chbMesCompleto.Checked

        Catch ex As Exception
            chbMesCompleto.Checked = False
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    ''' <summary>
    ''' Enabling the vessel filter focuses the code searcher. Disabling it locks both searchers and
    ''' blanks their texts, so CargaGrillaDetalle then sends 0 for the vessel.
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
    ''' Empty code text becomes -1 before the lookup. Text that is not a whole number makes
    ''' Long.Parse throw, and the error is shown as a message. The searcher grid is prepared before
    ''' its Datos is filled.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Try
            Dim clien As New Brivitia.CysaBex.Cliente.Clientes
            Dim idCli As Long = -1

            _publicos.PreparaGrillaClientes(bscCodigoCliente)
            If bscCodigoCliente.Text.Trim.Length > 0 Then idCli = Long.Parse(bscCodigoCliente.Text.Trim)
            bscCodigoCliente.Datos = clien.GetFiltradoPorCodigo(idCli, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' A pick copies the row into both client searchers and locks them. On error, after the
    ''' message, the refresh button is clicked, which turns every filter off and empties the grid.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosCliente(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Me.tsbRefrescar.PerformClick()
        End Try
    End Sub

    ''' <summary>
    ''' Searches by the trimmed name text; no parsing is done, so any text reaches
    ''' GetFiltradoPorNombre.
    ''' </summary>
    Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
        Try
            _publicos.PreparaGrillaClientes(bscNombreCliente)
            Dim reg As New Brivitia.CysaBex.Reglas.Clientes
            bscNombreCliente.Datos = reg.GetFiltradoPorNombre(bscNombreCliente.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreCliente.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosCliente(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' The vessel code text is passed to GetPorCodigo as typed, neither trimmed nor parsed.
    ''' </summary>
    Private Sub bscCodigoEmbarcacion_BuscadorClick() Handles bscCodigoEmbarcacion.BuscadorClick
        Try
            Dim reg As New Cliente.Embarcaciones
            Dim bus As New Brivitia.Entidades.Buscar

            _publicos.PreparaGrillaEmbarcaciones(bscCodigoEmbarcacion)
            bus.Columna = ""
            bscCodigoEmbarcacion.Datos = reg.GetPorCodigo(bscCodigoEmbarcacion.Text)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    ''' <summary>
    ''' Both vessel searchers end in CargarEmbarcacion, so a pick from either one fills code and
    ''' name together.
    ''' </summary>
    Private Sub bscCodigoEmbarcacion_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoEmbarcacion.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarEmbarcacion(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' The name lookup gets the raw, untrimmed text of the searcher.
    ''' </summary>
    Private Sub bscNombreEmbarcacion_BuscadorClick() Handles bscNombreEmbarcacion.BuscadorClick
        Try
            Dim reg As New Cliente.Embarcaciones

            _publicos.PreparaGrillaEmbarcaciones(bscNombreEmbarcacion)
            bscNombreEmbarcacion.Datos = reg.GetFiltradoPorNombre(bscNombreEmbarcacion.Text)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreEmbarcacion.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarEmbarcacion(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Each enabled filter needs a pick in its code or name searcher; otherwise the user is warned,
    ''' focus moves to that searcher and no query runs. The grid is then loaded, formatted and
    ''' coloured in that order: FormatearGrilla needs the columns of the new table, and
    ''' AnalizaCambiosGrilla reads the bound rows.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click

        Try

            If chbCliente.Checked And Not (bscCodigoCliente.Selecciono Or bscNombreCliente.Selecciono) Then
                MessageBox.Show("ATENCION: NO seleccionó un Cliente aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                bscCodigoCliente.Focus()
                Exit Sub
            End If

            If chbEmbarcacion.Checked And Not (bscCodigoEmbarcacion.Selecciono Or bscNombreEmbarcacion.Selecciono) Then
                MessageBox.Show("ATENCION: NO seleccionó un Cliente aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                bscCodigoEmbarcacion.Focus()
                Exit Sub
            End If

            ' Expand-all becomes usable and is reset to unchecked. If it was checked, its handler
            ' collapses the rows before the new data is bound.
            chkExpandAll.Enabled = True
            chkExpandAll.Checked = False

            Me.Cursor = Cursors.WaitCursor

            CargaGrillaDetalle()
            FormatearGrilla()
            AnalizaCambiosGrilla()

            'Rows count
            tssRegistros.Text = ugDetalle.Rows.Count.ToString & " Registros"

            ' With rows, focus returns to the button. With none, the cursor is restored first, so
            ' the warning appears with the normal cursor.
            If ugDetalle.Rows.Count > 0 Then
                btnConsultar.Focus()
            Else
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la seleccion !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If

        Catch ex As Exception
            ' On failure the counter shows 0, which matches the rows CargaGrillaDetalle emptied
            ' before rethrowing.
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Passing True makes ExpandAll and CollapseAll also act on child rows at every level.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged

        If chkExpandAll.Checked Then
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If

    End Sub

    ''' <summary>
    ''' Selection is shown only through the overlay colour, because selected and active appearances
    ''' are turned off for the first band. The back colours set by AnalizaCambiosGrilla therefore
    ''' stay visible on the selected or active row.
    ''' </summary>
    Private Sub ugDetalle_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout

        e.Layout.SelectionOverlayColor = SystemColors.Highlight

        Dim Band = e.Layout.Bands(0)

        Band.Override.SelectedAppearancesEnabled = Infragistics.Win.DefaultableBoolean.False

        'Set cell activation, 
        Band.Override.ActiveAppearancesEnabled = Infragistics.Win.DefaultableBoolean.False

    End Sub

    ''' <summary>
    ''' Switching the client filter off blanks both texts and the Tag holding IdCliente, so
    ''' CargaGrillaDetalle sends 0 for the client. Switching it on re-enables the searchers that
    ''' CargarDatosCliente locked after a pick.
    ''' </summary>
    Private Sub chbCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbCliente.CheckedChanged

        bscNombreCliente.Enabled = chbCliente.Checked
        bscCodigoCliente.Enabled = chbCliente.Checked
        If Not chbCliente.Checked Then
            'Borrar el campos de texto
            bscCodigoCliente.Text = ""
            bscCodigoCliente.Tag = ""
            bscNombreCliente.Text = ""
        Else
            bscCodigoCliente.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Code and name go into the searcher texts, and IdCliente goes into Tag, where
    ''' CargaGrillaDetalle reads it. Both searchers are then locked, so choosing another client
    ''' means toggling the client filter box. The row must hold columns named NombreCliente,
    ''' CodigoCliente and IdCliente.
    ''' </summary>
    Private Sub CargarDatosCliente(ByVal dr As DataGridViewRow)
        With dr
            bscNombreCliente.Text = .Cells("NombreCliente").Value.ToString
            bscCodigoCliente.Text = .Cells("CodigoCliente").Value.ToString
            bscCodigoCliente.Tag = .Cells("IdCliente").Value.ToString
            bscNombreCliente.Enabled = False
            bscCodigoCliente.Enabled = False
        End With
    End Sub

    ''' <summary>
    ''' Works like CargarDatosCliente but sets no Tag, because the vessel id is later parsed from
    ''' the code text itself.
    ''' </summary>
    Private Sub CargarEmbarcacion(ByVal dr As DataGridViewRow)
        With dr
            bscCodigoEmbarcacion.Text = .Cells("CodigoEmbarcacion").Value.ToString
            bscNombreEmbarcacion.Text = .Cells("NombreEmbarcacion").Value.ToString
            bscCodigoEmbarcacion.Enabled = False
            bscNombreEmbarcacion.Enabled = False
        End With
    End Sub
    ''' <summary>
    ''' Resets the range to today, from 00:00:00 to 23:59:59, turns every filter off and disables
    ''' expand-all. Unchecking a box that was checked runs its handler, which unlocks the date
    ''' pickers or blanks the searchers. The DataTable stays bound and only its rows are removed.
    ''' </summary>
    Private Sub RefrescarDatos()


        dtpDesde.Value = DateTime.Today
        dtpHasta.Value = DateTime.Today.Date.AddHours(23).AddMinutes(59).AddSeconds(59)
        chbMesCompleto.Checked = False

        chbEmbarcacion.Checked = False
        chbCliente.Checked = False

        chkExpandAll.Checked = False
        chkExpandAll.Enabled = False

        If Not ugDetalle.DataSource Is Nothing Then
            DirectCast(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

        btnConsultar.Focus()

    End Sub

    ''' <summary>
    ''' Walks the data rows in grid order and keeps the previous row in drAnt. When a row has the
    ''' same IdEmbarcacion as the row just before it, each cell whose text differs from the previous
    ''' row is painted sky blue on the current row. Audit date, operation and user are left out of
    ''' that comparison. Only adjacent rows are compared, so the marks depend on the query returning
    ''' each vessel's rows together. Example: two consecutive rows for vessel 7 whose Tipo differs
    ''' get the second row's Tipo cell painted.
    ''' </summary>
    Private Sub AnalizaCambiosGrilla()

        Dim dr As UltraGridRow
        Dim drAnt As UltraGridRow = Nothing
        Dim contReg As Integer = 0

        For Each dr In ugDetalle.Rows.GetRowEnumerator(GridRowType.DataRow, Nothing, Nothing)
            ' The first row only becomes drAnt, because it has nothing to be compared with.
            If contReg = 0 Then
                contReg = 1
                drAnt = dr
            Else
                'Si es el mismo id pacto entonces analizamos la variacion ':
                If dr.Cells("IdEmbarcacion").Value.ToString = drAnt.Cells("IdEmbarcacion").Value.ToString Then
                    For Each CeldaAct As UltraGridCell In drAnt.Cells
                        'No comparamos los campos de fecha y usuario
                        If CeldaAct.Column.Key <> "FechaAuditoria" AndAlso CeldaAct.Column.Key <> "OperacionAuditoria" AndAlso _
                           CeldaAct.Column.Key <> "UsuarioAuditoria" Then
                            'si es diferente el valor de la celda marcamos toda la fila ':
                            If drAnt.Cells(CeldaAct.Column).Value.ToString <> dr.Cells(CeldaAct.Column).Value.ToString Then
                                dr.Cells(CeldaAct.Column).Appearance.BackColor = Color.SkyBlue
                            End If
                        End If
                    Next
                End If
                ' drAnt moves to the current row whether or not the ids matched, so the Select
                ' below paints the row just visited.
                drAnt = dr
            End If

            'Pintamos las celda de operacion '
            Select Case drAnt.Cells("OperacionAuditoria").Value.ToString
                ' The operation letter colours the Modificado cell: A green, M yellow, B red. Any
                ' other value leaves the cell unpainted.
                Case "A"
                    drAnt.Cells("Modificado").Appearance.BackColor = Color.Green
                Case "M"
                    drAnt.Cells("Modificado").Appearance.BackColor = Color.Yellow
                Case "B"
                    drAnt.Cells("Modificado").Appearance.BackColor = Color.Red
            End Select
        Next

    End Sub
    ''' <summary>
    ''' An empty searcher sends 0 for that filter. The client filter sends the IdCliente kept in
    ''' Tag, while the vessel filter sends the number parsed from the code text. On an error the
    ''' old rows are cleared and the error is passed on to the caller, which shows it.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Try

            Dim ReglasC As New Brivitia.CysaBex.Reglas.EmbarcacionesClientes
            Dim dt As DataTable
            Dim IdCliente As Long = 0
            Dim IdEmbarcacion As Long = 0

            If bscCodigoEmbarcacion.Text.Length > 0 Then IdEmbarcacion = Long.Parse(bscCodigoEmbarcacion.Text.ToString)
            ' The Text length decides, but the Tag is what gets parsed. CargarDatosCliente sets
            ' both together, and switching the client filter off clears both together.
            If bscCodigoCliente.Text.Length > 0 Then IdCliente = Long.Parse(bscCodigoCliente.Tag.ToString)

            dt = ReglasC.GetAuditoriaEmbarcacionesClientes(dtpDesde.Value, dtpHasta.Value, IdCliente, IdEmbarcacion)

            ugDetalle.DataSource = dt

        Catch ex As Exception
            If Not ugDetalle.DataSource Is Nothing Then
                DirectCast(ugDetalle.DataSource, DataTable).Rows.Clear()
            End If
            Throw
        Finally
            ' The cursor is reset here as well as in the caller's Finally block.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Lays out the first band column by column. The keys must match the columns of the table
    ''' returned by GetAuditoriaEmbarcacionesClientes. Every formatted column is made read-only with
    ''' Activation.NoEdit, and the same Orden variable is passed to each call.
    ''' </summary>
    Private Sub FormatearGrilla()
        Dim Orden As Integer = 0
        Dim grp As Infragistics.Win.UltraWinGrid.UltraGridBand
        grp = ugDetalle.DisplayLayout.Bands(0)

        'Columnas
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(grp.Columns("Modificado"), String.Empty, Orden, 30, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.NoEdit, " ")
        ' Audit dates show day, month and year with 24-hour time down to the minute.
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(grp.Columns("FechaAuditoria"), "Fecha", Orden, 100, Infragistics.Win.HAlign.Center, False, "dd/MM/yyyy HH:mm", "", Infragistics.Win.UltraWinGrid.Activation.NoEdit, " ")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(grp.Columns("OperacionAuditoria"), "Tipo Aud.", Orden, 40, Infragistics.Win.HAlign.Center, False, "", "", Infragistics.Win.UltraWinGrid.Activation.NoEdit, " ")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(grp.Columns("UsuarioAuditoria"), "Usuario", Orden, 70, Infragistics.Win.HAlign.Left, False, "", "", Infragistics.Win.UltraWinGrid.Activation.NoEdit, " ")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(grp.Columns("CodigoCliente"), "Cod. Cliente", Orden, 100, Infragistics.Win.HAlign.Right, False, "", "", Infragistics.Win.UltraWinGrid.Activation.NoEdit, " ")
        ' IdCliente and IdEmbarcacion stay in the data but are hidden from view.
        ' AnalizaCambiosGrilla still reads IdEmbarcacion to pair consecutive rows.
        grp.Columns("IdCliente").Hidden = True
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(grp.Columns("NombreCliente"), "Nombre Cliente", Orden, 200, Infragistics.Win.HAlign.Left, False, "", "", Infragistics.Win.UltraWinGrid.Activation.NoEdit, " ")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(grp.Columns("CodigoEmbarcacion"), "Cod. Embarcacion", Orden, 100, Infragistics.Win.HAlign.Right, False, "", "", Infragistics.Win.UltraWinGrid.Activation.NoEdit, " ")
        grp.Columns("IdEmbarcacion").Hidden = True
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(grp.Columns("NombreEmbarcacion"), "Nombre Embarcacion", Orden, 200, Infragistics.Win.HAlign.Left, False, "", "", Infragistics.Win.UltraWinGrid.Activation.NoEdit, " ")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(grp.Columns("Tipo"), "Tipo", Orden, 70, Infragistics.Win.HAlign.Center, False, "", "", Infragistics.Win.UltraWinGrid.Activation.NoEdit, " ")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(grp.Columns("ResponsableCargos"), "R.Cargos", Orden, 60, Infragistics.Win.HAlign.Center, False, "", "", Infragistics.Win.UltraWinGrid.Activation.NoEdit, " ")

    End Sub

End Class

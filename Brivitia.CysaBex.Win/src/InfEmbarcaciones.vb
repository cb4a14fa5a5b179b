' Builds a boat report: it loads rows that pair a boat with one engine, pivots them into one grid
' row per boat with a numbered group of columns for each engine slot, and shows the result in an
' Infragistics grid with captions, widths and formats. Refreshing (on load, by F5 or from the
' toolbar) clears the search and reloads everything. Filtering (button or Enter) reloads with the
' column picked in the toolbar combo and the typed text. The column combo is built once after the
' first load, and activating a grid cell selects that column in it. The grid can also be exported
' to Excel or PDF, printed with a preview, or switched to card view.
Imports Brivitia.Entidades
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Entidades
Imports System.Windows.Forms
Imports Brivitia.Controles

Public Class InfEmbarcaciones

    ''' <summary>
    ''' Maps each visible column key to its caption. It is filled in CargarComboColumnas and used
    ''' only as a membership test when a cell is activated. Dictionary.Add throws on a repeated key,
    ''' and the combo is built only from OnLoad.
    ''' </summary>
    Private campoFiltro As New Dictionary(Of String, String)

    ''' <summary>
    ''' The base call comes first so Load handlers still run. The refresh click must come before
    ''' CargarComboColumnas: the combo lists the columns of band 0, and those exist only after
    ''' CargarGrilla has bound the pivot table.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            Me.tsbRefrescar.PerformClick()
            CargarComboColumnas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads with whatever search text and column are set now, unlike the refresh button, which
    ''' clears them first. Any error from loading, such as a bad id or no selected column, is shown
    ''' as a message instead of propagating.
    ''' </summary>
    Protected Overridable Sub Buscar()
        Try
            CargarGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub InfEmbarcaciones_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Try
            ' F5 behaves exactly like the refresh button, including clearing the search text.
            If e.KeyCode = Keys.F5 Then
                Me.tsbRefrescar.PerformClick()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Full reload. It clears the search, resets the grid layout and empties the old rows, reloads
    ''' the data, and shows the row count. The wait cursor is restored in Finally even when loading
    ''' fails.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            ' With the text empty, CargarGrilla asks for all boats and ignores the column combo.
            Me.tstBuscar.Text = String.Empty
            Me.tstBuscar.Tag = Nothing
            ' The reset discards user changes to band 0 such as widths or captions.
            ' FormatearGrilla and the engine loop in CargarGrilla then set them again.
            ugDetalle.DisplayLayout.Bands(0).Reset()
            ' Emptying the old table matters when the new query returns nothing: CargarGrilla then
            ' exits before binding a new table, so the grid shows no rows instead of stale data.
            RefrescarDatosGrilla()

            CargarGrilla()
            ' CargarGrilla sets this text itself, but it skips that when no rows are found. This
            ' line then shows "0 Registros" for the emptied grid.
            usbPie.Panels("Registros").Text = Me.ugDetalle.Rows.Count.ToString + " Registros"

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try

            ' The suggested file name comes from the form's Name, and the filter offers only .xls
            ' files.
            Me.sfdExportar.FileName = Me.Name & ".xls"
            Me.sfdExportar.Filter = "Archivos excel|*.xls"
            ' Export goes ahead only if the user confirms and the chosen path is not blank after
            ' trimming.
            If Me.sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim) Then
                Me.UltraGridExcelExporter1.Export(Me.ugDetalle, Me.sfdExportar.FileName)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            Me.sfdExportar.FileName = Me.Name & ".pdf"
            Me.sfdExportar.Filter = "Archivos pdf|*.pdf"
            ' Same confirmation rule as the Excel export, here writing a PDF through the document
            ' exporter.
            If Me.sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim) Then
                Me.UltraGridDocumentExporter1.Export(Me.ugDetalle, Me.sfdExportar.FileName)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            ' An empty grid opens no preview at all.
            If ugDetalle.Rows.Count = 0 Then Exit Sub

            ' Three-line header: the company name, a blank line, then the form caption.
            Dim encabezado As String = Brivitia.Entidades.Publicos.NombreEmpresa + System.Environment.NewLine + System.Environment.NewLine + Me.Text + System.Environment.NewLine

            Me.UltraPrintPreviewDialog1.Document = Me.UltraGridPrintDocument1
            Me.UltraGridPrintDocument1.Header.TextCenter = encabezado
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
            ' PageSettings margins are in hundredths of an inch, so these are 0.2 inch on three
            ' sides and 0.4 inch at the bottom. Pages print in landscape.
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            Me.UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            ' The footer carries the day of printing as dd/MM/yyyy, for example "Impreso:
            ' 05/03/2024".
            Me.UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")
            Me.UltraPrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub chkExpandAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        ' The True argument makes the expand or collapse apply to child rows at every level, not
        ' just the top one.
        If chkExpandAll.Checked Then
            Me.ugDetalle.Rows.ExpandAll(True)
        Else
            Me.ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    Private Sub tsbFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFiltrar.Click
        ' The cursor is reset outside a Finally, which works because Buscar catches its own
        ' exceptions and always returns.
        Me.Cursor = Cursors.WaitCursor

        Buscar()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub tstBuscar_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tstBuscar.KeyUp
        ' Enter in the search box runs the same path as the filter button.
        If e.KeyCode = Keys.Enter Then
            Me.tsbFiltrar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Builds and binds the pivot table. The data layer returns one row per boat and engine, plus
    ''' the largest engine count, which decides how many engine slots to create. The loop expects
    ''' all rows of a boat to be next to each other; if a boat's rows were split, it would appear
    ''' more than once with its engines spread over separate rows.
    ''' </summary>
    Private Sub CargarGrilla()
        Dim cnt As New Brivitia.CysaBex.Cliente.Embarcaciones
        Dim dt As DataTable
        Dim maxMotores As Integer

        ' No search text means no filter. Both calls get Nothing so the engine count matches the
        ' unfiltered rows.
        If Me.tstBuscar.Text.Length = 0 Then
            dt = cnt.GetTodosLosMotoresEmbarcaciones2(Nothing)
            maxMotores = cnt.GetMaximaCantidadDeMotores2(Nothing)
        Else
            Dim bs As New Brivitia.Entidades.Buscar
            ' The combo's value is a grid column key set by CargarComboColumnas. With nothing
            ' selected, ToString on Nothing throws, and Buscar shows that error.
            bs.Columna = Me.tstColumnas.ComboBox.SelectedValue.ToString
            bs.Valor = Me.tstBuscar.Text
            dt = cnt.GetTodosLosMotoresEmbarcaciones2(bs)
            ' The same Buscar object goes to both calls, so maxMotores reflects the filtered boats
            ' and the slot columns match the rows that fill them.
            maxMotores = cnt.GetMaximaCantidadDeMotores2(bs)
        End If

        'Creo el nuevo Datatable para el pivot
        Dim dtPivot As New DataTable("Pivot")
        ' The order of these Add calls is the left-to-right column order in the grid. Each column
        ' named here must also exist for FormatearGrilla, which looks columns up by key and fails
        ' on a missing one.
        dtPivot.Columns.Add(Embarcacion.Columnas.CodigoEmbarcacion.ToString, Type.GetType("System.Int64"))
        dtPivot.Columns.Add(Embarcacion.Columnas.NombreEmbarcacion.ToString, Type.GetType("System.String"))
        dtPivot.Columns.Add(Embarcacion.Columnas.NombreCategoriaEmbarcacion.ToString, Type.GetType("System.String"))
        dtPivot.Columns.Add(Embarcacion.Columnas.CodigoCama.ToString, Type.GetType("System.String"))
        dtPivot.Columns.Add(Nave.Columnas.NombreNave.ToString, Type.GetType("System.String"))
        dtPivot.Columns.Add(Embarcacion.Columnas.NombreMarcaEmbarcacion.ToString, Type.GetType("System.String"))
        dtPivot.Columns.Add(Embarcacion.Columnas.NombreModeloEmbarcacion.ToString, Type.GetType("System.String"))
        dtPivot.Columns.Add(Embarcacion.Columnas.Color.ToString, Type.GetType("System.String"))
        dtPivot.Columns.Add(Embarcacion.Columnas.Anio.ToString, Type.GetType("System.String"))
        dtPivot.Columns.Add(Embarcacion.Columnas.Eslora.ToString, Type.GetType("System.Decimal"))
        dtPivot.Columns.Add(Embarcacion.Columnas.Manga.ToString, Type.GetType("System.Decimal"))
        dtPivot.Columns.Add(Embarcacion.Columnas.Puntal.ToString, Type.GetType("System.Decimal"))
        dtPivot.Columns.Add(Embarcacion.Columnas.AlturaTotal.ToString, Type.GetType("System.Decimal"))
        dtPivot.Columns.Add(Embarcacion.Columnas.ImporteAdicionalEslora.ToString, Type.GetType("System.Decimal"))
        dtPivot.Columns.Add(Embarcacion.Columnas.ImporteAdicionalAlturaTotal.ToString, Type.GetType("System.Decimal"))
        dtPivot.Columns.Add(Embarcacion.Columnas.NumeroSerieCasco.ToString, Type.GetType("System.String"))
        dtPivot.Columns.Add(Embarcacion.Columnas.Matricula.ToString, Type.GetType("System.String"))
        dtPivot.Columns.Add(Embarcacion.Columnas.KilosEnSeco.ToString, Type.GetType("System.String"))
        dtPivot.Columns.Add(Embarcacion.Columnas.FechaRecepcion.ToString, Type.GetType("System.String"))
        dtPivot.Columns.Add(Embarcacion.Columnas.FechaRetiro.ToString, Type.GetType("System.String"))
        dtPivot.Columns.Add(Embarcacion.Columnas.FechaAlta.ToString, Type.GetType("System.String"))
        dtPivot.Columns.Add(Embarcacion.Columnas.Activo.ToString, Type.GetType("System.Boolean"))
        dtPivot.Columns.Add(Embarcacion.Columnas.ImporteAsegurado.ToString, Type.GetType("System.Decimal"))

        Dim i As Integer
        ' Each engine slot adds three columns named with the key plus the slot number. For example
        ' maxMotores = 2 gives NombreMarcaMotor1, PotenciaMotor1, NumeroSerieMotor1, NombreMarcaMotor2, ...,
        ' placed between the boat columns and the client columns.
        For i = 1 To maxMotores
            dtPivot.Columns.Add(EmbarcacionMotor.Columnas.NombreMarcaMotor.ToString & i.ToString, Type.GetType("System.String"))
            dtPivot.Columns.Add(EmbarcacionMotor.Columnas.PotenciaMotor.ToString & i.ToString, Type.GetType("System.Int32"))
            dtPivot.Columns.Add(EmbarcacionMotor.Columnas.NumeroSerieMotor.ToString & i.ToString, Type.GetType("System.String"))
        Next
        ' The client and category columns come after all engine slots, so they move right as
        ' maxMotores grows.
        dtPivot.Columns.Add(Entidades.Cliente.Columnas.CodigoCliente.ToString, Type.GetType("System.String"))
        dtPivot.Columns.Add(Entidades.Cliente.Columnas.Telefono.ToString, Type.GetType("System.String"))
        dtPivot.Columns.Add(Entidades.Cliente.Columnas.Celular.ToString, Type.GetType("System.String"))
        dtPivot.Columns.Add(Entidades.Cliente.Columnas.CorreoElectronico.ToString, Type.GetType("System.String"))
        dtPivot.Columns.Add(Brivitia.CysaBex.Entidades.Categoria.Columnas.NombreCategoria.ToString, Type.GetType("System.String"))
        ' nroRegistro holds the IdEmbarcacion of the previous source row. cntIteraciones counts
        ' the rows seen for the current boat and so gives its engine slot number. dr is the pivot
        ' row being filled; it stays Nothing until the first source row is read.
        Dim nroRegistro As Integer = 0
        Dim cntIteraciones As Integer = 0
        Dim dr As DataRow = Nothing

        ' With no rows, the method returns before binding. The grid keeps its previous, already
        ' emptied table, and the engine caption loop below does not run.
        If dt.Rows.Count = 0 Then
            MessageBox.Show("No se han encontrado registros.", "Informe Clientes", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' This check is always true after the early exit. It seeds nroRegistro with the first id
        ' so the first row takes the Else branch with cntIteraciones = 1, which is what creates
        ' the first pivot row. A null or non-numeric id makes Integer.Parse throw.
        If dt.Rows.Count > 0 Then
            nroRegistro = Integer.Parse(dt.Rows(0)(Embarcacion.Columnas.IdEmbarcacion.ToString).ToString)
        End If
        ' Trace with source ids 7, 7, 9. Row 1: same id, count 1, so a new row for boat 7 with
        ' engine slot 1. Row 2: count 2, same id, so only slot 2 is written. Row 3: id changes, so
        ' boat 7's row is added, the count drops to 1 and boat 9 starts in slot 1. The final Add
        ' after the loop stores boat 9, giving two pivot rows.
        For Each row As DataRow In dt.Rows
            cntIteraciones += 1

            If nroRegistro <> Integer.Parse(row(Embarcacion.Columnas.IdEmbarcacion.ToString).ToString) Then

                'AGREGO LA FILA DE LA NUEVA EMBARCACION
                cntIteraciones = 1
                ' This adds the previous boat's finished row. dr is never Nothing here because the
                ' first source row always takes the Else branch and creates it.
                dtPivot.Rows.Add(dr)
                dr = dtPivot.NewRow()
                ' Boat and client fields are copied only from a boat's first source row. Later
                ' rows of the same boat supply engine fields only, so any difference in those
                ' fields across a boat's rows is dropped.
                dr(Embarcacion.Columnas.CodigoEmbarcacion.ToString) = row(Embarcacion.Columnas.CodigoEmbarcacion.ToString)
                dr(Embarcacion.Columnas.NombreEmbarcacion.ToString) = row(Embarcacion.Columnas.NombreEmbarcacion.ToString)
                dr(Embarcacion.Columnas.NombreCategoriaEmbarcacion.ToString) = row(Embarcacion.Columnas.NombreCategoriaEmbarcacion.ToString)
                dr(Embarcacion.Columnas.CodigoCama.ToString) = row(Embarcacion.Columnas.CodigoCama.ToString)
                dr(Nave.Columnas.NombreNave.ToString) = row(Nave.Columnas.NombreNave.ToString)
                dr(Embarcacion.Columnas.NombreMarcaEmbarcacion.ToString) = row(Embarcacion.Columnas.NombreMarcaEmbarcacion.ToString)
                dr(Embarcacion.Columnas.NombreModeloEmbarcacion.ToString) = row(Embarcacion.Columnas.NombreModeloEmbarcacion.ToString)
                dr(Embarcacion.Columnas.Color.ToString) = row(Embarcacion.Columnas.Color.ToString)
                dr(Embarcacion.Columnas.Anio.ToString) = row(Embarcacion.Columnas.Anio.ToString)
                dr(Embarcacion.Columnas.Eslora.ToString) = row(Embarcacion.Columnas.Eslora.ToString)
                dr(Embarcacion.Columnas.Manga.ToString) = row(Embarcacion.Columnas.Manga.ToString)
                dr(Embarcacion.Columnas.Puntal.ToString) = row(Embarcacion.Columnas.Puntal.ToString)
                dr(Embarcacion.Columnas.AlturaTotal.ToString) = row(Embarcacion.Columnas.AlturaTotal.ToString)
                dr(Embarcacion.Columnas.ImporteAdicionalEslora.ToString) = row(Embarcacion.Columnas.ImporteAdicionalEslora.ToString)
                dr(Embarcacion.Columnas.ImporteAdicionalAlturaTotal.ToString) = row(Embarcacion.Columnas.ImporteAdicionalAlturaTotal.ToString)
                dr(Embarcacion.Columnas.NumeroSerieCasco.ToString) = row(Embarcacion.Columnas.NumeroSerieCasco.ToString)
                dr(Embarcacion.Columnas.Matricula.ToString) = row(Embarcacion.Columnas.Matricula.ToString)
                dr(Embarcacion.Columnas.KilosEnSeco.ToString) = row(Embarcacion.Columnas.KilosEnSeco.ToString)
                dr(Embarcacion.Columnas.FechaRecepcion.ToString) = row(Embarcacion.Columnas.FechaRecepcion.ToString)
                dr(Embarcacion.Columnas.FechaRetiro.ToString) = row(Embarcacion.Columnas.FechaRetiro.ToString)
                dr(Embarcacion.Columnas.FechaAlta.ToString) = row(Embarcacion.Columnas.FechaAlta.ToString)
                dr(Embarcacion.Columnas.Activo.ToString) = row(Embarcacion.Columnas.Activo.ToString)
                dr(Embarcacion.Columnas.ImporteAsegurado.ToString) = row(Embarcacion.Columnas.ImporteAsegurado.ToString)

                ' cntIteraciones was just reset to 1, so the first engine of the new boat goes
                ' into slot 1.
                dr(EmbarcacionMotor.Columnas.NombreMarcaMotor.ToString & cntIteraciones.ToString) = row(EmbarcacionMotor.Columnas.NombreMarcaMotor.ToString)
                dr(EmbarcacionMotor.Columnas.PotenciaMotor.ToString & cntIteraciones.ToString) = row(EmbarcacionMotor.Columnas.PotenciaMotor.ToString)
                dr(EmbarcacionMotor.Columnas.NumeroSerieMotor.ToString & cntIteraciones.ToString) = row(EmbarcacionMotor.Columnas.NumeroSerieMotor.ToString)
                dr(Entidades.Cliente.Columnas.CodigoCliente.ToString) = row(Entidades.Cliente.Columnas.CodigoCliente.ToString)
                dr(Entidades.Cliente.Columnas.Telefono.ToString) = row(Entidades.Cliente.Columnas.Telefono.ToString)
                dr(Entidades.Cliente.Columnas.Celular.ToString) = row(Entidades.Cliente.Columnas.Celular.ToString)
                dr(Entidades.Cliente.Columnas.CorreoElectronico.ToString) = row(Entidades.Cliente.Columnas.CorreoElectronico.ToString)
                dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.NombreCategoria.ToString) = row(Brivitia.CysaBex.Entidades.Categoria.Columnas.NombreCategoria.ToString)
            Else

                ' NO ES UNA EMBARCACION NUEVA
                If cntIteraciones = 1 Then
                    ' Inside the Else branch, a count of 1 happens only for the very first source
                    ' row: after a reset in the other branch, the next row already counts 2. This
                    ' block therefore starts the first boat's row and copies its boat and client
                    ' fields. The engine fields are written by the shared lines below.
                    dr = dtPivot.NewRow()
                    dr(Embarcacion.Columnas.CodigoEmbarcacion.ToString) = row(Embarcacion.Columnas.CodigoEmbarcacion.ToString)
                    dr(Embarcacion.Columnas.NombreEmbarcacion.ToString) = row(Embarcacion.Columnas.NombreEmbarcacion.ToString)
                    dr(Embarcacion.Columnas.NombreCategoriaEmbarcacion.ToString) = row(Embarcacion.Columnas.NombreCategoriaEmbarcacion.ToString)
                    dr(Embarcacion.Columnas.CodigoCama.ToString) = row(Embarcacion.Columnas.CodigoCama.ToString)
                    dr(Nave.Columnas.NombreNave.ToString) = row(Nave.Columnas.NombreNave.ToString)
                    dr(Embarcacion.Columnas.NombreMarcaEmbarcacion.ToString) = row(Embarcacion.Columnas.NombreMarcaEmbarcacion.ToString)
                    dr(Embarcacion.Columnas.NombreModeloEmbarcacion.ToString) = row(Embarcacion.Columnas.NombreModeloEmbarcacion.ToString)
                    dr(Embarcacion.Columnas.Color.ToString) = row(Embarcacion.Columnas.Color.ToString)
                    dr(Embarcacion.Columnas.Anio.ToString) = row(Embarcacion.Columnas.Anio.ToString)
                    dr(Embarcacion.Columnas.Eslora.ToString) = row(Embarcacion.Columnas.Eslora.ToString)
                    dr(Embarcacion.Columnas.Manga.ToString) = row(Embarcacion.Columnas.Manga.ToString)
                    dr(Embarcacion.Columnas.Puntal.ToString) = row(Embarcacion.Columnas.Puntal.ToString)
                    dr(Embarcacion.Columnas.AlturaTotal.ToString) = row(Embarcacion.Columnas.AlturaTotal.ToString)
                    dr(Embarcacion.Columnas.ImporteAdicionalEslora.ToString) = row(Embarcacion.Columnas.ImporteAdicionalEslora.ToString)
                    dr(Embarcacion.Columnas.ImporteAdicionalAlturaTotal.ToString) = row(Embarcacion.Columnas.ImporteAdicionalAlturaTotal.ToString)
                    dr(Embarcacion.Columnas.NumeroSerieCasco.ToString) = row(Embarcacion.Columnas.NumeroSerieCasco.ToString)
                    dr(Embarcacion.Columnas.Matricula.ToString) = row(Embarcacion.Columnas.Matricula.ToString)
                    dr(Embarcacion.Columnas.KilosEnSeco.ToString) = row(Embarcacion.Columnas.KilosEnSeco.ToString)
                    dr(Embarcacion.Columnas.FechaRecepcion.ToString) = row(Embarcacion.Columnas.FechaRecepcion.ToString)
                    dr(Embarcacion.Columnas.FechaRetiro.ToString) = row(Embarcacion.Columnas.FechaRetiro.ToString)
                    dr(Embarcacion.Columnas.FechaAlta.ToString) = row(Embarcacion.Columnas.FechaAlta.ToString)
                    dr(Embarcacion.Columnas.Activo.ToString) = row(Embarcacion.Columnas.Activo.ToString)
                    dr(Embarcacion.Columnas.ImporteAsegurado.ToString) = row(Embarcacion.Columnas.ImporteAsegurado.ToString)
                    dr(Entidades.Cliente.Columnas.CodigoCliente.ToString) = row(Entidades.Cliente.Columnas.CodigoCliente.ToString)
                    dr(Entidades.Cliente.Columnas.Telefono.ToString) = row(Entidades.Cliente.Columnas.Telefono.ToString)
                    dr(Entidades.Cliente.Columnas.Celular.ToString) = row(Entidades.Cliente.Columnas.Celular.ToString)
                    dr(Entidades.Cliente.Columnas.CorreoElectronico.ToString) = row(Entidades.Cliente.Columnas.CorreoElectronico.ToString)
                    dr(Brivitia.CysaBex.Entidades.Categoria.Columnas.NombreCategoria.ToString) = row(Brivitia.CysaBex.Entidades.Categoria.Columnas.NombreCategoria.ToString)
                End If
                ' Later engines of the same boat fill the next slot, e.g. the third row of a boat
                ' writes NombreMarcaMotor3, PotenciaMotor3 and NumeroSerieMotor3. A slot column exists only up to
                ' maxMotores, so that count must cover every boat's engine rows.
                dr(EmbarcacionMotor.Columnas.NombreMarcaMotor.ToString & cntIteraciones.ToString) = row(EmbarcacionMotor.Columnas.NombreMarcaMotor.ToString)
                dr(EmbarcacionMotor.Columnas.PotenciaMotor.ToString & cntIteraciones.ToString) = row(EmbarcacionMotor.Columnas.PotenciaMotor.ToString)
                dr(EmbarcacionMotor.Columnas.NumeroSerieMotor.ToString & cntIteraciones.ToString) = row(EmbarcacionMotor.Columnas.NumeroSerieMotor.ToString)

            End If

            ' Remembers this row's id so the next row can tell whether a new boat begins.
            nroRegistro = Integer.Parse(row(Embarcacion.Columnas.IdEmbarcacion.ToString).ToString)
        Next
        ' The loop adds a row only when the id changes, so the last boat's row would be lost
        ' without this final Add.
        dtPivot.Rows.Add(dr)

        ' FormatearGrilla must run after binding, because the grid columns it looks up by key
        ' exist only once the DataSource is set.
        ugDetalle.DataSource = dtPivot
        FormatearGrilla()

        ' FormatearGrilla has no engine columns since the slot count changes per query. Here each
        ' slot gets a numbered caption, for example "Potencia (2)", and a width, with power
        ' right-aligned.
        For i = 1 To maxMotores
            ugDetalle.DisplayLayout.Bands(0).Columns(EmbarcacionMotor.Columnas.NombreMarcaMotor.ToString & i.ToString).Header.Caption = "Motor (" & i.ToString & ")"
            ugDetalle.DisplayLayout.Bands(0).Columns(EmbarcacionMotor.Columnas.NombreMarcaMotor.ToString & i.ToString).Width = 200
            ugDetalle.DisplayLayout.Bands(0).Columns(EmbarcacionMotor.Columnas.PotenciaMotor.ToString & i.ToString).Header.Caption = "Potencia (" & i.ToString & ")"
            ugDetalle.DisplayLayout.Bands(0).Columns(EmbarcacionMotor.Columnas.PotenciaMotor.ToString & i.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ugDetalle.DisplayLayout.Bands(0).Columns(EmbarcacionMotor.Columnas.PotenciaMotor.ToString & i.ToString).Width = 80
            ugDetalle.DisplayLayout.Bands(0).Columns(EmbarcacionMotor.Columnas.NumeroSerieMotor.ToString & i.ToString).Header.Caption = "Nro. Serie (" & i.ToString & ")"
            ugDetalle.DisplayLayout.Bands(0).Columns(EmbarcacionMotor.Columnas.NumeroSerieMotor.ToString & i.ToString).Width = 130
        Next

        ' This counts every bound row. After a grid filter changes, ActualizarInfoRegistros counts
        ' only the visible rows.
        usbPie.Panels("Registros").Text = Me.ugDetalle.Rows.Count.ToString + " Registros"
    End Sub

    ''' <summary>
    ''' Sets captions, widths, alignment and formats for the fixed columns of band 0.
    ''' UseFixedHeaders together with Header.Fixed keeps the code and name columns pinned while the
    ''' rest scroll sideways. Matricula gets only a width, so its header shows the column key.
    ''' </summary>
    Protected Sub FormatearGrilla()
        ugDetalle.DisplayLayout.UseFixedHeaders = True
        With ugDetalle.DisplayLayout.Bands(0)
            .Columns(Embarcacion.Columnas.CodigoEmbarcacion.ToString).Header.Caption = "Codigo"
            .Columns(Embarcacion.Columnas.CodigoEmbarcacion.ToString).Width = 80
            .Columns(Embarcacion.Columnas.CodigoEmbarcacion.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(Embarcacion.Columnas.CodigoEmbarcacion.ToString).Header.Fixed = True

            .Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString).Header.Caption = "Nombre"
            .Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString).Width = 200
            .Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString).Header.Fixed = True

            .Columns(Embarcacion.Columnas.NombreCategoriaEmbarcacion.ToString).Header.Caption = "Categoria"
            .Columns(Embarcacion.Columnas.NombreCategoriaEmbarcacion.ToString).Width = 100

            .Columns(Embarcacion.Columnas.CodigoCama.ToString).Header.Caption = "Cama"
            .Columns(Embarcacion.Columnas.CodigoCama.ToString).Width = 80
            .Columns(Embarcacion.Columnas.CodigoCama.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(Nave.Columnas.NombreNave.ToString).Header.Caption = "Nave"
            .Columns(Nave.Columnas.NombreNave.ToString).Width = 70

            .Columns(Embarcacion.Columnas.NombreMarcaEmbarcacion.ToString).Header.Caption = "Marca"
            .Columns(Embarcacion.Columnas.NombreMarcaEmbarcacion.ToString).Width = 200
            .Columns(Embarcacion.Columnas.NombreModeloEmbarcacion.ToString).Header.Caption = "Modelo"
            .Columns(Embarcacion.Columnas.NombreModeloEmbarcacion.ToString).Width = 200
            .Columns(Embarcacion.Columnas.Color.ToString).Header.Caption = "Color"
            .Columns(Embarcacion.Columnas.Color.ToString).Width = 100
            .Columns(Embarcacion.Columnas.Anio.ToString).Header.Caption = "Año"
            .Columns(Embarcacion.Columnas.Anio.ToString).Width = 40
            .Columns(Embarcacion.Columnas.Anio.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns(Embarcacion.Columnas.Eslora.ToString).Header.Caption = "Eslora"
            .Columns(Embarcacion.Columnas.Eslora.ToString).Width = 50
            .Columns(Embarcacion.Columnas.Eslora.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' "N2" shows two decimals with group separators, for example 1234.5 as 1,234.50 (the
            ' separators follow the current culture). The same format is used for the other
            ' measure and amount columns.
            .Columns(Embarcacion.Columnas.Eslora.ToString).Format = "N2"

            .Columns(Embarcacion.Columnas.Manga.ToString).Header.Caption = "Manga"
            .Columns(Embarcacion.Columnas.Manga.ToString).Width = 50
            .Columns(Embarcacion.Columnas.Manga.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(Embarcacion.Columnas.Manga.ToString).Format = "N2"

            .Columns(Embarcacion.Columnas.Puntal.ToString).Header.Caption = "Puntal"
            .Columns(Embarcacion.Columnas.Puntal.ToString).Width = 50
            .Columns(Embarcacion.Columnas.Puntal.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(Embarcacion.Columnas.Puntal.ToString).Format = "N2"

            .Columns(Embarcacion.Columnas.AlturaTotal.ToString).Header.Caption = "Altura T"
            .Columns(Embarcacion.Columnas.AlturaTotal.ToString).Width = 50
            .Columns(Embarcacion.Columnas.AlturaTotal.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(Embarcacion.Columnas.AlturaTotal.ToString).Format = "N2"

            .Columns(Embarcacion.Columnas.ImporteAdicionalEslora.ToString).Header.Caption = "Ad. Eslora"
            .Columns(Embarcacion.Columnas.ImporteAdicionalEslora.ToString).Width = 60
            .Columns(Embarcacion.Columnas.ImporteAdicionalEslora.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(Embarcacion.Columnas.ImporteAdicionalEslora.ToString).Format = "N2"

            .Columns(Embarcacion.Columnas.ImporteAdicionalAlturaTotal.ToString).Header.Caption = "Ad. Alt.T."
            .Columns(Embarcacion.Columnas.ImporteAdicionalAlturaTotal.ToString).Width = 60
            .Columns(Embarcacion.Columnas.ImporteAdicionalAlturaTotal.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(Embarcacion.Columnas.ImporteAdicionalAlturaTotal.ToString).Format = "N2"

            .Columns(Embarcacion.Columnas.NumeroSerieCasco.ToString).Header.Caption = "Nro. Serie Casco"
            .Columns(Embarcacion.Columnas.NumeroSerieCasco.ToString).Width = 150
            .Columns(Embarcacion.Columnas.Matricula.ToString).Width = 200

            .Columns(Embarcacion.Columnas.KilosEnSeco.ToString).Header.Caption = "Kilos"
            .Columns(Embarcacion.Columnas.KilosEnSeco.ToString).Width = 70
            .Columns(Embarcacion.Columnas.KilosEnSeco.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(Embarcacion.Columnas.FechaRecepcion.ToString).Header.Caption = "Recepcion"
            .Columns(Embarcacion.Columnas.FechaRecepcion.ToString).Width = 80
            ' The date columns are String columns in the pivot table, so their text is shown as
            ' the data layer returned it.
            .Columns(Embarcacion.Columnas.FechaRecepcion.ToString).Format = "dd/MM/yyyy"
            .Columns(Embarcacion.Columnas.FechaRecepcion.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns(Embarcacion.Columnas.FechaRetiro.ToString).Header.Caption = "Retiro"
            .Columns(Embarcacion.Columnas.FechaRetiro.ToString).Width = 80
            .Columns(Embarcacion.Columnas.FechaRetiro.ToString).Format = "dd/MM/yyyy"
            .Columns(Embarcacion.Columnas.FechaRetiro.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns(Embarcacion.Columnas.FechaAlta.ToString).Header.Caption = "Alta"
            .Columns(Embarcacion.Columnas.FechaAlta.ToString).Width = 70
            .Columns(Embarcacion.Columnas.FechaAlta.ToString).Format = "dd/MM/yyyy"
            .Columns(Embarcacion.Columnas.FechaAlta.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns(Embarcacion.Columnas.Activo.ToString).Header.Caption = "Activo"
            .Columns(Embarcacion.Columnas.Activo.ToString).Width = 40

            .Columns(Embarcacion.Columnas.ImporteAsegurado.ToString).Header.Caption = "Imp. Asegurado"
            .Columns(Embarcacion.Columnas.ImporteAsegurado.ToString).Width = 150
            .Columns(Embarcacion.Columnas.ImporteAsegurado.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns(Embarcacion.Columnas.ImporteAsegurado.ToString).Format = "N2"

            .Columns(Entidades.Cliente.Columnas.CodigoCliente.ToString).Header.Caption = "Responsable Cargos"
            .Columns(Entidades.Cliente.Columnas.CodigoCliente.ToString).Width = 200
            .Columns(Entidades.Cliente.Columnas.Telefono.ToString).Header.Caption = "Telefono"
            .Columns(Entidades.Cliente.Columnas.Telefono.ToString).Width = 120
            .Columns(Entidades.Cliente.Columnas.Celular.ToString).Header.Caption = "Celular"
            .Columns(Entidades.Cliente.Columnas.Celular.ToString).Width = 120
            .Columns(Entidades.Cliente.Columnas.CorreoElectronico.ToString).Header.Caption = "Correo Electronico"
            .Columns(Entidades.Cliente.Columnas.CorreoElectronico.ToString).Width = 150
            .Columns(Brivitia.CysaBex.Entidades.Categoria.Columnas.NombreCategoria.ToString).Header.Caption = "Categoría Resp. Cargos"
            .Columns(Brivitia.CysaBex.Entidades.Categoria.Columnas.NombreCategoria.ToString).Width = 120
        End With
    End Sub

    Private Sub RefrescarDatosGrilla()
        ' Only the rows are cleared. The table stays bound with its columns, so the grid keeps a
        ' schema when the next load finds nothing. The cast assumes the source is a DataTable,
        ' which is the only type CargarGrilla assigns.
        If Not Me.ugDetalle.DataSource Is Nothing Then
            CType(Me.ugDetalle.DataSource, DataTable).Rows.Clear()
        End If
    End Sub

    Private Sub tsbPreferencias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPreferencias.Click
        Try
            ' Using disposes the dialog once it closes. The grid is passed to it directly, so
            ' changes it makes apply to the live grid.
            Using frm As New Preferencias(Me.ugDetalle, True)
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbVistaEspecial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbVistaEspecial.Click
        ' Toggles band 0 between the normal row layout and card view on each click.
        Me.ugDetalle.DisplayLayout.Bands(0).CardView = Not Me.ugDetalle.DisplayLayout.Bands(0).CardView
    End Sub

    ''' <summary>
    ''' Builds the search combo from the visible columns of band 0 in their grid order. Caption is
    ''' the display text and key the value, which CargarGrilla sends as Buscar.Columna. Engine slot
    ''' keys such as PotenciaMotor2 are listed as well, as they stood after the first load.
    ''' </summary>
    Private Sub CargarComboColumnas()
        Dim dt As New DataTable
        dt.Columns.Add("Nombre", Type.GetType("System.String"))
        dt.Columns.Add("Key", Type.GetType("System.String"))
        Dim dr As DataRow
        For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In Me.ugDetalle.DisplayLayout.Bands(0).Columns
            If Not col.Hidden Then
                dr = dt.NewRow()
                dr("Nombre") = col.Header.Caption
                dr("Key") = col.Key
                dt.Rows.Add(dr)

                campoFiltro.Add(col.Key, col.Header.Caption)
            End If
            ' Every column, hidden or not, is made read-only, so cells can be activated for the
            ' combo sync but not edited.
            col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Next

        ' With ValueMember set to "Key", SelectedValue returns the column key that CargarGrilla
        ' reads.
        Me.tstColumnas.ComboBox.DataSource = dt
        Me.tstColumnas.ComboBox.DisplayMember = "Nombre"
        Me.tstColumnas.ComboBox.ValueMember = "Key"
    End Sub

#Region "Grilla"

    Private Sub ugDetalle_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugDetalle.AfterCellActivate
        Try
            ' Only columns listed in the combo are selected. For a hidden column's cell, the combo
            ' keeps its previous choice.
            If Me.campoFiltro.ContainsKey(Me.ugDetalle.ActiveCell.Column.Key) Then
                Me.tstColumnas.ComboBox.SelectedValue = Me.ugDetalle.ActiveCell.Column.Key
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub ugDetalle_AfterRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles ugDetalle.AfterRowFilterChanged
        Try
            Me.ActualizarInfoRegistros()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub ActualizarInfoRegistros()
        ' The plural is used only above one row, so both 0 and 1 show "Registro", while 5 shows "5
        ' Registros". VisibleRowCount reflects the grid's own row filters, not the database
        ' search.
        If Me.ugDetalle.Rows.VisibleRowCount > 1 Then
            usbPie.Panels("Registros").Text = Me.ugDetalle.Rows.VisibleRowCount.ToString + " Registros"
        Else
            usbPie.Panels("Registros").Text = Me.ugDetalle.Rows.VisibleRowCount.ToString + " Registro"
        End If
    End Sub

#End Region

End Class

' Shows a read-only report of clients and their boats in an Infragistics grid, with search, Excel
' and PDF export, printing and view options around it. CargarGrilla reads one source row per
' client-boat pair, flattens those rows into one pivot row per client with three numbered columns
' per boat slot, binds the result, and has FormatearGrilla set captions and widths. Loading goes
' through the refresh button. OnLoad clicks it before styling any columns. CargarComboColumnas
' must run after that first load, because it stops at a caption that FormatearGrilla assigns and
' it fills campoFiltro, which only grows. A non-empty search box makes CargarGrilla query with a
' filter built from the chosen combo column, and refresh empties the box first, so refresh always
' takes the unfiltered branch.
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Entidades

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The form's state lives in the grid's bound pivot table, the search box, the column combo and the
''' campoFiltro map of filterable column keys to captions.
''' </summary>
Public Class InfClientes

#Region " Campos "

#End Region

#Region " Propiedades "


#End Region

#Region " Constructores "

    Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
    End Sub

#End Region

#Region " Eventos "

    ''' <summary>
    ''' Loads data first by clicking refresh, so that band 0 has its columns. It then makes every
    ''' column read-only, right-aligns Decimal columns, sizes DateTime columns, and finally fills
    ''' the search-column combo. An exception in any step is shown as a message and the remaining
    ''' steps are skipped.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        MyBase.OnLoad(e)

        Try

            ' Runs the same path as the refresh button, so the grid is bound and formatted before
            ' the loop below styles its columns.
            tsbRefrescar.PerformClick()

            Dim columnas As ColumnsCollection = ugDetalle.DisplayLayout.Bands(0).Columns
            For Each col As UltraGridColumn In columnas

                col.CellActivation = Activation.NoEdit

                ' In the pivot built by CargarGrilla the Decimal column is SaldoAcciones, so this
                ' right-aligns it. FormatearGrilla sets the same alignment.
                If col.DataType Is Type.GetType("System.Decimal") Then

                    col.CellAppearance.TextHAlign = HAlign.Right

                End If

                If col.DataType Is Type.GetType("System.DateTime") Then

                    col.Width = 90

                    ' A DateTime column whose key contains Hora shows hours and minutes after the
                    ' date and is widened from 90 to 100.
                    If col.Key.Contains("Hora") Then

                        col.Format = "dd/MM/yyyy HH:mm"
                        col.Width = 100

                    End If

                End If

            Next

            ' This call must follow the load. It stops at the column captioned Activo, a caption
            ' that FormatearGrilla assigns, and it adds keys to campoFiltro, whose Add throws on a
            ' repeated key if the method runs twice.
            CargarComboColumnas()

        Catch ex As Exception

            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    ''' <summary>
    ''' F5 anywhere the form receives KeyUp repeats the full refresh, which clears the search box
    ''' and reloads.
    ''' </summary>
    Private Sub InfClientes_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        Try

            If e.KeyCode = Keys.F5 Then

                tsbRefrescar.PerformClick()

            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    ''' <summary>
    ''' Full reload. It empties the search, resets band 0, clears the old rows, rebuilds the pivot
    ''' and updates the footer count, all under a wait cursor.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click

        Try

            Me.Cursor = Cursors.WaitCursor

            ' Emptying the search box makes CargarGrilla take its unfiltered branch. The Tag is
            ' cleared along with it.
            Me.tstBuscar.Text = String.Empty
            Me.tstBuscar.Tag = Nothing

            ' Returns band 0 to its defaults before rebinding, so captions and widths come from
            ' the FormatearGrilla run inside CargarGrilla.
            Me.ugDetalle.DisplayLayout.Bands(0).Reset()

            ' The old rows are cleared first. If CargarGrilla then finds no records and exits
            ' early, the grid shows an empty table instead of the previous data.
            RefrescarDatosGrilla()
            CargarGrilla()

            ' This overwrites the footer text that CargarGrilla wrote, using the visible-row count
            ' and the singular or plural word.
            ActualizarInfoRegistros()

        Catch ex As Exception

            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Finally
            ' Finally restores the normal cursor even when loading throws.
            Me.Cursor = Cursors.Default

        End Try


    End Sub

    ''' <summary>
    ''' Counts only the rows the grid shows after its own row filters. A count of 1 or 0 gets the
    ''' singular word: 1 gives "1 Registro", 0 gives "0 Registro" and 12 gives "12 Registros".
    ''' </summary>
    Private Sub ActualizarInfoRegistros()

        If ugDetalle.Rows.VisibleRowCount > 1 Then

            usbPie.Panels("Registros").Text = ugDetalle.Rows.VisibleRowCount.ToString() + " Registros"

        Else

            usbPie.Panels("Registros").Text = ugDetalle.Rows.VisibleRowCount.ToString() + " Registro"

        End If

    End Sub

    ''' <summary>
    ''' Suggests a file name made of the form's Name plus .xls. It exports the whole grid only when
    ''' the user confirms the dialog and the chosen name is not blank.
    ''' </summary>
    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click

        Try

            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"

            If sfdExportar.ShowDialog() = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then

                ' The 97-2003 format matches the .xls extension. It caps a sheet at 65,536 rows
                ' and 256 columns, so 36 fixed columns plus 3 per boat slot fit up to 73 slots.
                UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)

            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    ''' <summary>
    ''' Uses the same dialog and checks as the Excel export, but suggests .pdf and writes through
    ''' the document exporter in PDF format.
    ''' </summary>
    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click

        Try

            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"

            If sfdExportar.ShowDialog() = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then

                UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)

            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    ''' <summary>
    ''' Opens a landscape print preview of the grid, with a bold header and a footer carrying
    ''' today's date.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbImprimir.Click


        Try


            ' With no rows there is nothing to print, so no preview opens.
            If ugDetalle.Rows.Count = 0 Then

                Exit Sub

            End If

            ' The header is the company name, a blank line, then the form's title, centred.
            Dim encabezado As String = Publicos.NombreEmpresa _
                    & Environment.NewLine & Environment.NewLine _
                    & Me.Text & Environment.NewLine

            UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1

            UltraGridPrintDocument1.Header.TextCenter = encabezado

            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = DefaultableBoolean.True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' PrintDocument margins are in hundredths of an inch, so the sides and top get 0.2
            ' inch and the bottom gets 0.4 inch.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40

            UltraGridPrintDocument1.DefaultPageSettings.Landscape = True

            ' The footer shows today's date as day/month/year with no time.
            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")

            UltraPrintPreviewDialog1.ShowDialog()

        Catch ex As Exception

            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Follows the checkbox, expanding or collapsing every row including all of its descendants.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged

        If chkExpandAll.Checked Then

            Me.ugDetalle.Rows.ExpandAll(True)

        Else

            Me.ugDetalle.Rows.CollapseAll(True)

        End If

    End Sub

#End Region

#Region " Métodos "


    Protected Overridable Sub RefreshGrid()


    End Sub

    ''' <summary>
    ''' Overridable entry point for the filter button. It reloads through CargarGrilla, which reads
    ''' the search box and combo itself. Any error is shown as a message here, so callers such as
    ''' tsbFiltrar_Click continue after a failure.
    ''' </summary>
    Protected Overridable Sub Buscar()

        Try

            CargarGrilla()

        Catch ex As Exception

            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    ''' <summary>
    ''' Builds one pivot row per client from a source table that holds one row per client-boat pair.
    ''' It gets the source rows, and cant (the number of boat slots), from Clientes and
    ''' Embarcaciones, creates 36 fixed columns plus the slot columns, and groups consecutive source
    ''' rows by IdCliente. It then binds the pivot and formats it. Rows of one client must be
    ''' adjacent, because any change of IdCliente starts a new pivot row. No client may have more
    ''' source rows than cant, or the slot column lookup fails.
    ''' </summary>
    Private Sub CargarGrilla()

        Dim c As New Clientes
        Dim e As New Embarcaciones

        Dim dtClientes As DataTable
        Dim cant As Integer

        ' An empty search box loads without a filter. Otherwise the filter is the key of the
        ' combo's selected column together with the typed text.
        If Me.tstBuscar.Text.Length = 0 Then

            dtClientes = c.GetTodosLosClientesYEmbarcaciones(Nothing)

            cant = e.GetMaximaCantidadDeEmbarcaciones()

        Else
            Dim b As New Buscar
            ' SelectedValue is a column Key, because CargarComboColumnas sets the combo's
            ' ValueMember to Key.
            b.Columna = tstColumnas.ComboBox.SelectedValue.ToString
            b.Valor = tstBuscar.Text

            ' With a search active, cant comes from the same filter, so the slot columns are sized
            ' for the filtered rows.
            cant = e.GetMaximaCantidadDeEmbarcaciones2(b)

            dtClientes = c.GetTodosLosClientesYEmbarcaciones(b)

        End If

        ' A new table is built on each call. Binding it at the end replaces the previous table as
        ' the grid's data source.
        Dim pivot As New DataTable("Pivot")

        ' Column keys are the enum members' ToString text. Rows are filled and FormatearGrilla
        ' looks columns up with these same keys.
        pivot.Columns.Add(Entidades.Cliente.Columnas.IdCliente.ToString, Type.GetType("System.Int64"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.CodigoCliente.ToString, Type.GetType("System.Int64"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.NombreCliente.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.NombreCategoria.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.IdTipoPersona.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.SaldoAcciones.ToString, Type.GetType("System.Decimal"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.CamasAsignadas.ToString, Type.GetType("System.Int32"))
        ' Date fields are typed as String in this table, so the DateTime styling in OnLoad does
        ' not apply to them.
        pivot.Columns.Add(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.ApellidoMaterno.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.NombreCategoriaFiscal.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.NombreTipoSociedad.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.NombreDeFantasia.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.Direccion.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.IdLocalidad.ToString, Type.GetType("System.Int32"))
        ' This column is keyed by literal text, which must match the source column of the same
        ' name read when rows are filled and the key FormatearGrilla looks up.
        pivot.Columns.Add("NombreLocalidad", Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.Telefono.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.Celular.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.CorreoElectronico.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.FechaNacimiento.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.TipoDocCliente.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.NroDocCliente.ToString, Type.GetType("System.Int64"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.CUIT.ToString, Type.GetType("System.Int64"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.NombreEstadoCivil.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.NombreNacionalidad.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.CodigoClienteConyuge.ToString, Type.GetType("System.Int64"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.NombreClienteConyuge.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.NombreTipoTimonel.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.NumeroCarnetTimonel.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.FechaEstatuto.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.FechaPoder.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.FechaContratoSocial.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString, Type.GetType("System.String"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.FechaAlta.ToString, Type.GetType("System.String"))
        ' Activo is the last column the search combo offers, because CargarComboColumnas stops at
        ' its caption. IdentificacionCred, which follows it, is not offered.
        pivot.Columns.Add(Entidades.Cliente.Columnas.Activo.ToString, Type.GetType("System.Boolean"))
        pivot.Columns.Add(Entidades.Cliente.Columnas.IdentificacionCred.ToString, Type.GetType("System.String"))

        ' Each slot adds three columns after the 36 fixed ones. The key is the member's ToString
        ' text followed by the slot number. With cant = 2 the table has 36 + 6 = 42 columns.
        For i As Integer = 1 To cant

            pivot.Columns.Add(Embarcacion.Columnas.NombreEmbarcacion.ToString & i.ToString, Type.GetType("System.String"))
            pivot.Columns.Add(Embarcacion.Columnas.CodigoEmbarcacion.ToString & i.ToString, Type.GetType("System.Int32"))
            pivot.Columns.Add(EmbarcacionCliente.Columnas.Tipo.ToString & i.ToString, Type.GetType("System.String"))

        Next

        ' acumuladoInicio holds the IdCliente of the previous source row. acumuladoColInicio is
        ' the slot number of the current row within its client. newRow is the pivot row being
        ' filled.
        Dim acumuladoInicio As Integer = 0
        Dim acumuladoColInicio As Integer = 0
        Dim newRow As DataRow = Nothing

        ' When nothing is found, a message is shown and the grid keeps what it had. On the refresh
        ' path that is an empty table, because RefrescarDatosGrilla ran first.
        If dtClientes.Rows.Count = 0 Then

            MessageBox.Show("No se han encontrado registros.", "Informe Clientes", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub

        End If

        If dtClientes.Rows.Count > 0 Then

            ' Seeding with the first row's IdCliente makes the first iteration take the Else
            ' branch. So newRow is created there before the If branch ever adds it.
            Dim primerRegistro As DataRow = dtClientes.Rows(0)
            acumuladoInicio = Integer.Parse(primerRegistro(Entidades.Cliente.Columnas.IdCliente.ToString).ToString)

        End If

        ' Example: source rows for client 7 with boats A and B, then client 9 with boat C. Row 1
        ' has slot 1 and the same id, so the Else branch creates the row for 7 and fills slot 1.
        ' Row 2 has slot 2 and the same id, so it fills slot 2. Row 3 changes the id, the slot
        ' resets to 1, the row for 7 is added and a row for 9 is started. After the loop the row
        ' for 9 is added, giving two pivot rows.
        For Each filaSql As DataRow In dtClientes.Rows

            ' The counter rises before the id test, so within one client the slots go 1, 2, 3 in
            ' source order.
            acumuladoColInicio = acumuladoColInicio + 1

            ' A different IdCliente closes the current pivot row and opens a new one. Client
            ' fields come only from a client's first source row; its later rows add only boat
            ' fields.
            If acumuladoInicio <> Integer.Parse(filaSql(Entidades.Cliente.Columnas.IdCliente.ToString).ToString) Then

                acumuladoColInicio = 1

                ' Adds the previous client's finished row before the next client's row is started.
                pivot.Rows.Add(newRow)

                newRow = pivot.NewRow()

                newRow(Entidades.Cliente.Columnas.IdCliente.ToString) = filaSql(Entidades.Cliente.Columnas.IdCliente.ToString)
                newRow(Entidades.Cliente.Columnas.CodigoCliente.ToString) = filaSql(Entidades.Cliente.Columnas.CodigoCliente.ToString)
                newRow(Entidades.Cliente.Columnas.NombreCliente.ToString) = filaSql(Entidades.Cliente.Columnas.NombreCliente.ToString)

                newRow(Entidades.Cliente.Columnas.NombreDeFantasia.ToString) = filaSql(Entidades.Cliente.Columnas.NombreDeFantasia.ToString)
                newRow(Entidades.Cliente.Columnas.Direccion.ToString) = filaSql(Entidades.Cliente.Columnas.Direccion.ToString)
                newRow(Entidades.Cliente.Columnas.Telefono.ToString) = filaSql(Entidades.Cliente.Columnas.Telefono.ToString)
                newRow(Entidades.Cliente.Columnas.FechaNacimiento.ToString) = filaSql(Entidades.Cliente.Columnas.FechaNacimiento.ToString)
                newRow(Entidades.Cliente.Columnas.CorreoElectronico.ToString) = filaSql(Entidades.Cliente.Columnas.CorreoElectronico.ToString)
                newRow(Entidades.Cliente.Columnas.Celular.ToString) = filaSql(Entidades.Cliente.Columnas.Celular.ToString)
                newRow(Entidades.Cliente.Columnas.TipoDocCliente.ToString) = filaSql(Entidades.Cliente.Columnas.TipoDocCliente.ToString)
                newRow(Entidades.Cliente.Columnas.NroDocCliente.ToString) = filaSql(Entidades.Cliente.Columnas.NroDocCliente.ToString)
                newRow(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString) = filaSql(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString)
                newRow(Entidades.Cliente.Columnas.ApellidoMaterno.ToString) = filaSql(Entidades.Cliente.Columnas.ApellidoMaterno.ToString)
                newRow(Entidades.Cliente.Columnas.CUIT.ToString) = filaSql(Entidades.Cliente.Columnas.CUIT.ToString)
                newRow(Entidades.Cliente.Columnas.CodigoClienteConyuge.ToString) = filaSql(Entidades.Cliente.Columnas.CodigoClienteConyuge.ToString)
                newRow(Entidades.Cliente.Columnas.NombreClienteConyuge.ToString) = filaSql(Entidades.Cliente.Columnas.NombreClienteConyuge.ToString)

                newRow(Entidades.Cliente.Columnas.NumeroCarnetTimonel.ToString) = filaSql(Entidades.Cliente.Columnas.NumeroCarnetTimonel.ToString)
                newRow(Entidades.Cliente.Columnas.FechaEstatuto.ToString) = filaSql(Entidades.Cliente.Columnas.FechaEstatuto.ToString)
                newRow(Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString) = filaSql(Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString)
                newRow(Entidades.Cliente.Columnas.FechaPoder.ToString) = filaSql(Entidades.Cliente.Columnas.FechaPoder.ToString)
                newRow(Entidades.Cliente.Columnas.FechaContratoSocial.ToString) = filaSql(Entidades.Cliente.Columnas.FechaContratoSocial.ToString)
                newRow(Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString) = filaSql(Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString)

                newRow(Entidades.Cliente.Columnas.SaldoAcciones.ToString) = filaSql(Entidades.Cliente.Columnas.SaldoAcciones.ToString)
                newRow(Entidades.Cliente.Columnas.CamasAsignadas.ToString) = filaSql(Entidades.Cliente.Columnas.CamasAsignadas.ToString)

                newRow(Entidades.Cliente.Columnas.NombreCategoria.ToString) = filaSql(Entidades.Cliente.Columnas.NombreCategoria.ToString)
                newRow(Entidades.Cliente.Columnas.IdTipoPersona.ToString) = filaSql(Entidades.Cliente.Columnas.IdTipoPersona.ToString)
                newRow(Entidades.Cliente.Columnas.NombreCategoriaFiscal.ToString) = filaSql(Entidades.Cliente.Columnas.NombreCategoriaFiscal.ToString)
                newRow(Entidades.Cliente.Columnas.NombreTipoSociedad.ToString) = filaSql(Entidades.Cliente.Columnas.NombreTipoSociedad.ToString)
                newRow(Entidades.Cliente.Columnas.IdLocalidad.ToString) = filaSql(Entidades.Cliente.Columnas.IdLocalidad.ToString)
                newRow("NombreLocalidad") = filaSql("NombreLocalidad")

                newRow(Entidades.Cliente.Columnas.NombreEstadoCivil.ToString) = filaSql(Entidades.Cliente.Columnas.NombreEstadoCivil.ToString)
                newRow(Entidades.Cliente.Columnas.NombreNacionalidad.ToString) = filaSql(Entidades.Cliente.Columnas.NombreNacionalidad.ToString)
                newRow(Entidades.Cliente.Columnas.NombreTipoTimonel.ToString) = filaSql(Entidades.Cliente.Columnas.NombreTipoTimonel.ToString)
                newRow(Entidades.Cliente.Columnas.FechaAlta.ToString) = filaSql(Entidades.Cliente.Columnas.FechaAlta.ToString)
                newRow(Entidades.Cliente.Columnas.Activo.ToString) = filaSql(Entidades.Cliente.Columnas.Activo.ToString)
                newRow(Entidades.Cliente.Columnas.IdentificacionCred.ToString) = filaSql(Entidades.Cliente.Columnas.IdentificacionCred.ToString)

                ' Fills slot 1 of the new client with the boat fields from its first source row.
                newRow(Embarcacion.Columnas.CodigoEmbarcacion.ToString & acumuladoColInicio.ToString) = _
                    filaSql(Embarcacion.Columnas.CodigoEmbarcacion.ToString)
                newRow(Embarcacion.Columnas.NombreEmbarcacion.ToString & acumuladoColInicio.ToString) = _
                    filaSql(Embarcacion.Columnas.NombreEmbarcacion.ToString)
                newRow(EmbarcacionCliente.Columnas.Tipo.ToString & acumuladoColInicio.ToString) = _
                    filaSql(EmbarcacionCliente.Columnas.Tipo.ToString)

            Else

                ' A counter of 1 in this branch happens only for the very first source row,
                ' because every later change of client is handled above. This creates the first
                ' pivot row and copies its client fields.
                If acumuladoColInicio = 1 Then

                    newRow = pivot.NewRow()

                    newRow(Entidades.Cliente.Columnas.IdCliente.ToString) = filaSql(Entidades.Cliente.Columnas.IdCliente.ToString)
                    newRow(Entidades.Cliente.Columnas.CodigoCliente.ToString) = filaSql(Entidades.Cliente.Columnas.CodigoCliente.ToString)
                    newRow(Entidades.Cliente.Columnas.NombreCliente.ToString) = filaSql(Entidades.Cliente.Columnas.NombreCliente.ToString)

                    newRow(Entidades.Cliente.Columnas.NombreDeFantasia.ToString) = filaSql(Entidades.Cliente.Columnas.NombreDeFantasia.ToString)
                    newRow(Entidades.Cliente.Columnas.Direccion.ToString) = filaSql(Entidades.Cliente.Columnas.Direccion.ToString)
                    newRow(Entidades.Cliente.Columnas.Telefono.ToString) = filaSql(Entidades.Cliente.Columnas.Telefono.ToString)
                    newRow(Entidades.Cliente.Columnas.FechaNacimiento.ToString) = filaSql(Entidades.Cliente.Columnas.FechaNacimiento.ToString)
                    newRow(Entidades.Cliente.Columnas.CorreoElectronico.ToString) = filaSql(Entidades.Cliente.Columnas.CorreoElectronico.ToString)
                    newRow(Entidades.Cliente.Columnas.Celular.ToString) = filaSql(Entidades.Cliente.Columnas.Celular.ToString)
                    newRow(Entidades.Cliente.Columnas.TipoDocCliente.ToString) = filaSql(Entidades.Cliente.Columnas.TipoDocCliente.ToString)
                    newRow(Entidades.Cliente.Columnas.NroDocCliente.ToString) = filaSql(Entidades.Cliente.Columnas.NroDocCliente.ToString)
                    newRow(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString) = filaSql(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString)
                    newRow(Entidades.Cliente.Columnas.ApellidoMaterno.ToString) = filaSql(Entidades.Cliente.Columnas.ApellidoMaterno.ToString)
                    newRow(Entidades.Cliente.Columnas.CUIT.ToString) = filaSql(Entidades.Cliente.Columnas.CUIT.ToString)
                    newRow(Entidades.Cliente.Columnas.CodigoClienteConyuge.ToString) = filaSql(Entidades.Cliente.Columnas.CodigoClienteConyuge.ToString)
                    newRow(Entidades.Cliente.Columnas.NombreClienteConyuge.ToString) = filaSql(Entidades.Cliente.Columnas.NombreClienteConyuge.ToString)

                    newRow(Entidades.Cliente.Columnas.NumeroCarnetTimonel.ToString) = filaSql(Entidades.Cliente.Columnas.NumeroCarnetTimonel.ToString)
                    newRow(Entidades.Cliente.Columnas.FechaEstatuto.ToString) = filaSql(Entidades.Cliente.Columnas.FechaEstatuto.ToString)
                    newRow(Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString) = filaSql(Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString)
                    newRow(Entidades.Cliente.Columnas.FechaPoder.ToString) = filaSql(Entidades.Cliente.Columnas.FechaPoder.ToString)
                    newRow(Entidades.Cliente.Columnas.FechaContratoSocial.ToString) = filaSql(Entidades.Cliente.Columnas.FechaContratoSocial.ToString)
                    newRow(Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString) = filaSql(Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString)

                    newRow(Entidades.Cliente.Columnas.SaldoAcciones.ToString) = filaSql(Entidades.Cliente.Columnas.SaldoAcciones.ToString)
                    newRow(Entidades.Cliente.Columnas.CamasAsignadas.ToString) = filaSql(Entidades.Cliente.Columnas.CamasAsignadas.ToString)

                    newRow(Entidades.Cliente.Columnas.NombreCategoria.ToString) = filaSql(Entidades.Cliente.Columnas.NombreCategoria.ToString)
                    newRow(Entidades.Cliente.Columnas.IdTipoPersona.ToString) = filaSql(Entidades.Cliente.Columnas.IdTipoPersona.ToString)
                    newRow(Entidades.Cliente.Columnas.NombreCategoriaFiscal.ToString) = filaSql(Entidades.Cliente.Columnas.NombreCategoriaFiscal.ToString)
                    newRow(Entidades.Cliente.Columnas.NombreTipoSociedad.ToString) = filaSql(Entidades.Cliente.Columnas.NombreTipoSociedad.ToString)
                    newRow(Entidades.Cliente.Columnas.IdLocalidad.ToString) = filaSql(Entidades.Cliente.Columnas.IdLocalidad.ToString)
                    newRow("NombreLocalidad") = filaSql("NombreLocalidad")

                    newRow(Entidades.Cliente.Columnas.NombreEstadoCivil.ToString) = filaSql(Entidades.Cliente.Columnas.NombreEstadoCivil.ToString)
                    newRow(Entidades.Cliente.Columnas.NombreNacionalidad.ToString) = filaSql(Entidades.Cliente.Columnas.NombreNacionalidad.ToString)
                    newRow(Entidades.Cliente.Columnas.NombreTipoTimonel.ToString) = filaSql(Entidades.Cliente.Columnas.NombreTipoTimonel.ToString)
                    newRow(Entidades.Cliente.Columnas.FechaAlta.ToString) = filaSql(Entidades.Cliente.Columnas.FechaAlta.ToString)
                    newRow(Entidades.Cliente.Columnas.Activo.ToString) = filaSql(Entidades.Cliente.Columnas.Activo.ToString)
                    newRow(Entidades.Cliente.Columnas.IdentificacionCred.ToString) = filaSql(Entidades.Cliente.Columnas.IdentificacionCred.ToString)


                End If

                ' Writes the boat fields into the current slot. For a client's second source row
                ' they go to the columns ending in 2.
                newRow(Embarcacion.Columnas.CodigoEmbarcacion.ToString & acumuladoColInicio.ToString) = _
                    filaSql(Embarcacion.Columnas.CodigoEmbarcacion.ToString)
                newRow(Embarcacion.Columnas.NombreEmbarcacion.ToString & acumuladoColInicio.ToString) = _
                    filaSql(Embarcacion.Columnas.NombreEmbarcacion.ToString)
                newRow(EmbarcacionCliente.Columnas.Tipo.ToString & acumuladoColInicio.ToString) = _
                    filaSql(EmbarcacionCliente.Columnas.Tipo.ToString)

            End If

            ' Remembers this row's id so the next iteration can tell whether the client changed.
            acumuladoInicio = Integer.Parse(filaSql(Entidades.Cliente.Columnas.IdCliente.ToString).ToString)

        Next

        ' The loop adds a row only when the id changes, so the last client's row is added here.
        pivot.Rows.Add(newRow)

        ugDetalle.DataSource = pivot

        ' FormatearGrilla must run after binding, because it looks up band 0 columns that exist
        ' only once the pivot is the data source.
        FormatearGrilla()

        ' Slot captions are numbered by slot. With cant = 2 they read Codigo (1), Embarcacion (1),
        ' Tipo (1), Codigo (2), Embarcacion (2), Tipo (2). The keys are built exactly as when the
        ' columns were created.
        For i As Integer = 1 To cant

            ugDetalle.DisplayLayout.Bands(0).Columns(Embarcacion.Columnas.CodigoEmbarcacion.ToString & i.ToString).Header.Caption = "Codigo (" & i.ToString & ")"
            ugDetalle.DisplayLayout.Bands(0).Columns(Embarcacion.Columnas.CodigoEmbarcacion.ToString & i.ToString).Width = 70

            ugDetalle.DisplayLayout.Bands(0).Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString & i.ToString).Header.Caption = "Embarcacion (" & i.ToString & ")"
            ugDetalle.DisplayLayout.Bands(0).Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString & i.ToString).Width = 200

            ugDetalle.DisplayLayout.Bands(0).Columns(EmbarcacionCliente.Columnas.Tipo.ToString & i.ToString).Header.Caption = "Tipo (" & i.ToString & ")"
            ugDetalle.DisplayLayout.Bands(0).Columns(EmbarcacionCliente.Columnas.Tipo.ToString & i.ToString).Width = 70

        Next

        ' Counts all rows and always uses the plural word. On the refresh path,
        ' ActualizarInfoRegistros replaces this text right after.
        usbPie.Panels("Registros").Text = ugDetalle.Rows.Count.ToString() & " Registros"

    End Sub

    ''' <summary>
    ''' Sets the caption, width, format and alignment of each fixed client column in band 0 after
    ''' every bind. Each lookup is by key and throws if the column is missing. The keys used here,
    ''' including literal ones such as NombreCategoria and IdLocalidad, must equal the keys
    ''' CargarGrilla creates.
    ''' </summary>
    Private Sub FormatearGrilla()


        ' Turns on fixed headers, so that the columns marked Header.Fixed below, Codigo and
        ' Nombre, stay in view during horizontal scrolling.
        ugDetalle.DisplayLayout.UseFixedHeaders = True

        Dim bandCliente As UltraGridBand = ugDetalle.DisplayLayout.Bands(0)

        bandCliente.Columns(Entidades.Cliente.Columnas.CodigoCliente.ToString).Header.Caption = "Codigo"
        bandCliente.Columns(Entidades.Cliente.Columnas.CodigoCliente.ToString).Width = 80
        bandCliente.Columns(Entidades.Cliente.Columnas.CodigoCliente.ToString).CellAppearance.TextHAlign = HAlign.Right
        bandCliente.Columns(Entidades.Cliente.Columnas.CodigoCliente.ToString).Header.Fixed = True

        ' IdCliente stays in the table because the pivot groups by it, but it is hidden. Being
        ' hidden also keeps it out of the search combo.
        bandCliente.Columns(Entidades.Cliente.Columnas.IdCliente.ToString).Hidden = True

        bandCliente.Columns(Entidades.Cliente.Columnas.NombreCliente.ToString).Header.Caption = "Nombre"
        bandCliente.Columns(Entidades.Cliente.Columnas.NombreCliente.ToString).Width = 200
        bandCliente.Columns(Entidades.Cliente.Columnas.NombreCliente.ToString).Header.Fixed = True

        bandCliente.Columns("NombreCategoria").Header.Caption = "Categoría"
        bandCliente.Columns("NombreCategoria").Width = 120

        bandCliente.Columns("IdTipoPersona").Header.Caption = "T.P."
        bandCliente.Columns("IdTipoPersona").Width = 40
        bandCliente.Columns("IdTipoPersona").CellAppearance.TextHAlign = HAlign.Center

        bandCliente.Columns(Entidades.Cliente.Columnas.SaldoAcciones.ToString).Header.Caption = "Acciones"
        bandCliente.Columns(Entidades.Cliente.Columnas.SaldoAcciones.ToString).Width = 70
        ' N0 shows the Decimal rounded, with no decimals and with group separators. In a culture
        ' that groups with commas, 1234.6 shows as 1,235.
        bandCliente.Columns(Entidades.Cliente.Columnas.SaldoAcciones.ToString).Format = "N0"
        bandCliente.Columns(Entidades.Cliente.Columnas.SaldoAcciones.ToString).CellAppearance.TextHAlign = HAlign.Right

        bandCliente.Columns(Entidades.Cliente.Columnas.CamasAsignadas.ToString).Header.Caption = "Camas Asig."
        bandCliente.Columns(Entidades.Cliente.Columnas.CamasAsignadas.ToString).Width = 80
        bandCliente.Columns(Entidades.Cliente.Columnas.CamasAsignadas.ToString).CellAppearance.TextHAlign = HAlign.Right


        bandCliente.Columns(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString).Header.Caption = "Firma Mandato"
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString).Width = 70
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString).Format = "dd/MM/yyyy"
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaFirmaMandato.ToString).CellAppearance.TextHAlign = HAlign.Center

        bandCliente.Columns(Entidades.Cliente.Columnas.ApellidoMaterno.ToString).Header.Caption = "Apellido Materno"
        bandCliente.Columns(Entidades.Cliente.Columnas.ApellidoMaterno.ToString).Width = 120

        bandCliente.Columns("NombreCategoriaFiscal").Header.Caption = "Categoría Fiscal"
        bandCliente.Columns("NombreCategoriaFiscal").Width = 120

        bandCliente.Columns("NombreTipoSociedad").Header.Caption = "Tipo Soc."
        bandCliente.Columns("NombreTipoSociedad").Width = 60

        bandCliente.Columns(Entidades.Cliente.Columnas.NombreDeFantasia.ToString).Header.Caption = "Nombre de Fantasia"
        bandCliente.Columns(Entidades.Cliente.Columnas.NombreDeFantasia.ToString).Width = 200

        bandCliente.Columns(Entidades.Cliente.Columnas.Direccion.ToString).Header.Caption = "Dirección"
        bandCliente.Columns(Entidades.Cliente.Columnas.Direccion.ToString).Width = 200

        bandCliente.Columns("IdLocalidad").Header.Caption = "C.P."
        bandCliente.Columns("IdLocalidad").Width = 40

        bandCliente.Columns("NombreLocalidad").Header.Caption = "Localidad"
        bandCliente.Columns("NombreLocalidad").Width = 100

        bandCliente.Columns(Entidades.Cliente.Columnas.Telefono.ToString).Header.Caption = "Telefono"
        bandCliente.Columns(Entidades.Cliente.Columnas.Telefono.ToString).Width = 120

        bandCliente.Columns(Entidades.Cliente.Columnas.Celular.ToString).Header.Caption = "Celular"
        bandCliente.Columns(Entidades.Cliente.Columnas.Celular.ToString).Width = 120

        bandCliente.Columns(Entidades.Cliente.Columnas.CorreoElectronico.ToString).Header.Caption = "Correo Electronico"
        bandCliente.Columns(Entidades.Cliente.Columnas.CorreoElectronico.ToString).Width = 150

        bandCliente.Columns(Entidades.Cliente.Columnas.FechaNacimiento.ToString).Header.Caption = "Fecha Nac."
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaNacimiento.ToString).Width = 70
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaNacimiento.ToString).Format = "dd/MM/yyyy"
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaNacimiento.ToString).CellAppearance.TextHAlign = HAlign.Center

        bandCliente.Columns(Entidades.Cliente.Columnas.TipoDocCliente.ToString).Header.Caption = "Tipo Doc."
        bandCliente.Columns(Entidades.Cliente.Columnas.TipoDocCliente.ToString).Width = 40

        bandCliente.Columns(Entidades.Cliente.Columnas.NroDocCliente.ToString).Header.Caption = "Nro. Doc."
        bandCliente.Columns(Entidades.Cliente.Columnas.NroDocCliente.ToString).Width = 80
        bandCliente.Columns(Entidades.Cliente.Columnas.NroDocCliente.ToString).CellAppearance.TextHAlign = HAlign.Right

        bandCliente.Columns(Entidades.Cliente.Columnas.CUIT.ToString).Header.Caption = "CUIT"
        bandCliente.Columns(Entidades.Cliente.Columnas.CUIT.ToString).Width = 100
        ' A custom numeric format on the Int64 value that fills digits from the right: 20123456789
        ' shows as 20-12345678-9.
        bandCliente.Columns(Entidades.Cliente.Columnas.CUIT.ToString).Format = "##-########-#"
        bandCliente.Columns(Entidades.Cliente.Columnas.CUIT.ToString).CellAppearance.TextHAlign = HAlign.Center

        bandCliente.Columns(Entidades.Cliente.Columnas.NombreEstadoCivil.ToString).Header.Caption = "Estado Civil"
        bandCliente.Columns(Entidades.Cliente.Columnas.NombreEstadoCivil.ToString).Width = 120

        bandCliente.Columns(Entidades.Cliente.Columnas.NombreNacionalidad.ToString).Header.Caption = "Nacionalidad"
        bandCliente.Columns(Entidades.Cliente.Columnas.NombreNacionalidad.ToString).Width = 120

        bandCliente.Columns(Entidades.Cliente.Columnas.CodigoClienteConyuge.ToString).Header.Caption = "Cod. Cony."
        bandCliente.Columns(Entidades.Cliente.Columnas.CodigoClienteConyuge.ToString).Width = 80
        bandCliente.Columns(Entidades.Cliente.Columnas.CodigoClienteConyuge.ToString).CellAppearance.TextHAlign = HAlign.Right

        bandCliente.Columns(Entidades.Cliente.Columnas.NombreClienteConyuge.ToString).Header.Caption = "Nombre Conyuge"
        bandCliente.Columns(Entidades.Cliente.Columnas.NombreClienteConyuge.ToString).Width = 200

        bandCliente.Columns(Entidades.Cliente.Columnas.NombreTipoTimonel.ToString).Header.Caption = "Tipo Timonel"
        bandCliente.Columns(Entidades.Cliente.Columnas.NombreTipoTimonel.ToString).Width = 120

        bandCliente.Columns(Entidades.Cliente.Columnas.NumeroCarnetTimonel.ToString).Header.Caption = "Nro. Carnet"
        bandCliente.Columns(Entidades.Cliente.Columnas.NumeroCarnetTimonel.ToString).Width = 120

        bandCliente.Columns(Entidades.Cliente.Columnas.FechaEstatuto.ToString).Header.Caption = "Estatuto"
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaEstatuto.ToString).Width = 70
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaEstatuto.ToString).Format = "dd/MM/yyyy"
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaEstatuto.ToString).CellAppearance.TextHAlign = HAlign.Center

        bandCliente.Columns(Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString).Header.Caption = "Acta D.C."
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString).Width = 70
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString).Format = "dd/MM/yyyy"
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaActaDistribucionCargos.ToString).CellAppearance.TextHAlign = HAlign.Center

        bandCliente.Columns(Entidades.Cliente.Columnas.FechaPoder.ToString).Header.Caption = "Poder"
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaPoder.ToString).Width = 70
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaPoder.ToString).Format = "dd/MM/yyyy"
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaPoder.ToString).CellAppearance.TextHAlign = HAlign.Center

        bandCliente.Columns(Entidades.Cliente.Columnas.FechaContratoSocial.ToString).Header.Caption = "C. Social"
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaContratoSocial.ToString).Width = 70
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaContratoSocial.ToString).Format = "dd/MM/yyyy"
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaContratoSocial.ToString).CellAppearance.TextHAlign = HAlign.Center

        bandCliente.Columns(Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString).Header.Caption = "D. Gerente"
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString).Width = 70
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString).Format = "dd/MM/yyyy"
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaDesignacionGerente.ToString).CellAppearance.TextHAlign = HAlign.Center


        bandCliente.Columns(Entidades.Cliente.Columnas.FechaAlta.ToString).Header.Caption = "Alta"
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaAlta.ToString).Width = 70
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaAlta.ToString).Format = "dd/MM/yyyy"
        bandCliente.Columns(Entidades.Cliente.Columnas.FechaAlta.ToString).CellAppearance.TextHAlign = HAlign.Center


        ' The caption Activo is where CargarComboColumnas stops. Changing this caption changes
        ' which columns the search combo offers.
        bandCliente.Columns(Entidades.Cliente.Columnas.Activo.ToString).Header.Caption = "Activo"
        bandCliente.Columns(Entidades.Cliente.Columnas.Activo.ToString).Width = 40

        bandCliente.Columns(Entidades.Cliente.Columnas.IdentificacionCred.ToString).Header.Caption = "Ident. Cred."
        bandCliente.Columns(Entidades.Cliente.Columnas.IdentificacionCred.ToString).Width = 80


    End Sub

    ''' <summary>
    ''' Empties the currently bound table in place. The cast holds because the only data source this
    ''' form sets is the pivot DataTable. Before the first load DataSource is Nothing, so nothing
    ''' happens.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()

        If ugDetalle.DataSource IsNot Nothing Then

            CType(ugDetalle.DataSource, DataTable).Rows.Clear()

        End If

    End Sub

    ''' <summary>
    ''' Builds the table behind the search-column combo from the grid's visible columns, up to and
    ''' including Activo, and records the same keys in campoFiltro.
    ''' </summary>
    Private Sub CargarComboColumnas()

        Dim dt As New DataTable

        dt.Columns.Add("Nombre", Type.GetType("System.String"))
        dt.Columns.Add("Key", Type.GetType("System.String"))

        Dim newRow As DataRow

        ' Walks band 0 columns in their order. Each visible one is added to the combo table and to
        ' campoFiltro, keyed by column key.
        For Each col As UltraGridColumn In ugDetalle.DisplayLayout.Bands(0).Columns

            If Not col.Hidden Then

                newRow = dt.NewRow()

                newRow("Nombre") = col.Header.Caption
                newRow("Key") = col.Key

                dt.Rows.Add(newRow)

                ' Dictionary.Add throws on a key already present, so this method can run only once
                ' per form instance.
                campoFiltro.Add(col.Key, col.Header.Caption)

            End If

            ' The check comes after the column is added, so Activo itself is offered. Every column
            ' after it, IdentificacionCred and all boat slots, is not.
            If col.Header.Caption = "Activo" Then

                Exit For

            End If

            ' Reached only for columns before Activo. OnLoad has already made every column
            ' read-only.
            col.CellActivation = Activation.NoEdit

        Next

        ' With ValueMember set to Key, SelectedValue is the column key that CargarGrilla and
        ' ugDetalle_AfterCellActivate use.
        tstColumnas.ComboBox.DataSource = dt
        tstColumnas.ComboBox.DisplayMember = "Nombre"
        tstColumnas.ComboBox.ValueMember = "Key"

    End Sub

#End Region

    Private _preservaUltimaColumna As String
    ''' <summary>
    ''' Maps filterable column keys to captions. It is filled by CargarComboColumnas and afterwards
    ''' only read, to decide whether activating a cell should change the combo.
    ''' </summary>
    Private campoFiltro As New Dictionary(Of String, String)

    ''' <summary>
    ''' Buscar, as written here, catches its own errors, so the normal cursor is restored after the
    ''' search.
    ''' </summary>
    Private Sub tsbFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFiltrar.Click

        Me.Cursor = Cursors.WaitCursor

        Buscar()

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Enter in the search box runs the filter button's handler, so both follow the same search
    ''' path.
    ''' </summary>
    Private Sub tstBuscar_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tstBuscar.KeyUp

        If e.KeyCode = Keys.Enter Then

            tsbFiltrar.PerformClick()

        End If

    End Sub

    ''' <summary>
    ''' Activating a cell selects that cell's column in the search combo when the column is
    ''' filterable, so the next search applies to it. Columns that were not offered, such as the
    ''' boat slots, leave the combo unchanged.
    ''' </summary>
    Private Sub ugDetalle_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugDetalle.AfterCellActivate

        Try

            If campoFiltro.ContainsKey(ugDetalle.ActiveCell.Column.Key) Then

                Me.tstColumnas.ComboBox.SelectedValue = ugDetalle.ActiveCell.Column.Key

            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' A change to the grid's own row filter changes the visible-row count, so the footer is
    ''' recomputed.
    ''' </summary>
    Private Sub ugDetalle_AfterRowFilterChanged(ByVal sender As Object, ByVal e As AfterRowFilterChangedEventArgs) Handles ugDetalle.AfterRowFilterChanged

        Try

            ActualizarInfoRegistros()

        Catch ex As Exception

            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the preferences dialog for this grid modally. The Using block disposes the dialog once
    ''' it closes.
    ''' </summary>
    Private Sub tsbPreferencias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPreferencias.Click

        Try

            Using p As New Preferencias(ugDetalle, True)

                p.ShowDialog()
            End Using

        Catch ex As Exception

            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    ''' <summary>
    ''' Switches band 0 between normal rows and card view, flipping its current state on each click.
    ''' </summary>
    Private Sub tsbVistaEspecial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbVistaEspecial.Click


        Dim b As UltraGridBand = Me.ugDetalle.DisplayLayout.Bands(0)

        Dim v As Boolean = b.CardView

        b.CardView = Not v

    End Sub

End Class

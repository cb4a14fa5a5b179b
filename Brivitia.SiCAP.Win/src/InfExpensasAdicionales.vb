' Report form that lists the additional charges billed with expenses over a range of settlement
' periods. The optional filters are lot, expense, owner and additional charge. OnLoad builds the
' helper objects and sets both date pickers to the last settled month. Each filter checkbox
' enables its inputs. The paired lookup controls fetch candidate rows through the rules classes,
' and a selection copies the id and name into both controls. Consultar checks the active filters,
' then CargaGrillaDetalle queries by yyyyMM period numbers, copies the rows into a typed table,
' totals the amounts and binds the grid. The toolbar prints or exports that grid, and F5 or
' Refrescar resets everything.
Imports Brivitia.Entidades

Namespace Brivitia.SiCAP.Win
Public Class InfExpensasAdicionales
    Private _publicosBrivitia As Brivitia.Win.Publicos
    ''' <summary>
    ''' Created in OnLoad. Every lookup handler calls it to prepare the lookup's grid before
    ''' assigning Datos, so those handlers depend on OnLoad having completed.
    ''' </summary>
    Private _publicos As Publicos

    ''' <summary>
    ''' The helpers are created before FechaLiquidacion runs. A failure here only shows a message,
    ''' so the form still opens, possibly without default dates.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicosBrivitia = New Brivitia.Win.Publicos()
            _publicos = New Publicos()

            FechaLiquidacion()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "********************************************* Barra de Herramientas *****************************************************************"

    ''' <summary>
    ''' F5 takes the same path as the Refrescar button, so resetting the form behaves the same from
    ''' the keyboard.
    ''' </summary>
    Private Sub InfExpensasAdicionales_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' RefrescarDatosGrilla empties the bound table, so the record label set afterwards reflects
    ''' the cleared grid.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Cursor = Cursors.WaitCursor

            RefrescarDatosGrilla()

            tssRegistros.Text = ugDetalle.Rows.Count.ToString & " Registros"
        Catch exc As Exception
            MessageBox.Show(exc.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Printing is skipped when the grid is empty. Otherwise the header, margins, orientation and
    ''' footer are set again on every print before the preview opens.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            If ugDetalle.Rows.Count = 0 Then Exit Sub

            Dim _filtros As String = String.Empty
            ' The header always states the period range, and each active filter appends " / label:
            ' value". For example, a lot filter of 12 adds " / Lote: 12".
            _filtros = "Filtros: Rango de Periodos: desde el " & dtpDesde.Text & " hasta el " & dtpHasta.Text

            If chbIdInmueble.Checked Then _filtros &= " / Lote: " & txtIdInmueble.Text
            If chbIdExpensa.Checked Then _filtros &= " / Expensa: " & txtIdExpensa.Text
            If chbPropietario.Checked Then _filtros &= " / Propietario: " & bscCodigo.Text.Trim & " - " & bscPropietario.Text.Trim
            If chbAdicional.Checked Then _filtros &= " / Adicional: " & bscIdAdicional.Text & " - " & bscNombreAdicional.Text

            ' The title stacks the company name, the form caption and the filter summary,
            ' separated by blank lines.
            Dim _titulo As String = Publicos.NombreEmpresa & Environment.NewLine & Environment.NewLine & Me.Text & Environment.NewLine & Environment.NewLine & _filtros
            UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1
            UltraGridPrintDocument1.Header.TextCenter = _titulo

            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' These Margins values are hundredths of an inch, so the sides and top are 0.2 in and
            ' the bottom is 0.4 in, which leaves room for the footer.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40

            UltraGridPrintDocument1.DefaultPageSettings.Landscape = True

            ' The left footer shows the current user's branch and the centre footer shows today's
            ' date. The right footer is filled per page in PagePrinting.
            UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " & Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre
            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & DateTime.Today.ToString("dd/MM/yyyy")

            UltraPrintPreviewDialog1.ShowDialog()


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The default file name comes from the form's Name. A cancelled dialog or a blank name exports
    ''' nothing, and the grid is written as it is currently shown in the legacy .xls format.
    ''' </summary>
    Private Sub tsmiAExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"

            If sfdExportar.ShowDialog = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the Excel export, but the grid goes through the document exporter as PDF.
    ''' </summary>
    Private Sub tsmiAPDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"

            If sfdExportar.ShowDialog = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Raised before each page is printed, so the right footer carries that page's own number.
    ''' </summary>
    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        Me.UltraGridPrintDocument1.Footer.TextRight = "Página: " & UltraGridPrintDocument1.PageNumber.ToString()
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

#End Region

#Region "********************************************* Filtros *****************************************************************"

    ''' <summary>
    ''' Checking and unchecking both clear the lot number, so a value typed earlier cannot survive a
    ''' toggle. The box is enabled only while the filter is on.
    ''' </summary>
    Private Sub chbIdInmueble_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbIdInmueble.CheckedChanged
        Try
            txtIdInmueble.Enabled = chbIdInmueble.Checked
            txtIdInmueble.Text = String.Empty
            txtIdInmueble.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the lot filter: enabled state follows the checkbox and the expense number is
    ''' cleared on every toggle.
    ''' </summary>
    Private Sub chbIdExpensa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbIdExpensa.CheckedChanged
        Try
            txtIdExpensa.Enabled = chbIdExpensa.Checked
            txtIdExpensa.Text = String.Empty
            txtIdExpensa.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Both additional-charge lookups follow the checkbox together. Unchecking clears their id and
    ''' name so a stale selection cannot be sent to the query.
    ''' </summary>
    Private Sub chbAdicional_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbAdicional.CheckedChanged
        bscIdAdicional.Permitido = chbAdicional.Checked
        bscNombreAdicional.Permitido = chbAdicional.Checked

        If Not chbAdicional.Checked Then
            bscIdAdicional.Text = String.Empty
            bscNombreAdicional.Text = String.Empty
        End If
        bscIdAdicional.Focus()
    End Sub

    ''' <summary>
    ''' Searches additional charges whose IdAdicional column matches the trimmed typed text, and
    ''' hands the result to the lookup for the user to pick from. Nothing happens while the filter
    ''' is off.
    ''' </summary>
    Private Sub bscIdAdicional_BuscadorClick() Handles bscIdAdicional.BuscadorClick
        If chbAdicional.Checked Then
            Try
                _publicos.PreparaGrillaAdicionales(bscIdAdicional)
                Dim _feriado As New SiCAP.Reglas.Adicionales
                Dim _filtros As New SiCAP.Entidades.Buscar()

                _filtros.Columna = SiCAP.Entidades.Adicional.Columnas.IdAdicional.ToString
                _filtros.Valor = bscIdAdicional.Text.Trim

                bscIdAdicional.Datos = _feriado.Buscar(_filtros)

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' A picked row fills both the id and name lookups through CargarDatosAdicional, then focus
    ''' moves to Consultar. An empty selection is ignored.
    ''' </summary>
    Private Sub bscIdAdicional_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscIdAdicional.BuscadorSeleccion
        If chbAdicional.Checked Then
            Try
                If e.FilaDevuelta IsNot Nothing Then
                    CargarDatosAdicional(e.FilaDevuelta)
                    btnConsultar.Focus()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same search as the id lookup, but matched on the Nombre column using the text typed in the
    ''' name box.
    ''' </summary>
    Private Sub bscNombreAdicional_BuscadorClick() Handles bscNombreAdicional.BuscadorClick
        If chbAdicional.Checked Then
            Try
                _publicos.PreparaGrillaAdicionales(bscNombreAdicional)
                Dim _feriado As New SiCAP.Reglas.Adicionales
                Dim _filtros As New SiCAP.Entidades.Buscar()

                _filtros.Columna = SiCAP.Entidades.Adicional.Columnas.Nombre.ToString
                _filtros.Valor = bscNombreAdicional.Text.Trim

                bscNombreAdicional.Datos = _feriado.Buscar(_filtros)

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the id lookup's selection, so choosing by name also fills the id that
    ''' CargaGrillaDetalle later parses.
    ''' </summary>
    Private Sub bscNombreAdicional_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreAdicional.BuscadorSeleccion
        If chbAdicional.Checked Then
            Try
                If e.FilaDevuelta IsNot Nothing Then
                    CargarDatosAdicional(e.FilaDevuelta)
                    btnConsultar.Focus()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Unchecking clears both owner boxes and returns before the focus call, so focus moves to the
    ''' code box only when the filter is switched on.
    ''' </summary>
    Private Sub chbPropietario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbPropietario.CheckedChanged
        bscPropietario.Permitido = chbPropietario.Checked
        bscCodigo.Permitido = chbPropietario.Checked
        If Not chbPropietario.Checked Then
            bscCodigo.Text = ""
            bscPropietario.Text = ""
            Exit Sub
        End If
        bscCodigo.Focus()
    End Sub

    ''' <summary>
    ''' An empty code box sends -1 to GetFiltradoPorCodigoTodos. Non-numeric text makes Long.Parse
    ''' throw, and the Catch shows the message instead of searching.
    ''' </summary>
    Private Sub bscNroDoc_BuscadorClick() Handles bscCodigo.BuscadorClick
        If chbPropietario.Checked Then
            Try
                Dim _Codigo As Long = -1
                _publicos.PreparaGrillaPropietarios(bscCodigo)
                Dim reglas As New Brivitia.Reglas.Clientes()
                If bscCodigo.Text.Trim.Length > 0 Then _Codigo = Long.Parse(bscCodigo.Text.Trim)
                bscCodigo.Datos = reglas.GetFiltradoPorCodigoTodos(_Codigo, True)

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    Private Sub bscNroDoc_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigo.BuscadorSeleccion
        If chbPropietario.Checked Then
            Try
                If e.FilaDevuelta IsNot Nothing Then
                    CargarDatosPropietario(e.FilaDevuelta)
                    btnConsultar.Focus()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Owner search by name passes the trimmed text and False to GetFiltradoPorNombre.
    ''' </summary>
    Private Sub bscPropietario_BuscadorClick() Handles bscPropietario.BuscadorClick
        If chbPropietario.Checked Then
            Try
                _publicos.PreparaGrillaPropietarios(bscPropietario)
                Dim reglas As New Brivitia.Reglas.Clientes()
                bscPropietario.Datos = reglas.GetFiltradoPorNombre(bscPropietario.Text.Trim, False)
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Selecting by name also fills bscCodigo through CargarDatosPropietario, and
    ''' CargaGrillaDetalle reads the owner id from bscCodigo.
    ''' </summary>
    Private Sub bscPropietario_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscPropietario.BuscadorSeleccion
        If chbPropietario.Checked Then
            Try
                If e.FilaDevuelta IsNot Nothing Then
                    CargarDatosPropietario(e.FilaDevuelta)
                    btnConsultar.Focus()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Checks each active filter before querying, and stops at the first one left unset. Text that
    ''' is not a number makes a Parse throw, which lands in the Catch below.
    ''' </summary>
    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Try
            ' Prefixing "0" lets an empty box parse as 0 instead of throwing: "" becomes "0" → 0
            ' and shows the warning, while "15" becomes "015" → 15 and passes. And evaluates both
            ' sides, so the parse also runs when the filter is off, when toggling has left the box
            ' empty.
            If chbIdInmueble.Checked And Integer.Parse("0" & txtIdInmueble.Text) = 0 Then
                MessageBox.Show("ATENCION: NO seleccionó un Lote aunque activó ese Filtro.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtIdInmueble.Focus()
                Exit Sub
            End If

            If chbIdExpensa.Checked And Integer.Parse("0" & txtIdExpensa.Text) = 0 Then
                MessageBox.Show("ATENCION: NO seleccionó una Expensa aunque activó ese Filtro.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtIdExpensa.Focus()
                Exit Sub
            End If

            ' A selection made through either the id lookup or the name lookup satisfies the
            ' filter.
            If chbAdicional.Checked And Not bscIdAdicional.Selecciono And Not bscNombreAdicional.Selecciono Then
                MessageBox.Show("ATENCION: NO seleccionó un Producto aunque activó ese Filtro.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscIdAdicional.Focus()
                Exit Sub
            End If

            If chbPropietario.Checked And Not bscCodigo.Selecciono And Not bscPropietario.Selecciono Then
                MessageBox.Show("ATENCION: NO seleccionó un Propietario aunque activó ese Filtro.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscCodigo.Focus()
                Exit Sub
            End If

            ' RefrescarDatosGrilla disables this checkbox, so it is re-enabled here and unchecked
            ' before the new rows are bound.
            chkExpandAll.Enabled = True
            chkExpandAll.Checked = False

            Cursor = Cursors.WaitCursor

            CargaGrillaDetalle()

            ' On an empty result the cursor is restored before the message box so the box does not
            ' appear under a wait cursor. Finally restores it again in every case.
            If ugDetalle.Rows.Count > 0 Then
                btnConsultar.Focus()
            Else
                Cursor = Cursors.Default
                MessageBox.Show("NO hay registros que cumplan con la seleccion !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            ' On any error, including a bad number in a filter, the count label is reset to zero
            ' before the message is shown.
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The True argument expands or collapses the rows recursively, including nested child rows.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    ''' <summary>
    ''' Sets both pickers to the same date, so the default range covers one period. For example,
    ''' GetUltimaLiquidacion returning 202403 becomes "2024-03-01".
    ''' </summary>
    Private Sub FechaLiquidacion()
        Dim _ultilip As Integer = New SiCAP.Reglas.Liquidaciones().GetUltimaLiquidacion
        Dim _fecha As Date
        ' Values above 1 are read as yyyyMM and need at least six digits, otherwise Substring
        ' throws. Any other value falls back to today minus one month, time of day included.
        If _ultilip > 1 Then
            _fecha = Date.Parse(_ultilip.ToString.Substring(0, 4) & "-" & _ultilip.ToString.Substring(4, 2) & "-01")
        Else
            _fecha = DateTime.Now.AddMonths(-1) ' sino hay fecha del ultimo liquidado el default es el actual menos 1.)
        End If

        dtpDesde.Value = _fecha
        dtpHasta.Value = _fecha
    End Sub

    ''' <summary>
    ''' The selected lookup row must have NombreAdicional and IdAdicional columns. Permitido is set
    ''' to False on both controls once they hold the selection.
    ''' </summary>
    Private Sub CargarDatosAdicional(ByVal dr As System.Windows.Forms.DataGridViewRow)
        bscNombreAdicional.Text = dr.Cells("NombreAdicional").Value.ToString
        bscNombreAdicional.Permitido = False

        bscIdAdicional.Text = dr.Cells("IdAdicional").Value.ToString
        bscIdAdicional.Permitido = False
    End Sub
    ''' <summary>
    ''' Reads the owner's name and id from the lookup row by column name. The id goes into
    ''' bscCodigo, which is the control CargaGrillaDetalle parses.
    ''' </summary>
    Private Sub CargarDatosPropietario(ByVal dr As System.Windows.Forms.DataGridViewRow)
        bscPropietario.Text = dr.Cells("NombreCliente").Value.ToString
        bscCodigo.Text = dr.Cells("idcliente").Value.ToString

        bscPropietario.Permitido = False
        bscCodigo.Permitido = False
    End Sub

    ''' <summary>
    ''' Unchecking each filter fires its CheckedChanged handler, which clears that filter's inputs.
    ''' The dates return to the last settled period.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        FechaLiquidacion()


        chbIdInmueble.Checked = False
        chbIdExpensa.Checked = False
        chbAdicional.Checked = False
        chbPropietario.Checked = False

        chkExpandAll.Checked = False
        chkExpandAll.Enabled = False

        ' Rows are cleared in place on the existing DataTable, so the grid keeps its bound
        ' columns. The cast relies on CargaGrillaDetalle having bound a DataTable.
        If (ugDetalle.DataSource IsNot Nothing) Then
            CType(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

        txtTotal.Text = "0.00"

        dtpDesde.Focus()
    End Sub

    ''' <summary>
    ''' An inactive filter passes 0 for its id. Each active filter's text must parse, which
    ''' btnConsultar has already checked for the lot and expense boxes.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Dim total As Decimal = Decimal.Zero

        Dim _idinmueble As Integer = 0
        Dim _idexpensa As Integer = 0
        Dim _idCliente As Long = 0
        Dim _idadicional As Integer = 0


        If chbIdInmueble.Checked Then _idinmueble = Integer.Parse(txtIdInmueble.Text)
        If chbIdExpensa.Checked Then _idexpensa = Integer.Parse(txtIdExpensa.Text)
        If chbPropietario.Checked Then _idCliente = Long.Parse(bscCodigo.Text)
        If chbAdicional.Checked Then _idadicional = Integer.Parse(bscIdAdicional.Text)


        Dim regla As New SiCAP.Reglas.ExpensasAdicionales
        ' Periods are sent as yyyyMM integers, so the day in the pickers is ignored. For example,
        ' 15 March 2024 becomes "202403" and then 202403.
        Dim dt As DataTable = regla.GetDetallePorAdicionales(Int32.Parse(dtpDesde.Value.ToString("yyyyMM")), Int32.Parse(dtpHasta.Value.ToString("yyyyMM")), _idinmueble, _idexpensa, _idCliente, _idadicional)

        Dim dtAdi As DataTable = CrearDT()

        ' Each result row is copied into the typed table through ToString and Parse. A DBNull
        ' value turns into "" and makes Parse throw, and the exception reaches btnConsultar's
        ' Catch.
        For Each RowConsulta As DataRow In dt.Rows
            Dim rowaError As DataRow = dtAdi.NewRow

            rowaError("PeriodoLiquidacion") = Int32.Parse(RowConsulta("PeriodoLiquidacion").ToString)
            rowaError("IdInmueble") = Int32.Parse(RowConsulta("IdInmueble").ToString)
            rowaError("IdExpensa") = Int32.Parse(RowConsulta("IdExpensa").ToString)
            rowaError("ExpensasInmueble") = Decimal.Parse(RowConsulta("ExpensasInmueble").ToString)
            rowaError("idCliente") = Int64.Parse(RowConsulta("idCliente").ToString)
            rowaError("NombreCliente") = RowConsulta("NombreCliente").ToString
            rowaError("IdAdicional") = Int32.Parse(RowConsulta("IdAdicional").ToString)
            rowaError("NombreAdicional") = RowConsulta("NombreAdicional").ToString
            rowaError("ImporteAdicional") = Decimal.Parse(RowConsulta("ImporteAdicional").ToString)

            dtAdi.Rows.Add(rowaError)
            ' The total sums the parsed ImporteAdicional of every copied row. For example, 1500.5
            ' and 250 give 1750.5, which shows as 1,750.50 with comma grouping.
            total = Decimal.Add(total, Decimal.Parse(rowaError("ImporteAdicional").ToString))

        Next

        txtTotal.Text = total.ToString("#,##0.00")
        ' Binding the new table replaces whatever the grid showed before. The record label is then
        ' set from the bound rows.
        ugDetalle.DataSource = dtAdi

        tssRegistros.Text = ugDetalle.Rows.Count.ToString & " Registros"
    End Sub

    ''' <summary>
    ''' Column names and types must match the names CargaGrillaDetalle writes, or adding a row
    ''' fails. The grid, print and exports show these columns.
    ''' </summary>
    Private Function CrearDT() As DataTable

        Dim dtAdi As New DataTable
        With dtAdi
            .Columns.Add("PeriodoLiquidacion", Type.GetType("System.Int32"))
            .Columns.Add("IdInmueble", Type.GetType("System.Int32"))
            .Columns.Add("IdExpensa", Type.GetType("System.Int32"))
            .Columns.Add("ExpensasInmueble", Type.GetType("System.Decimal"))
            .Columns.Add("idCliente", Type.GetType("System.Int64"))
            .Columns.Add("NombreCliente", Type.GetType("System.String"))
            .Columns.Add("IdAdicional", Type.GetType("System.Int32"))
            .Columns.Add("NombreAdicional", Type.GetType("System.String"))
            .Columns.Add("ImporteAdicional", Type.GetType("System.Decimal"))
        End With

        Return dtAdi

    End Function

End Class
End Namespace

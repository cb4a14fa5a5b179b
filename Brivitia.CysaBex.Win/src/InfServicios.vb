' A Windows Forms report screen that lists vessel service charges for a date range and totals
' their amounts in a grid. The list can also be filtered by liquidation period and by vessel. The
' filter controls enable and clear each other through their CheckedChanged handlers. btnConsultar
' checks them and calls CargaGrillaDetalle, which turns the filters into numeric codes and binds
' the result of ServiciosEmbarcaciones.GetPorRangoFechas. The loaded grid can be previewed for
' printing, exported to Excel or PDF, or used to print one movement's voucher from its "Ver"
' button. Refresh (toolbar or F5) resets every filter and empties the bound table without
' unbinding it.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinDataSource
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Entidades
Imports Brivitia.Win

Public Class InfServicios

#Region "Campos"

    Dim _publicosBrivitia As Publicos
    ''' <summary>
    ''' Created in OnLoad and used by both vessel search controls to prepare their lookup grid
    ''' before data is assigned.
    ''' </summary>
    Dim _publicos As CysaBex.Win.Publicos
    Dim _expensas As DataTable
    Dim _conceptos As DataTable
    Dim _adicionales As DataTable
    Dim _voucher As DataTable
#End Region

#Region "Metodos"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            _publicos = New Publicos

            dtpDesde.Value = Date.Today
            ' Ends the default range at 23:59:59 so the whole of today falls inside it, not just
            ' midnight.
            dtpHasta.Value = Date.Today.Date.AddHours(23).AddMinutes(59).AddSeconds(59)
            ' Totals appear in the footer under each group-by row, so grouping the grid by a
            ' column yields per-group sums.
            ugDetalle.DisplayLayout.Override.SummaryDisplayArea = SummaryDisplayAreas.GroupByRowsFooter
            Dim column As UltraGridColumn
            ' Looking the column up by key requires "ImporteTotal" to exist in band 0 of the
            ' designed layout before any data is bound; otherwise the error lands in the Catch
            ' below.
            column = Me.ugDetalle.DisplayLayout.Bands(0).Columns("ImporteTotal")
            With ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteTotal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, column)
                .DisplayFormat = "{0:N2}"
                .Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End With
            ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Total Cargos:"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Eventos"

    Private Sub InfCargos_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.F5 Then
            ' F5 reuses the refresh handler so both paths reset filters and the status text
            ' identically.
            Call tsbRefrescar_Click(tsbRefrescar, New System.EventArgs)
        End If
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Call RefrescarDatosGrilla()
            ' Runs after the reset, so after a refresh it normally reports the count of the
            ' now-emptied grid.
            tssRegistros.Text = ugDetalle.Rows.Count.ToString & " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            ' An empty grid is not sent to preview.
            If ugDetalle.Rows.Count = 0 Then Exit Sub
            Dim Header As String = String.Empty

            ' The header always starts with the date range and a trailing comma; period and vessel
            ' parts are appended only for active filters. With the period filter on and "Sin
            ' Liquidar" selected it ends in ",  / Periodo: Sin Liquidar".
            Header = "Filtros: Rango de Fechas: desde el " & dtpDesde.Text & " hasta el " & dtpHasta.Text & ", "
            If chbPeriodo.Checked Then
                If rbSinLiquidar.Checked Then
                    Header &= " / Periodo: Sin Liquidar"
                Else
                    Header &= " / Periodo: " & dtpPeriodo.Text
                End If
            End If
            If chbEmbarcacion.Checked Then
                Header &= " / Embarcacion: " & bscCodigoEmbarcacion.Text & " - " & bscNombreEmbarcacion.Text
            End If

            Dim Titulo As String = _
                Publicos.NombreEmpresa & Environment.NewLine & _
                Environment.NewLine & _
                Me.Text & Environment.NewLine & _
                Environment.NewLine & _
                Header

            ' The document must be attached before ShowDialog, and its header and footer are
            ' rebuilt on every print so they reflect the current filters.
            UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1
            UltraGridPrintDocument1.Header.TextCenter = Titulo
            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = DefaultableBoolean.True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
            ' PrintDocument margins are in hundredths of an inch, so these are about 0.2 in, with
            ' 0.4 in at the bottom for the footer.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            UltraGridPrintDocument1.DefaultPageSettings.Landscape = False
            UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " & Usuario.Actual.Sucursal.Nombre
            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")
            UltraPrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            ' Suggests the form's Name as file name; the user can change it in the dialog.
            sfdExportar.FileName = Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"
            If sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Skips export when the chosen name is only blanks.
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                    UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"
            If sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                    UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        ' Raised before each page is drawn, so the right footer carries that page's number rather
        ' than a fixed value.
        UltraGridPrintDocument1.Footer.TextRight = "Página: " & UltraGridPrintDocument1.PageNumber.ToString
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub chkMesCompleto_CheckedChanged(sender As Object, e As EventArgs) Handles chkMesCompleto.CheckedChanged
        Try
            If chkMesCompleto.Checked Then
                ' Snaps to the first day of the chosen month at 00:00, dropping any time. From 15
                ' March, Desde becomes 1 March 00:00:00 and Hasta becomes 1 April minus one
                ' second, 31 March 23:59:59.
                Dim Desde As DateTime = New DateTime(dtpDesde.Value.Year, dtpDesde.Value.Month, 1)
                dtpDesde.Value = Desde
                Dim hasta As DateTime = dtpDesde.Value.AddMonths(1).AddSeconds(-1)
                dtpHasta.Value = hasta
            End If
            ' While a whole month is selected the range pickers are locked so the bounds cannot be
            ' edited apart.
            dtpDesde.Enabled = Not chkMesCompleto.Checked
            dtpHasta.Enabled = Not chkMesCompleto.Checked

        Catch ex As Exception
            ' Unchecking re-raises this handler, which re-enables the pickers after a failure.
            chkMesCompleto.Checked = False
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub chbPeriodo_CheckedChanged(sender As Object, e As EventArgs) Handles chbPeriodo.CheckedChanged
        rbSinLiquidar.Enabled = chbPeriodo.Checked
        rbLiquidado.Enabled = chbPeriodo.Checked
        ' Every toggle returns the choice to "Sin Liquidar", whose handler locks the period
        ' picker.
        rbSinLiquidar.Checked = True
        If chbPeriodo.Checked Then
            rbSinLiquidar.Focus()
        Else
            ' Resets the period date once the filter is off, so a later reactivation starts from
            ' the current month.
            dtpPeriodo.Value = Date.Now
        End If
    End Sub

    Private Sub rbSinLiquidar_CheckedChanged(sender As Object, e As EventArgs) Handles rbSinLiquidar.CheckedChanged
        ' With "Sin Liquidar" the period date is ignored (CargaGrillaDetalle sends 0), so the
        ' picker is locked.
        dtpPeriodo.Enabled = False
    End Sub

    Private Sub rbLiquidado_CheckedChanged(sender As Object, e As EventArgs) Handles rbLiquidado.CheckedChanged
        ' Only a liquidated-period search reads dtpPeriodo, so only this choice unlocks it.
        dtpPeriodo.Enabled = True
    End Sub

    Private Sub chbEmbarcacion_CheckedChanged(sender As Object, e As EventArgs) Handles chbEmbarcacion.CheckedChanged
        bscCodigoEmbarcacion.Enabled = chbEmbarcacion.Checked
        bscNombreEmbarcacion.Enabled = chbEmbarcacion.Checked
        If chbEmbarcacion.Checked Then
            bscCodigoEmbarcacion.Focus()
        Else
            ' Clearing both boxes leaves the code empty, which btnConsultar rejects if the filter
            ' is checked again without choosing a vessel.
            bscCodigoEmbarcacion.Text = String.Empty
            bscNombreEmbarcacion.Text = String.Empty
        End If
    End Sub

    Private Sub bscCodigoEmbarcacion_BuscadorClick() Handles bscCodigoEmbarcacion.BuscadorClick
        Try
            Dim _embarcacionCliente As New Embarcaciones()
            Dim EmbarcacionCol As New Buscar
            ' The lookup grid layout is set up before Datos is assigned, so the vessel rows load
            ' into a prepared grid.
            _publicos.PreparaGrillaEmbarcaciones(bscCodigoEmbarcacion)
            EmbarcacionCol.Columna = ""
            ' Searches by whatever code text the user has typed so far.
            bscCodigoEmbarcacion.Datos = _embarcacionCliente.GetPorCodigo(bscCodigoEmbarcacion.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoEmbarcacion_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoEmbarcacion.BuscadorSeleccion
        Try
            ' Only a returned row is copied into the filter; focus then moves to the query button.
            If Not e.FilaDevuelta Is Nothing Then
                Call CargarEmbarcacion(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorClick() Handles bscNombreEmbarcacion.BuscadorClick
        Try
            Dim _embarcacionCliente As New Embarcaciones()
            _publicos.PreparaGrillaEmbarcaciones(bscNombreEmbarcacion)
            ' Same flow as the code search, but filtered by the typed name.
            bscNombreEmbarcacion.Datos = _embarcacionCliente.GetFiltradoPorNombre(bscNombreEmbarcacion.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreEmbarcacion.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                Call CargarEmbarcacion(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Try
            ' Guards the later Long.Parse of the vessel code, which would fail on empty text.
            If (chbEmbarcacion.Checked And bscCodigoEmbarcacion.Text.Length = 0) Then
                MessageBox.Show("ATENCION: NO seleccionó una Embarcación aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscCodigoEmbarcacion.Focus()
                Exit Sub
            End If
            ' Each new query re-enables expand and collapse and starts collapsed.
            chkExpandAll.Enabled = True
            chkExpandAll.Checked = False
            Me.Cursor = Cursors.WaitCursor
            Call CargaGrillaDetalle()
            If ugDetalle.Rows.Count > 0 Then
                btnConsultar.Focus()
            Else
                ' The cursor is reset before the message box so it is not shown over the wait
                ' cursor; Finally resets it again either way.
                Me.Cursor = Cursors.Default
                MessageBox.Show("NO hay registros que cumplan con la seleccion !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub chkExpandAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            ' True applies the expand or collapse to all descendant rows, not only the top level.
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    Private Sub ugDetalle_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        e.Layout.Override.SpecialRowSeparator = CType(32, SpecialRowSeparator)
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = Color.FromArgb(218, 217, 241)
        e.Layout.Override.SpecialRowSeparatorHeight = 6
        e.Layout.Override.BorderStyleSpecialRowSeparator = UIElementBorderStyle.RaisedSoft
        ' Single-band view shows only band 0, which is the band the summary and "Ver" cells are
        ' set on.
        e.Layout.ViewStyle = ViewStyle.SingleBand
    End Sub

    Private Sub ugDetalle_ClickCellButton(sender As Object, e As CellEventArgs) Handles ugDetalle.ClickCellButton
        Try
            ' Reacts only to the button column captioned "Ver" and skips rows whose index is -1.
            ' The movement id is read from the row's IdMovimientoServicio cell as text and parsed,
            ' so a non-numeric value ends in the Catch.
            If (Not e.Cell.Row.Index = -1) And e.Cell.Column.Header.Caption = "Ver" Then
                Dim MovimientoServ As Brivitia.CysaBex.Entidades.MovimientoServicio = New MovimientosServicios().GetUno(Integer.Parse((e.Cell.Row.Cells("IdMovimientoServicio").Value.ToString)))
                ' The full movement is fetched again by id so the voucher prints from the stored
                ' record, not from the grid row.
                Dim ImprimirComprobante As Win.ImpresionServicio = New Win.ImpresionServicio(MovimientoServ)
                ImprimirComprobante.ImprimirComprobante(True)
            End If

        Catch ex As Exception
            ' Restores the cursor in case it was left waiting when the failure happened.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CargarEmbarcacion(ByVal dr As DataGridViewRow)
        ' Both boxes are filled from the same chosen row, keeping code and name paired.
        bscCodigoEmbarcacion.Text = dr.Cells("CodigoEmbarcacion").Value.ToString
        bscNombreEmbarcacion.Text = dr.Cells("NombreEmbarcacion").Value.ToString
        ' Locking the boxes stops the code from being edited apart from the name; toggling the
        ' vessel filter off and on unlocks them.
        bscCodigoEmbarcacion.Enabled = False
        bscNombreEmbarcacion.Enabled = False
    End Sub

#End Region

#Region "Metodos Privados"

    Private Sub RefrescarDatosGrilla()
        ' Each Checked change raises its own handler, which disables or clears the dependent
        ' controls, so only the top-level filters are reset here.
        chkMesCompleto.Checked = False
        dtpDesde.Value = Date.Today
        dtpHasta.Value = Date.Today.AddHours(23).AddMinutes(59).AddSeconds(59)
        chbPeriodo.Checked = False
        dtpPeriodo.Enabled = False
        chbEmbarcacion.Checked = False
        chkExpandAll.Checked = False
        chkExpandAll.Enabled = False
        ' Clears the rows of the bound table rather than unbinding it, so the grid keeps its
        ' columns and the summary set up in OnLoad.
        If Not ugDetalle.DataSource Is Nothing Then
            DirectCast(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If
        dtpDesde.Focus()
    End Sub

    Private Sub CargaGrillaDetalle()
        ' Removes any grouping the user applied so new results arrive flat.
        ugDetalle.DisplayLayout.ClearGroupByColumns()
        Dim ImpuestoCliente As New ServiciosEmbarcaciones()
        ' Period code: -1 means no period filter, 0 means not yet liquidated, otherwise yyyyMM of
        ' dtpPeriodo, e.g. March 2024 gives 202403. A vessel code of 0 means no vessel filter.
        Dim Periodo As Integer = -1
        Dim Embarcacion As Long = 0
        If chbPeriodo.Checked Then
            If rbSinLiquidar.Checked Then
                Periodo = 0
            Else
                Periodo = Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM"))
            End If
        End If
        If chbEmbarcacion.Checked Then
            Embarcacion = Long.Parse(bscCodigoEmbarcacion.Text)
        End If
        ' Binding replaces the previous source, so results never accumulate across queries.
        ugDetalle.DataSource = ImpuestoCliente.GetPorRangoFechas(dtpDesde.Value, dtpHasta.Value, Periodo, Embarcacion)
        Dim Fila As UltraGridRow
        For Each Fila In ugDetalle.Rows
            ' Each row's "Ver" cell gets a caption for its button; the column must exist in the
            ' layout for this lookup to succeed.
            Fila.Cells("Ver").Value = "..."
        Next
        tssRegistros.Text = ugDetalle.Rows.Count.ToString & " Registros"

    End Sub

    Private Function CrearDT() As DataTable
        Dim DT As New DataTable
        With DT
            ' Type.GetType with these System names resolves to core types, so the columns are
            ' typed Int32, Decimal, String and Int64 rather than Object.
            .Columns.Add("PeriodoLiquidacion", Type.GetType("System.Int32"))
            .Columns.Add("IdInmueble", Type.GetType("System.Int32"))
            .Columns.Add("IdExpensa", Type.GetType("System.Int32"))
            .Columns.Add("ExpensasInmueble", Type.GetType("System.Decimal"))
            .Columns.Add("TipoDocPropietario", Type.GetType("System.String"))
            .Columns.Add("NroDocPropietario", Type.GetType("System.Int64"))
            .Columns.Add("NombrePropietario", Type.GetType("System.String"))
            .Columns.Add("IdAdicional", Type.GetType("System.Int32"))
            .Columns.Add("NombreAdicional", Type.GetType("System.String"))
            .Columns.Add("ImporteAdicional", Type.GetType("System.Decimal"))
        End With
        Return DT
    End Function

#End Region

End Class

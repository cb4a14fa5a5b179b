' Works month by month over a liquidation period. It loads the investor liquidation rows and a
' per-share payout table, works out each investor's amount, and lets the user generate or delete
' the earnings vouchers, preview a printout, or export the grid. Clicking Consultar runs
' CargaGrillaDetalle, which checks the prerequisites, fills both tables and binds them to the
' grids. Both tables are kept in fields because AjustarParaInversionistas, the edit handler of the
' payout grid and GenerarComprobantes all read them afterwards. Generating or deleting calls the
' client layer and then presses Consultar again, so the buttons follow the stored state.
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Entidades
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' A form for one liquidation period: ugPagoPorAccion holds the payout per share by length and can
''' be edited, while ugDetalle holds the per-client rows computed from it.
''' </summary>
Public Class GenerarGananciasAInversionistas

    '*****************************************************************************************
    '    GUARDAR... mapeo diseno a codigo
    '*****************************************************************************************
    Dim _publicos As Publicos
    ''' <summary>
    ''' The payout-per-share table from the last query; AjustarParaInversionistas filters it, and
    ''' GenerarComprobantes sends it back to the client layer.
    ''' </summary>
    Dim _dtPagoPorAccion As DataTable
    ''' <summary>
    ''' The raw liquidation rows from the last query. AjustarParaInversionistas changes this same
    ''' instance in place, and the grid is bound to it.
    ''' </summary>
    Dim _dtLiquidacionParaInversionistas As DataTable

    '*****************************************************************************************
    '    CARGAR... paso información al diseño
    '*****************************************************************************************
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try

            ' The chbTomaFoto visibility has to be set before PeriodoLiquidacion runs. Setting the
            ' date picker raises dtpPeriodo_ValueChanged, which only checks this box when it is
            ' visible.
            Dim mostrarCheck As Boolean = New Reglas.Liquidaciones().ExisteFoto(0, Nothing)
            Me.chbTomaFoto.Visible = mostrarCheck
            PeriodoLiquidacion()
            _publicos = New Publicos
            ' Adds the footer totals once; the method's guard stops repeated calls from adding
            ' duplicate summaries.
            CargarColumnasASumar()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    Private Sub GenerarFacturasDeCargos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' F5 acts as a shortcut for the refresh toolbar button.
        If e.KeyCode = Keys.F5 Then
            Me.tsbRefrescar_Click(Me.tsbRefrescar, New EventArgs)
        End If

    End Sub
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Cursor = Cursors.WaitCursor
            RefrescarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub tsbEliminarGanancias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEliminarGanancias.Click

        Try

            ' Any answer other than Yes leaves before anything is deleted.
            If MessageBox.Show("¿Está Seguro de Eliminar las FACTURAS?", Me.Text, MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
                Return
            End If
            Cursor = Cursors.WaitCursor

            EliminarComprobantes()

            Cursor = Cursors.Default
            MessageBox.Show("La eliminación se realizó con éxito!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The Finally block also presses Consultar, so the grid and the Generate/Delete
            ' buttons are reloaded whether the deletion worked or failed.
            Me.btnConsultar.PerformClick()

        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.btnConsultar.PerformClick()
        End Try

    End Sub
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try

            If Me.ugDetalle.Rows.Count = 0 Then
                Exit Sub
            End If
            Dim strParametrosReporte As String = String.Empty

            ' The period is printed as month/year, for example 03/2024.
            strParametrosReporte = "Periodo: " & dtpPeriodo.Value.ToString("MM/yyyy")


            Dim strTituloEncabezado As String = Publicos.NombreEmpresa & System.Environment.NewLine & System.Environment.NewLine & _
                                                Me.Text & System.Environment.NewLine & System.Environment.NewLine & _
                                                strParametrosReporte

            Me.UltraPrintPreviewDialog1.Document = Me.UltraGridPrintDocument1
            Me.UltraGridPrintDocument1.Header.TextCenter = strTituloEncabezado

            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
            ' PageSettings margins are given in hundredths of an inch, so these are 0.2 in on
            ' three sides and 0.4 in at the bottom, leaving room for the footer.
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            Me.UltraGridPrintDocument1.DefaultPageSettings.Landscape = True

            Me.UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & DateTime.Today.ToString("dd/MM/yyyy")

            Me.UltraPrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub tsbGenerarGanancias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGenerarGanancias.Click
        Try
            Cursor = Cursors.WaitCursor
            GenerarComprobantes()
            Cursor = Cursors.Default
            MessageBox.Show("La Generación de GANANCIAS se Realizó con EXITO!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.btnConsultar.PerformClick()
        End Try

    End Sub
    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            ' The default file name comes from the form's Name, and the Excel97To2003 format
            ' matches the .xls extension.
            Me.sfdExportar.FileName = Me.Name & ".xls"
            Me.sfdExportar.Filter = "Archivos excel|*.xls"

            If Me.sfdExportar.ShowDialog = DialogResult.OK AndAlso Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim) Then

                Me.UltraGridExcelExporter1.Export(Me.ugDetalle, Me.sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            Me.sfdExportar.FileName = Me.Name & ".pdf"
            Me.sfdExportar.Filter = "Archivos pdf|*.pdf"

            If Me.sfdExportar.ShowDialog = DialogResult.OK AndAlso Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim) Then

                Me.UltraGridDocumentExporter1.Export(Me.ugDetalle, Me.sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub
    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try
            Cursor = Cursors.WaitCursor
            CargaGrillaDetalle()
            ' Printing, exporting and expand-all are allowed only when the query returned rows.
            ' The Return branch of CargaGrillaDetalle leaves DataSource as Nothing, so that case
            ' also arrives here and shows the no-records message.
            If Me.ugDetalle.Rows.Count > 0 Then
                tsbImprimir.Enabled = True
                tsddExportar.Enabled = True
                chkExpandAll.Enabled = True
                chkExpandAll.Checked = False
                ugDetalle.Focus()
            Else
                tsbImprimir.Enabled = False
                tsddExportar.Enabled = False
                chkExpandAll.Enabled = False
                chkExpandAll.Checked = False
                ' The cursor is reset before the message box so the dialog is not shown with the
                ' wait cursor.
                Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub chkExpandAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked = True Then
            ' The True argument makes the expand or collapse reach child bands as well.
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    '*****************************************************************************************
    '    FUNCIONES AUXILIARES
    '*****************************************************************************************
    Private Sub PeriodoLiquidacion()

        ' The last period is a yyyyMM integer. For example, 202403 gives "2024" & "-" & "03" &
        ' "-01", which is March 1 2024. A value of 1 or less means no liquidation exists, and the
        ' picker falls back to one month before today.
        Dim intUltimoPeriodo As Integer = New Cliente.Liquidaciones().GetUltimoPeriodoLiquidacion(Nothing)
        Dim dtPeriodo As DateTime

        If (intUltimoPeriodo > 1) Then
            dtPeriodo = DateTime.Parse(intUltimoPeriodo.ToString.Substring(0, 4) & "-" & intUltimoPeriodo.ToString.Substring(4, 2) & "-01")
        Else
            dtPeriodo = DateTime.Now.AddMonths(-1)
        End If

        dtpPeriodo.Value = dtPeriodo
    End Sub
    Private Sub CargarColumnasASumar()
        ' Summaries are added only while band 0 has none, so calling this again cannot duplicate
        ' the footer totals.
        If (ugDetalle.DisplayLayout.Bands(0).Summaries.Count = 0) Then
            ugDetalle.DisplayLayout.Override.SummaryDisplayArea = SummaryDisplayAreas.BottomFixed

            Dim colCantAcciones As UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("CantAcciones")
            Dim sumCol1 As Infragistics.Win.UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("CantAcciones", Infragistics.Win.UltraWinGrid.SummaryType.Sum, colCantAcciones)
            ' Share counts are shown as whole numbers; the two amount totals below use two
            ' decimals with thousands separators.
            sumCol1.DisplayFormat = "{0:0}"
            sumCol1.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim colImporteTotalExpensas As UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteTotalExpensas")
            Dim sumCol2 As Infragistics.Win.UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteTotalExpensas", Infragistics.Win.UltraWinGrid.SummaryType.Sum, colImporteTotalExpensas)
            sumCol2.DisplayFormat = "{0:N2}"
            sumCol2.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim colImporteTotalInversionista As UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteTotalInversionista")
            Dim sumCol3 As Infragistics.Win.UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteTotalInversionista", Infragistics.Win.UltraWinGrid.SummaryType.Sum, colImporteTotalInversionista)
            sumCol3.DisplayFormat = "{0:N2}"
            sumCol3.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
        End If
    End Sub
    Private Sub RefrescarDatosGrilla()

        ' Resets the picker to the last liquidated period; this also raises
        ' dtpPeriodo_ValueChanged.
        PeriodoLiquidacion()

        Me.chkExpandAll.Checked = False
        Me.chkExpandAll.Enabled = False
        Me.tsbGenerarGanancias.Enabled = False
        Me.tsbImprimir.Enabled = False
        Me.tsddExportar.Enabled = False
        ' Only the rows of the bound table are cleared; the binding itself is kept. The cast holds
        ' because CargaGrillaDetalle binds the DataTable returned by AjustarParaInversionistas.
        If ugDetalle.DataSource IsNot Nothing Then CType(ugDetalle.DataSource, DataTable).Rows.Clear()
        Me.btnConsultar.Focus()
    End Sub
    Private Sub CargaGrillaDetalle()

        Dim liq As New Liquidaciones
        Dim intPeriodoLiquidacion As Integer
        ' The picker date becomes a yyyyMM key, for example 202403 for March 2024, the same form
        ' the client layer returns.
        intPeriodoLiquidacion = Integer.Parse(Me.dtpPeriodo.Value.ToString("yyyyMM"))
        Dim intUltimoPeriodo As Integer = liq.GetUltimoPeriodoLiquidacion(Nothing)

        If (intUltimoPeriodo <= 1) Then
            tsbGenerarGanancias.Enabled = False
            tsbEliminarGanancias.Enabled = False
            ugDetalle.DataSource = Nothing
            ' The exception reaches btnConsultar_Click, which shows its message; both action
            ' buttons stay disabled.
            Throw New Exception("Nunca se Liquido por Primera Vez.")
        End If

        Dim liquidacion As Liquidacion = New Liquidacion
        liquidacion = liq.GetUno(intPeriodoLiquidacion)
        Me.txtCantAccionesInversionistas.Text = liquidacion.CantAccionesInversionistas.ToString("N0")

        Dim bxlProcesosPrevios As Boolean = False
        ' A process counts as pending when it has run but its invoice date is still the default
        ' Date, which is what comparing a Date to Nothing tests in VB.
        Dim bxlAlquileres As Boolean = (liquidacion.ProcesoAlquileres = True AndAlso liquidacion.FechaFacturado = Nothing)
        Dim bxlExpensas As Boolean = (liquidacion.ProcesoExpensas = True AndAlso liquidacion.FechaFacturadoExpensas = Nothing)
        ' Only the expenses check is assigned here, so bxlAlquileres is checked separately in the
        ' condition below.
        bxlProcesosPrevios = bxlExpensas

        ' Returns without binding either grid, clearing the detail grid and disabling generate and delete.
        If bxlAlquileres OrElse bxlProcesosPrevios Then
            tsbGenerarGanancias.Enabled = False
            tsbEliminarGanancias.Enabled = False
            ugDetalle.DataSource = Nothing
            MessageBox.Show("No se pueden Generar las Ganancias sin haber generado las Facturas de Cargos.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' A payment date later than 1900-01-01 means earnings were already generated for the
        ' period, so only deletion is offered. Otherwise only generation is offered.
        If (liquidacion.FechaPagoGanancias > DateTime.Parse("1900-01-01")) Then
            Me.tsbGenerarGanancias.Enabled = False
            Me.tsbEliminarGanancias.Enabled = True
        Else
            Me.tsbGenerarGanancias.Enabled = True
            Me.tsbEliminarGanancias.Enabled = False
        End If

        _dtLiquidacionParaInversionistas = liq.GetLiquidacionParaInversionistas(intPeriodoLiquidacion, Me.chbTomaFoto.Checked)
        Dim salidaPagos As Reglas.Liquidaciones.GetPagoInversionistaPorAccionResult = liq.GetPagoInversionistaPorAccion(intPeriodoLiquidacion, Me.chbTomaFoto.Checked, _dtLiquidacionParaInversionistas)
        _dtPagoPorAccion = salidaPagos.Datos
        Me.ugPagoPorAccion.DataSource = _dtPagoPorAccion
        ' When stored payouts already exist for the period, the payout grid is read-only. When
        ' they do not, the user may edit LiquidoPorAccion before generating.
        If salidaPagos.Existe Then
            Me.ugPagoPorAccion.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False
        Else
            Me.ugPagoPorAccion.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.True
        End If
        ' The detail amounts depend on _dtPagoPorAccion, so that field must be filled, as it is
        ' just above, before this call.
        Me.ugDetalle.DataSource = AjustarParaInversionistas(_dtLiquidacionParaInversionistas)
        AjustarColumnasGrilla()

        Me.tssRegistros.Text = ugDetalle.Rows.Count.ToString + " Registros"
    End Sub
    Private Sub AjustarColumnasGrilla()
        Dim columnasAMostrar As New Dictionary(Of String, String)
        ' The dictionary works only as a set of column keys to keep visible; the values are never
        ' read. Adding the same key twice would throw.
        columnasAMostrar.Add(Entidades.Cliente.Columnas.CodigoCliente.ToString(), "")
        columnasAMostrar.Add(Entidades.Categoria.Columnas.NombreCategoria.ToString(), "")
        columnasAMostrar.Add(Entidades.Cargo.Columnas.CantAcciones.ToString(), "")
        columnasAMostrar.Add(Entidades.Cargo.Columnas.FechaFirmaMandato.ToString(), "")
        columnasAMostrar.Add(Entidades.Cargo.Columnas.IdSucursal.ToString(), "")
        columnasAMostrar.Add(Entidades.Cliente.Columnas.NombreCliente.ToString(), "")
        columnasAMostrar.Add(Entidades.Cargo.Columnas.IdTipoComprobanteExpensa.ToString(), "")
        columnasAMostrar.Add(Entidades.Cargo.Columnas.LetraExpensa.ToString(), "")
        columnasAMostrar.Add(Entidades.Cargo.Columnas.CentroEmisorExpensa.ToString(), "")
        columnasAMostrar.Add(Entidades.Cargo.Columnas.NumeroComprobanteExpensa.ToString(), "")
        columnasAMostrar.Add("ImporteTotalExpensas", "")
        columnasAMostrar.Add(Entidades.Cargo.Columnas.IdTipoComprobanteInversionista.ToString(), "")
        columnasAMostrar.Add(Entidades.Cargo.Columnas.LetraInversionista.ToString(), "")
        columnasAMostrar.Add(Entidades.Cargo.Columnas.CentroEmisorInversionista.ToString(), "")
        columnasAMostrar.Add(Entidades.Cargo.Columnas.NumeroComprobanteInversionista.ToString(), "")
        columnasAMostrar.Add("ImporteTotalInversionista", "")

        For Each ug As UltraGridColumn In ugDetalle.DisplayLayout.Bands(0).Columns
            ' Columns outside the list are hidden. This loop never sets a column back to visible.
            If Not columnasAMostrar.ContainsKey(ug.Key) Then ug.Hidden = True
        Next
    End Sub


    '*****************************************************************************************
    '    FUNCIONES
    '*****************************************************************************************
    Private Sub GenerarComprobantes()
        Try
            Dim liq As New Liquidaciones
            Dim intPeriodoLiquidacion As Integer = Integer.Parse(Me.dtpPeriodo.Value.ToString("yyyyMM"))
            ' Passes the adjusted table bound to ugDetalle together with the payout table, so the
            ' saved amounts match what the user sees. Any exception is rethrown to the toolbar
            ' handler, which reports it.
            Call New Cliente.Liquidaciones().GrabarGananciasAInversionistas(intPeriodoLiquidacion, Me.ugDetalle.DataSource, _dtPagoPorAccion, Brivitia.Entidades.Entidad.MetodoGrabacion.Automatica, IdFuncion)
        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub EliminarComprobantes()
        Try

            Dim intPeriodoLiquidacion As Integer = Integer.Parse(Me.dtpPeriodo.Value.ToString("yyyyMM"))
            ' Deletion needs only the period key; the caller reloads the grid afterwards.
            Call New Cliente.Liquidaciones().EliminarGananciasAInversionistas(intPeriodoLiquidacion, Brivitia.Entidades.Entidad.MetodoGrabacion.Manual, IdFuncion)
        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Function AjustarParaInversionistas(dtDatos As DataTable) As DataTable
        Dim cont As Integer = 0
        Dim cliente As String = ""
        Try
            For Each row As DataRow In dtDatos.Rows
                ' Finds the payout row whose Pies equals the row's LargoAccion, for example "Pies
                ' = 10". The value is inserted unquoted, so the match is numeric. An empty
                ' LargoAccion leaves the filter without a right-hand value, Select throws, and the
                ' catch below reports that row.
                Dim pxc() As DataRow = _dtPagoPorAccion.Select(String.Format("{0} = {1}", Entidades.LiquidacionPagoPorAccion.Columnas.Pies.ToString(), row("LargoAccion")))
                Dim decPagoPorAccion As Decimal = 0
                If (pxc.Length > 0) Then
                    ' Only the first match is used, rounded to two decimals. With no match the
                    ' payout stays 0, so rows with a mandate get 0.
                    decPagoPorAccion = Math.Round(Decimal.Parse(pxc(0)(Entidades.LiquidacionPagoPorAccion.Columnas.LiquidoPorAccion.ToString).ToString), 2)
                End If

                cont += 1
                cliente = row("CodigoCliente").ToString & " - " & row("NombreCliente").ToString
                ' Rows that already have an investor voucher type keep their stored amount. Only
                ' rows not yet generated are recomputed, which also makes repeated calls after
                ' grid edits give the same result.
                If (String.IsNullOrEmpty(row("IdTipoComprobanteInversionista").ToString)) Then
                    If (String.IsNullOrEmpty(row("FechaFirmaMandato").ToString)) Then
                        If (String.IsNullOrEmpty(row("ImporteTotalExpensas").ToString())) Then
                            row("ImporteTotalExpensas") = 0
                        End If
                        ' Without a signed mandate, the investor amount equals the expenses
                        ' amount, with an empty expenses amount taken as 0.
                        row("ImporteTotalInversionista") = Decimal.Parse(row("ImporteTotalExpensas").ToString)
                    Else
                        If (String.IsNullOrEmpty(row("ImporteTotalExpensas").ToString())) Then
                            row("ImporteTotalExpensas") = 0
                        End If
                        ' With a mandate, the amount is shares times the payout per share, rounded
                        ' to two decimals. For example, a LiquidoPorAccion of 12.3456 becomes
                        ' 12.35, and 15 shares give 185.25.
                        row("ImporteTotalInversionista") = Decimal.Round(Decimal.Parse(row("CantAcciones").ToString) * decPagoPorAccion, 2)

                    End If
                End If
            Next
        Catch ex As Exception
            ' The first failing row ends the loop, so later rows are left unadjusted. The message
            ' gives that client and its 1-based position, and generation is disabled so a partial
            ' table cannot be saved.
            MessageBox.Show("Imposible Procesar un Cliente: " + cliente + ", Linea " + cont.ToString + " - Mensaje: " + ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.tsbGenerarGanancias.Enabled = False
        End Try

        ' Returns the same table that was passed in, now changed in place.
        Return dtDatos
    End Function
    Private Sub dtpPeriodo_ValueChanged(sender As Object, e As EventArgs) Handles dtpPeriodo.ValueChanged

        Try

            ' The check runs only while the checkbox is shown. It becomes checked if an Expensas
            ' record exists for the period, or failing that a Unificada one.
            If (Me.chbTomaFoto.Visible) Then
                Dim intPeriodoLiquidacion As Integer = Integer.Parse(Me.dtpPeriodo.Value.ToString("yyyyMM"))
                Dim existe As Boolean = New Reglas.Liquidaciones().ExisteFoto(intPeriodoLiquidacion, Entidades.Liquidacion.TipoLiquidacion.Expensas)
                If (Not existe) Then
                    existe = New Reglas.Liquidaciones().ExisteFoto(intPeriodoLiquidacion, Entidades.Liquidacion.TipoLiquidacion.Unificada)
                End If
                Me.chbTomaFoto.Checked = existe
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    Private Sub ugPagoPorAccion_AfterExitEditMode(sender As Object, e As EventArgs) Handles ugPagoPorAccion.AfterExitEditMode
        Try
            ' Commits the edited cell into _dtPagoPorAccion so the Select in
            ' AjustarParaInversionistas sees the new payout. The detail amounts are then
            ' recomputed and rebound.
            Me.ugPagoPorAccion.UpdateData()
            Me.ugDetalle.DataSource = AjustarParaInversionistas(_dtLiquidacionParaInversionistas)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    Private Sub ugPagoPorAccion_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ugPagoPorAccion.InitializeRow
        Try
            ' The cell colour follows the grid's AllowUpdate setting at the moment each row is
            ' initialized. Editable LiquidoPorAccion cells are shown in cyan with black text;
            ' otherwise the colours are cleared back to the defaults.
            If (Me.ugPagoPorAccion.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.True) Then
                e.Row.Cells(Entidades.LiquidacionPagoPorAccion.Columnas.LiquidoPorAccion.ToString()).Appearance.BackColor = Color.Cyan
                e.Row.Cells(Entidades.LiquidacionPagoPorAccion.Columnas.LiquidoPorAccion.ToString()).ActiveAppearance.BackColor = Color.Cyan
                e.Row.Cells(Entidades.LiquidacionPagoPorAccion.Columnas.LiquidoPorAccion.ToString()).Appearance.ForeColor = Color.Black
                e.Row.Cells(Entidades.LiquidacionPagoPorAccion.Columnas.LiquidoPorAccion.ToString()).ActiveAppearance.ForeColor = Color.Black
            Else
                e.Row.Cells(Entidades.LiquidacionPagoPorAccion.Columnas.LiquidoPorAccion.ToString()).Appearance.BackColor = Nothing
                e.Row.Cells(Entidades.LiquidacionPagoPorAccion.Columnas.LiquidoPorAccion.ToString()).ActiveAppearance.BackColor = Nothing
                e.Row.Cells(Entidades.LiquidacionPagoPorAccion.Columnas.LiquidoPorAccion.ToString()).Appearance.ForeColor = Nothing
                e.Row.Cells(Entidades.LiquidacionPagoPorAccion.Columnas.LiquidoPorAccion.ToString()).ActiveAppearance.ForeColor = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class

' Handles the events of the settlement-generation form. On load it works out the period to settle,
' fills the type combo, and shows or hides amount fields according to Publicos settings; the
' toolbar buttons then query, generate, delete, print and export. PeriodoLiquidacion derives the
' next period from the last stored one. ActualizarPeriodoLiquidacion uses that period to fill
' dtpPeriodo and the amount boxes, either with starting values for a new settlement or from the
' stored Liquidacion of the last one. ValidaLiquidaFactura checks the previous period's
' Liquidacion: it blocks generation but only warns after a query. Print and export act on
' whichever of the four grids belongs to the selected tab.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Win.Extensiones

Partial Public Class GeneracionLiquidacion
    Inherits Brivitia.CysaBex.Win.BaseForm

    ''' <summary>
    ''' Shows the row count of the grid on the selected tab, as set in
    ''' TabControl1_SelectedIndexChanged.
    ''' </summary>
    Protected WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Together with ugDetalle on TabPage1, these three grids back TabPage2 to TabPage4, and
    ''' printing, exporting and the row count pick among them by the selected tab.
    ''' </summary>
    Public WithEvents ugClientes As Infragistics.Win.UltraWinGrid.UltraGrid
    Public WithEvents ugEmbarcaciones As Infragistics.Win.UltraWinGrid.UltraGrid
    Public WithEvents ugEmbarcacionesClientes As Infragistics.Win.UltraWinGrid.UltraGrid

#Region "Variables"

#End Region

    ''' <summary>
    ''' Sets up the period, the type combo and field visibility after the base form has loaded; any
    ''' failure is shown in a dialog and the form stays open.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            ' Runs before CargaComboDesdeEnum fills cmbTipo, so PeriodoLiquidacion takes its
            ' per-type branch only if cmbTipo already has a SelectedValue at this point.
            Me.ActualizarPeriodoLiquidacion()

            Me._publicos = New Publicos
            ' Fills cmbTipo with the Liquidacion.TipoLiquidacion values; ValidaLiquidaFactura and
            ' PeriodoLiquidacion later read the selection back as that enum.
            Me._publicos.CargaComboDesdeEnum(Me.cmbTipo, GetType(Liquidacion.TipoLiquidacion), False, False, False)

            Me.CargarColumnasASumar()

            'Oculto la columna totalizadora del alquiler por Cantidad de Camas de la Embarcacioon
            If Publicos.CargosCalcularPor = "CAMA" Then
                Me.txtTotalAlquilerAnterior.LabelAsoc.Visible = False
                Me.txtTotalAlquilerAnterior.Visible = False
                Me.txtTotalAlquilerAnteriorCalculos.LabelAsoc.Visible = False
                Me.txtTotalAlquilerAnteriorCalculos.Visible = False

                ' The operating-cost, additional-payment and share-count boxes are hidden as well
                ' when charges are per bed; btnConsultar skips its checks on these boxes in that
                ' same case.
                Me.txtTotalGastosOperativos.LabelAsoc.Visible = False
                Me.txtTotalGastosOperativos.Visible = False
                Me.txtPagoAdicionalPorAccion.LabelAsoc.Visible = False
                Me.txtPagoAdicionalPorAccion.Visible = False
                Me.txtPagoAdicionalPorAccionOtras.LabelAsoc.Visible = False
                Me.txtPagoAdicionalPorAccionOtras.Visible = False

                Me.txtCantAcciones.LabelAsoc.Visible = False
                Me.txtCantAcciones.Visible = False
                Me.txtCantAccionesAlquileres.LabelAsoc.Visible = False
                Me.txtCantAccionesAlquileres.Visible = False
                Me.txtCantAccionesExpensas.LabelAsoc.Visible = False
                Me.txtCantAccionesExpensas.Visible = False
                Me.txtCantAccionesInversionistas.LabelAsoc.Visible = False
                Me.txtCantAccionesInversionistas.Visible = False

            End If

            ' These lines run after the per-bed block, so they set the final visibility of the two
            ' additional-payment boxes: with LiquidaAlquilerExpensasSeparado False they are shown
            ' again even when CargosCalcularPor is "CAMA".
            Me.cmbTipo.Visible = Publicos.LiquidaAlquilerExpensasSeparado
            Me.txtPagoAdicionalPorAccion.Visible = Not Publicos.LiquidaAlquilerExpensasSeparado
            Me.txtPagoAdicionalPorAccionOtras.Visible = Not Publicos.LiquidaAlquilerExpensasSeparado

            ' Each label follows its box so that a label is never left visible next to a hidden
            ' box.
            Me.txtPagoAdicionalPorAccion.LabelAsoc.Visible = Me.txtPagoAdicionalPorAccion.Visible
            Me.txtPagoAdicionalPorAccionOtras.LabelAsoc.Visible = Me.txtPagoAdicionalPorAccionOtras.Visible

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' F5 runs the same refresh path as the toolbar button, including its wait cursor and error
    ''' dialog.
    ''' </summary>
    Private Sub GeneracionLiquidacion_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            Me.tsbRefrescar_Click(Me.tsbRefrescar, New EventArgs)
        End If
    End Sub

    Private Sub tsbRefrescar_Click(sender As Object, e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            ' The wait cursor is put back in Finally, so it is reset even if RefrescarDatosGrilla
            ' throws.
            Me.Cursor = Cursors.WaitCursor

            Me.RefrescarDatosGrilla()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The invoicing check runs before the wait cursor is set and before the Try, so a pending
    ''' invoice stops generation with only the warning dialog.
    ''' </summary>
    Private Sub tsbGenerarLiquidacion_Click(sender As Object, e As EventArgs) Handles tsbGenerarLiquidacion.Click
        'Si hay que generar facturas no dejo liquidar
        If Me.ValidaLiquidaFactura(Me.cmbTipo) Then
            MessageBox.Show("ATENCION: Debe Generarse la Facturacion para " + Me.cmbTipo.Text + " del Periodo " + Me.dtpPeriodo.Value.ToString, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            Me.GenerarLiquidacion()

            ' There is no Finally here, so the cursor is reset on the success path and again in
            ' the Catch.
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbEliminarLiquidacion_Click(sender As Object, e As EventArgs) Handles tsbEliminarLiquidacion.Click
        Try
            ' Any answer other than Yes leaves without changing the cursor or calling
            ' EliminarLiquidacion.
            If Windows.Forms.MessageBox.Show("¿Está Seguro de Eliminar la Ultima Liquidación?", Me.Text, MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then Exit Sub
            Me.Cursor = Cursors.WaitCursor

            Me.EliminarLiquidacion()

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbImprimir_Click(sender As Object, e As EventArgs) Handles tsbImprimir.Click
        Try
            ' Returns without a preview when ugDetalle has no rows.
            If Me.ugDetalle.Rows.Count = 0 Then Exit Sub

            Me.Cursor = Cursors.WaitCursor
            Dim SubTitulo As String = String.Empty

            ' For example, April 2024 in the liquidated view gives "Periodo: 04/2024 - Ultima
            ' Liquidacion".
            SubTitulo = "Periodo: " + Me.dtpPeriodo.Value.ToString("MM/yyyy")
            If Me.rbSinLiquidar.Checked Then
                SubTitulo += " - Sin Liquidar"
            Else
                SubTitulo += " - Ultima Liquidacion"
            End If

            ' The header puts the company name, the form caption and the period subtitle on
            ' separate lines, with a blank line between each.
            Dim Titulo As String = Publicos.NombreEmpresa + Environment.NewLine + Environment.NewLine + Me.Text +
                Environment.NewLine + Environment.NewLine + SubTitulo


            ' The print document takes the grid of the selected tab, so the preview matches what
            ' is on screen.
            If TabControl1.SelectedTab Is TabPage1 Then
                Me.UltraGridPrintDocument1.Grid = Me.ugDetalle
            ElseIf TabControl1.SelectedTab Is TabPage2 Then
                Me.UltraGridPrintDocument1.Grid = Me.ugClientes
            ElseIf TabControl1.SelectedTab Is TabPage3 Then
                Me.UltraGridPrintDocument1.Grid = Me.ugEmbarcaciones
            ElseIf TabControl1.SelectedTab Is TabPage4 Then
                Me.UltraGridPrintDocument1.Grid = Me.ugEmbarcacionesClientes
            End If

            'CONFIGURACIONES GENERALES DE LA IMPRESION'
            Me.UltraPrintPreviewDialog1.Document = Me.UltraGridPrintDocument1
            Me.UltraGridPrintDocument1.Header.TextCenter = Titulo
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
            ' PageSettings margins are in hundredths of an inch, so these give 0.2 inch on three
            ' sides and 0.4 inch at the bottom.
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            Me.UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            ' The footer carries the print date in day/month/year form.
            Me.UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " + Date.Today().ToString("dd/MM/yyyy")

            ' The preview is modal; the Finally block puts the cursor back only after the dialog
            ' closes.
            Me.UltraPrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Exports the grid of the selected tab to an Excel 97-2003 workbook at a path the user picks.
    ''' </summary>
    Private Sub tsmiAExcel_Click(sender As Object, e As EventArgs) Handles tsmiAExcel.Click
        Try
            Dim ugAux As New Infragistics.Win.UltraWinGrid.UltraGrid
            Dim Sufijo As String = String.Empty

            If TabControl1.SelectedTab Is TabPage1 Then
                ugAux = Me.ugDetalle
            ElseIf TabControl1.SelectedTab Is TabPage2 Then
                ugAux = Me.ugClientes
                Sufijo = "_Clientes"
            ElseIf TabControl1.SelectedTab Is TabPage3 Then
                ugAux = Me.ugEmbarcaciones
                Sufijo = "_Embarcaciones"
            ElseIf TabControl1.SelectedTab Is TabPage4 Then
                ugAux = Me.ugEmbarcacionesClientes
                Sufijo = "_EmbarcacionesClientes"
            End If

            ' The suggested name is the form's Name plus a tab suffix, e.g.
            ' "GeneracionLiquidacion_Clientes.xls"; the detail tab gets no suffix.
            Me.sfdExportar.FileName = Me.Name + Sufijo + ".xls"
            Me.sfdExportar.Filter = "Archivos excel|*.xls"

            If Me.sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' A name that is only blanks skips the export without an error.
                If Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim()) Then
                    Me.Cursor = Cursors.WaitCursor
                    ' The Excel97To2003 format matches the .xls extension and filter set above.
                    Me.UltraGridExcelExporter1.Export(ugAux, Me.sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Works like the Excel export, but writes the selected tab's grid as PDF through
    ''' UltraGridDocumentExporter1.
    ''' </summary>
    Private Sub tsmiAPDF_Click(sender As Object, e As EventArgs) Handles tsmiAPDF.Click
        Try
            Dim ugAux As New Infragistics.Win.UltraWinGrid.UltraGrid
            Dim Sufijo As String = String.Empty

            If TabControl1.SelectedTab Is TabPage1 Then
                ugAux = Me.ugDetalle
            ElseIf TabControl1.SelectedTab Is TabPage2 Then
                ugAux = Me.ugClientes
                Sufijo = "_Clientes"
            ElseIf TabControl1.SelectedTab Is TabPage3 Then
                ugAux = Me.ugEmbarcaciones
                Sufijo = "_Embarcaciones"
            ElseIf TabControl1.SelectedTab Is TabPage4 Then
                ugAux = Me.ugEmbarcacionesClientes
                Sufijo = "_EmbarcacionesClientes"
            End If

            Me.sfdExportar.FileName = Me.Name + Sufijo + ".pdf"
            Me.sfdExportar.Filter = "Archivos pdf|*.pdf"

            If Me.sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim()) Then
                    Me.Cursor = Cursors.WaitCursor
                    Me.UltraGridDocumentExporter1.Export(ugAux, Me.sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(sender As Object, e As EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Recomputes the period and header amounts for the newly chosen mode, then calls
    ''' LimpiarGrilla.
    ''' </summary>
    Private Sub rbLiquidado_CheckedChanged(sender As Object, e As EventArgs) Handles rbLiquidado.CheckedChanged
        ActualizarPeriodoLiquidacion()
        Me.LimpiarGrilla()
    End Sub

    Private Sub rbSinLiquidar_CheckedChanged(sender As Object, e As EventArgs) Handles rbSinLiquidar.CheckedChanged
        ActualizarPeriodoLiquidacion()
        Me.LimpiarGrilla()
    End Sub

    Private Sub txtTotalAlquilerAnteriorCalculos_KeyUp(sender As Object, e As KeyEventArgs) Handles txtTotalAlquilerAnteriorCalculos.KeyUp
        ' Enter moves focus to the next control the same way Tab does.
        If e.KeyCode = Keys.Enter Then
            Me.ProcessTabKey(True)
        End If
    End Sub

    ''' <summary>
    ''' Same Enter-as-Tab handling as the previous-rent box.
    ''' </summary>
    Private Sub txtTotalGastosOperativos_KeyUp(sender As Object, e As KeyEventArgs) Handles txtTotalGastosOperativos.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.ProcessTabKey(True)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both additional-payment boxes.
    ''' </summary>
    Private Sub txtPagoAdicionalPorAccion_KeyUp(sender As Object, e As KeyEventArgs) Handles txtPagoAdicionalPorAccion.KeyUp, txtPagoAdicionalPorAccionOtras.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.ProcessTabKey(True)
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the settlement of the month before the current period ran for the type
    ''' chosen in cTipo but has no invoicing date for that type yet. For example, with the period
    ''' 2024-04-01 and Alquiler selected, it looks up 202403, and ProcesoAlquileres set with an
    ''' unset FechaFacturado gives True.
    ''' </summary>
    Public Function ValidaLiquidaFactura(cTipo As Brivitia.Controles.ComboBox) As Boolean
        ' PeriodoLiquidacion resets chbTomaFoto; the user's choice on it is put back.
        Dim bTomaFoto As Boolean = Me.chbTomaFoto.Checked
        Dim pPeriodoLiquidacion As Date = Me.PeriodoLiquidacion()
        Me.chbTomaFoto.Checked = bTomaFoto
        Dim cliLiq As New CysaBex.Cliente.Liquidaciones
        ' The key is the previous month as a yyyyMM integer: 2024-04-01 becomes 2024-03-01 and
        ' then 202403.
        Dim itemLiq As Liquidacion = cliLiq.GetUno(Integer.Parse(pPeriodoLiquidacion.AddMonths(-1).ToString("yyyyMM")))
        Dim cRes As Boolean = False
        ' Any type other than Alquiler or EXPENSAS leaves the result False.
        Select Case cTipo.ValorSeleccionado(Of Liquidacion.TipoLiquidacion)()
            Case Liquidacion.TipoLiquidacion.Alquiler
                ' The literal #12:00:00 AM# is the default Date value (1 January 0001 at
                ' midnight), so this tests that no invoicing date was recorded.
                If itemLiq.ProcesoAlquileres And itemLiq.FechaFacturado = #12:00:00 AM# Then
                    cRes = True
                End If
            Case Liquidacion.TipoLiquidacion.EXPENSAS
                If itemLiq.ProcesoExpensas And itemLiq.FechaFacturadoExpensas = #12:00:00 AM# Then
                    cRes = True
                End If
        End Select

        Return cRes
    End Function


    ''' <summary>
    ''' Checks the typed amounts, loads the detail grid, and enables or disables the output controls
    ''' according to whether rows came back.
    ''' </summary>
    Private Sub btnConsultar_Click(sender As System.Object, e As System.EventArgs) Handles btnConsultar.Click
        Try
            If Publicos.CargosCalcularPor <> "CAMA" Then
                ' Text that Decimal.Parse cannot read throws here and ends in the Catch dialog
                ' rather than a validation message.
                If Me.rbSinLiquidar.Checked And Decimal.Parse(Me.txtTotalGastosOperativos.Text) <= 0 Then
                    MessageBox.Show("ATENCION: Debe Ingresar el Total " +
                                    "de los Gastos Operativos.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.txtTotalGastosOperativos.Focus()
                    Exit Sub
                End If


                ' Only the sum of the two additional payments is checked, so for example 0 and 5
                ' pass, while 0 and 0 stop the query.
                If Not Publicos.LiquidaAlquilerExpensasSeparado _
                        AndAlso (Me.rbSinLiquidar.Checked _
                        And (Decimal.Parse(Me.txtPagoAdicionalPorAccion.Text) + Decimal.Parse(Me.txtPagoAdicionalPorAccionOtras.Text)) <= 0) Then
                    MessageBox.Show("ATENCION: Debe Ingresar el Pago Adicional por Accion.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.txtPagoAdicionalPorAccion.Focus()
                    Exit Sub
                End If
            End If

            Me.Cursor = Cursors.WaitCursor
            Me.CargaGrillaDetalle()

            If Me.ugDetalle.Rows.Count > 0 Then
                Me.tsbImprimir.Enabled = True
                Me.tsddExportar.Enabled = True

                Me.chkExpandAll.Enabled = True
                ' Setting Checked to False fires chkExpandAll_CheckedChanged when it was checked,
                ' so a new result always starts collapsed.
                Me.chkExpandAll.Checked = False

                Me.ugDetalle.Focus()
            Else
                Me.tsbImprimir.Enabled = False
                Me.tsddExportar.Enabled = False

                Me.chkExpandAll.Enabled = False
                Me.chkExpandAll.Checked = False

                ' The cursor is reset before the message so the dialog does not show the wait
                ' cursor; Finally resets it again.
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'S hay que generar factura. Advierto
            If Me.ValidaLiquidaFactura(Me.cmbTipo) Then
                ' Unlike tsbGenerarLiquidacion_Click, this only warns, and the loaded grid stays
                ' usable.
                MessageBox.Show("ATENCION: Debe Generarse la Facturacion para " + Me.cmbTipo.Text + " del Periodo " + Me.dtpPeriodo.Value.ToString, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub chkExpandAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If Me.chkExpandAll.Checked Then
            ' Passing True expands or collapses child rows at every level, not just the top band.
            Me.ugDetalle.Rows.ExpandAll(True)
        Else
            Me.ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        Try

            If TabControl1.SelectedTab Is TabPage1 Then
                ' Rows.Count counts the grid's top-level rows, so child rows are not included in
                ' the figure.
                Me.tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString + " Registros"
            ElseIf TabControl1.SelectedTab Is Me.TabPage2 Then
                Me.tssRegistros.Text = Me.ugClientes.Rows.Count.ToString + " Registros"
            ElseIf TabControl1.SelectedTab Is TabPage3 Then
                Me.tssRegistros.Text = Me.ugEmbarcaciones.Rows.Count.ToString + " Registros"
            ElseIf TabControl1.SelectedTab Is TabPage4 Then
                Me.tssRegistros.Text = Me.ugEmbarcacionesClientes.Rows.Count.ToString + " Registros"
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Works out the next period to settle as the month after the last settled one. For example,
    ''' 202403 becomes 2024-03-01 and 2024-04-01 is returned. Calling this also resets chbTomaFoto;
    ''' ValidaLiquidaFactura puts the user's choice on that box back.
    ''' </summary>
    Private Function PeriodoLiquidacion() As Date
        Dim cliLiq As New CysaBex.Cliente.Liquidaciones

        ' The photo box starts hidden and unchecked; only the per-type branch for EXPENSAS shows
        ' and checks it.
        Me.chbTomaFoto.Visible = False
        Me.chbTomaFoto.Checked = False

        Dim ultimoPeriodo As Integer
        ' A per-type last period is asked for only when rents and expenses are settled separately
        ' and a type is selected; otherwise Nothing is passed for the type.
        If Publicos.LiquidaAlquilerExpensasSeparado AndAlso Me.cmbTipo.SelectedValue IsNot Nothing Then
            ultimoPeriodo = cliLiq.GetUltimoPeriodoLiquidacion(DirectCast(Me.cmbTipo.SelectedValue, Liquidacion.TipoLiquidacion))
            If DirectCast(Me.cmbTipo.SelectedValue, Liquidacion.TipoLiquidacion) = Liquidacion.TipoLiquidacion.EXPENSAS Then
                Me.chbTomaFoto.Visible = True
                Me.chbTomaFoto.Checked = True
            End If
        Else
            ultimoPeriodo = cliLiq.GetUltimoPeriodoLiquidacion(Nothing)
        End If

        Dim periodo As Date
        ' Values above 1 are read as a yyyyMM period. Otherwise there is no prior settlement, so
        ' the current date minus one month is used, and after the final AddMonths(1) the result is
        ' today's date rather than the first of a month.
        If ultimoPeriodo > 1 Then
            ' The Substring calls need at least six digits in the stored value; fewer throw.
            periodo = Date.Parse(ultimoPeriodo.ToString().Substring(0, 4) + "-" + ultimoPeriodo.ToString().Substring(4, 2) + "-01")
        Else
            periodo = Date.Now.AddMonths(-1)
        End If

        ' The period can be picked by hand only when there is no prior settlement, since otherwise
        ' it follows from the last one.
        Me.dtpPeriodo.Enabled = ultimoPeriodo <= 1

        Return periodo.AddMonths(1)
    End Function

    ''' <summary>
    ''' Fills dtpPeriodo and the amount boxes for the mode chosen by the radio buttons and locks the
    ''' inputs when a stored settlement is shown.
    ''' </summary>
    Private Sub ActualizarPeriodoLiquidacion()
        Dim pPeriodoLiquidacion As Date = Me.PeriodoLiquidacion()
        Dim cliLiq As New CysaBex.Cliente.Liquidaciones
        Dim itemLiq As New Liquidacion

        ' Loads the settlement of the month before the next period, which is the last settled one.
        itemLiq = cliLiq.GetUno(Integer.Parse(pPeriodoLiquidacion.AddMonths(-1).ToString("yyyyMM")))

        ' For a new settlement, the date is the next period and the inputs start from fresh
        ' values.
        If Me.rbSinLiquidar.Checked Then
            Me.dtpPeriodo.Value = pPeriodoLiquidacion
            ' The last settlement's TotalAlquiler becomes the previous-rent figure for the new
            ' one.
            Me.txtTotalAlquilerAnterior.Text = itemLiq.TotalAlquiler.ToString("N2")
            Me.txtTotalAlquilerAnteriorCalculos.Text = Me.ObtenerAlquileresParaCalculos().ToString("N2")
            Me.txtTotalGastosOperativos.Text = "0.00"
            ' The operating-cost default comes from ComprasLiquidacion's total of purchases.
            Me.txtTotalGastosOperativos.Text = New CysaBex.Reglas.ComprasLiquidacion().GetTotalComprasLiquidaciones().ToString("N2")
            Me.txtPagoAdicionalPorAccion.Text = "0.00"
            Me.txtPagoAdicionalPorAccionOtras.Text = "0.00"
            Me.txtCantAcciones.Text = ""
            Me.txtCantAccionesExpensas.Text = ""
            Me.txtCantAccionesAlquileres.Text = ""
            Me.txtCantAccionesInversionistas.Text = ""
        Else
            ' In the liquidated view the date steps back one month to the last settled period, the
            ' same one itemLiq was read for, so the stored values shown belong to that date.
            Me.dtpPeriodo.Value = pPeriodoLiquidacion.AddMonths(-1)
            Me.txtTotalAlquilerAnterior.Text = itemLiq.TotalAlquilerAnterior.ToString("N2")
            Me.txtTotalAlquilerAnteriorCalculos.Text = itemLiq.TotalAlquilerAnteriorCalculos.ToString("N2")
            Me.txtTotalGastosOperativos.Text = itemLiq.TotalGastosOperativos.ToString("N2")
            Me.txtPagoAdicionalPorAccion.Text = itemLiq.ImporteGananciasAdicPorAccion.ToString("N2")
            Me.txtPagoAdicionalPorAccionOtras.Text = itemLiq.ImporteAdicionalPorAccionOtros.ToString("N2")
            Me.txtCantAcciones.Text = itemLiq.CantAcciones.ToString("N0")
            Me.txtCantAccionesExpensas.Text = itemLiq.CantAccionesExpensas.ToString("N0")
            Me.txtCantAccionesAlquileres.Text = itemLiq.CantAccionesAlquileres.ToString("N0")
            Me.txtCantAccionesInversionistas.Text = itemLiq.CantAccionesInversionistas.ToString("N0")
        End If

        ' The inputs are read-only while a stored settlement is shown and editable when preparing
        ' a new one.
        Me.txtTotalAlquilerAnteriorCalculos.ReadOnly = Me.rbLiquidado.Checked
        Me.txtTotalGastosOperativos.ReadOnly = Me.rbLiquidado.Checked
        Me.txtPagoAdicionalPorAccion.ReadOnly = Me.rbLiquidado.Checked
        Me.txtPagoAdicionalPorAccionOtras.ReadOnly = Me.rbLiquidado.Checked
    End Sub
End Class

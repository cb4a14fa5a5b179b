Imports Brivitia.Entidades
Imports Infragistics.Win.UltraWinGrid

Public Class GenerarPagosAInversionistas

#Region "Variables"

    Private _publicos As Publicos
    ''' <summary>
    ''' Clients table built by CargaGrillaDetalle and bound to ugdClientes, so grid edits land here.
    ''' GenerarClientes writes it to the file, which is why a query must run before generation.
    ''' RefrescarDatosGrilla clears its rows but keeps the table object.
    ''' </summary>
    Private _detalle As DataTable
    ''' <summary>
    ''' Payment voucher table built by CargaGrillaDetalle, with the Selec and ImporteAPagar columns
    ''' added. It is bound to ugdOrdenesPago and passed whole to GenerarOrdenesPago.
    ''' </summary>
    Private _OrdenesPago As DataTable

#End Region

#Region "Eventos del Formulario"

    ''' <summary>
    ''' Runs after the base load so the controls exist. Setting the period picker here also fires
    ''' dtpPeriodo_ValueChanged, which may tick chbTomaFoto. Errors are shown as a message and the
    ''' form still opens.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            PeriodoLiquidacion()
            txtFirmante.Text = Publicos.IdentificacionFirmanteMacro
            ugdOrdenesPago.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            ugdClientes.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Eventos de Controles"

    ''' <summary>
    ''' F5 reuses the refresh handler, so the wait cursor and error handling stay the same.
    ''' </summary>
    Private Sub GenerarPagosAInversionistas_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.F5 Then
            Me.tsbRefrescar_Click(Me.tsbRefrescar, New EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Resets the form to its start state through RefrescarDatosGrilla. The cursor is restored in
    ''' Finally even when the reset throws.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Cursor = Cursors.WaitCursor
            RefrescarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Styles the clients grid as one band with an Outlook-style group-by area, separated from the
    ''' headers by a raised lavender strip 6 pixels high.
    ''' </summary>
    Private Sub ugdClientes_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugdClientes.InitializeLayout
        e.Layout.Override.SpecialRowSeparator = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.Headers
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = Color.FromArgb(218, 217, 241)
        e.Layout.Override.SpecialRowSeparatorHeight = 6
        e.Layout.Override.BorderStyleSpecialRowSeparator = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    End Sub

    ''' <summary>
    ''' Loads both grids for the selected period. Errors inside CargaGrillaDetalle are caught there,
    ''' so this Catch only sees failures outside it.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click

        Try
            Cursor = Cursors.WaitCursor

            CargaGrillaDetalle()

            ' Only the clients grid decides whether the "no records" notice appears; the payment
            ' grid may still have rows when it shows.
            If ugdClientes.Rows.Count > 0 Then
                btnConsultar.Focus()
            Else
                ' The cursor is reset before the message box so the notice does not appear under a
                ' wait cursor.
                Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", _
                                Me.Text, _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Previews the clients grid and then the payment grid, one after the other, through the same
    ''' print document and preview dialog. Each block sets the grid, header, margins and footer
    ''' again so the second preview does not depend on what the first one left behind.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            ' Exits only when both grids are empty; if just one has rows, only that grid is
            ' previewed.
            If ugdClientes.Rows.Count = 0 And ugdOrdenesPago.Rows.Count = 0 Then Exit Sub

            Dim Periodo As String = String.Empty

            ' The "/" in the format is the culture's date separator, so the period prints as a
            ' two-digit month, that separator and a four-digit year.
            Periodo = "Periodo: " + dtpPeriodo.Value.ToString("MM/yyyy")

            Dim Detalle As String = Publicos.NombreEmpresa + Environment.NewLine + _
                                    Environment.NewLine + _
                                    Me.Text + Environment.NewLine + _
                                    Environment.NewLine + _
                                    Periodo

            ' *** CLIENTES
            If ugdClientes.Rows.Count > 0 Then
                UltraGridPrintDocument1.Grid = Me.ugdClientes

                UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1

                UltraGridPrintDocument1.Header.TextCenter = Detalle

                UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

                ' PrintDocument margins are in hundredths of an inch, so these are 0.2 inch on
                ' three sides and 0.4 inch at the bottom, on a landscape page.
                UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
                UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
                UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
                UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
                UltraGridPrintDocument1.DefaultPageSettings.Landscape = True

                UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " + Date.Today.ToString("dd/MM/yyyy")

                UltraPrintPreviewDialog1.ShowDialog()
            End If
            ' *** ORDENES PAGOS
            If ugdOrdenesPago.Rows.Count > 0 Then
                UltraGridPrintDocument1.Grid = Me.ugdOrdenesPago

                UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1

                UltraGridPrintDocument1.Header.TextCenter = Detalle

                UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

                UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
                UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
                UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
                UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
                UltraGridPrintDocument1.DefaultPageSettings.Landscape = True

                UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " + Date.Today.ToString("dd/MM/yyyy")

                UltraPrintPreviewDialog1.ShowDialog()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Offers one save dialog per grid that has rows. The defaults are the form name plus
    ''' "-Clientes.xls" or "-Pagos.xls", and each dialog can be cancelled on its own without
    ''' stopping the other.
    ''' </summary>
    Private Sub tsmiAExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            If ugdClientes.Rows.Count = 0 And ugdOrdenesPago.Rows.Count = 0 Then Exit Sub
            If ugdClientes.Rows.Count > 0 Then
                sfdExportar.FileName = Me.Name & "-Clientes.xls"
                sfdExportar.Filter = "Archivos excel|*.xls"
                If sfdExportar.ShowDialog = DialogResult.OK Then
                    If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                        ' The Excel 97-2003 workbook format matches the .xls extension used in the
                        ' filter and default name.
                        UltraGridExcelExporter1.Export(Me.ugdClientes, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                    End If
                End If
            End If
            If ugdOrdenesPago.Rows.Count > 0 Then
                sfdExportar.FileName = Me.Name & "-Pagos.xls"
                sfdExportar.Filter = "Archivos excel|*.xls"
                If sfdExportar.ShowDialog = DialogResult.OK Then
                    If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                        UltraGridExcelExporter1.Export(Me.ugdOrdenesPago, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the Excel export, writing each non-empty grid to its own PDF file through the
    ''' document exporter.
    ''' </summary>
    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            If ugdClientes.Rows.Count = 0 And ugdOrdenesPago.Rows.Count = 0 Then Exit Sub
            If ugdClientes.Rows.Count > 0 Then
                sfdExportar.FileName = Me.Name & "-Clientes.pdf"
                sfdExportar.Filter = "Archivos pdf|*.pdf"
                If sfdExportar.ShowDialog = DialogResult.OK Then
                    If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                        UltraGridDocumentExporter1.Export(Me.ugdClientes, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
                    End If
                End If
            End If
            If ugdOrdenesPago.Rows.Count > 0 Then
                sfdExportar.FileName = Me.Name & "-Pagos.pdf"
                sfdExportar.Filter = "Archivos pdf|*.pdf"
                If sfdExportar.ShowDialog = DialogResult.OK Then
                    If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                        UltraGridDocumentExporter1.Export(Me.ugdOrdenesPago, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
                    End If
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the two bank files from the current selections. The lead-time checks only warn, and
    ''' the process goes on after OK. Only an answer other than Yes to the confirmation stops it.
    ''' </summary>
    Private Sub tsbGenerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGenerar.Click
        Try
            'Fechas de Acreditación debe ser por Lo menos +2 dias Habiles
            If DiasHabiles(Date.Now, dtpFechaAcreditacionMacro.Value) < 2 Then
                MessageBox.Show("ATENCION: Va a Generar los Pagos a Clientes de Banco Macro con Fecha menor a 2 Dias Habiles!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            ' The second accreditation date needs at least 3 weekdays. A date on the following
            ' Tuesday from a Friday gives 2 and warns; Wednesday gives 3 and does not.
            If DiasHabiles(Date.Now, dtpFechaAcreditacionOtros.Value) < 3 Then
                MessageBox.Show("ATENCION: Va a Generar los Pagos a Clientes de Banco Distinto a Macro con Fecha menor a 3 Dias Habiles!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            Dim msjErr As New System.Text.StringBuilder
            msjErr.AppendFormat("Realmente desea generar los archivos para el Banco?")

            If MessageBox.Show(msjErr.ToString, Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                'GENERA ARCHIVO DE DETALLE CLIENTES
                Dim dlgSave As New SaveFileDialog()
                dlgSave.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                dlgSave.Filter = "Archivos de Texto (*.txt)|*.txt|Todos los Archivos (*.*)|*.*"
                dlgSave.FilterIndex = 1
                dlgSave.FileName = "BNF.TXT"
                dlgSave.RestoreDirectory = True

                ' AndAlso means the file name is only checked after the user pressed OK.
                ' Cancelling this dialog skips the clients file but still offers the payment file.
                If dlgSave.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(dlgSave.FileName) Then
                    GenerarClientes(dlgSave.FileName)
                End If

                'GENERA ARCHIVO DE ORDENES DE PAGO
                dlgSave.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                dlgSave.Filter = "Archivos de Texto (*.txt)|*.txt|Todos los Archivos (*.*)|*.*"
                dlgSave.FilterIndex = 1
                dlgSave.FileName = "OPG.TXT"
                dlgSave.RestoreDirectory = True

                If dlgSave.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(dlgSave.FileName) Then
                    ' Both accreditation dates and the signer text go to the payment file
                    ' generator as entered, even if a warning above was shown.
                    GenerarOrdenesPago(dlgSave.FileName, dtpFechaAcreditacionMacro.Value, dtpFechaAcreditacionOtros.Value, txtFirmante.Text)
                End If
            Else
                MessageBox.Show("Ha cancelado la exportación.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Bulk select/deselect for the payment grid. It applies the same eligibility rule as
    ''' ugdOrdenesPago_CellChange without showing messages, and rows that fail the rule keep their
    ''' current values.
    ''' </summary>
    Private Sub chbTodosPagos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbTodosPagos.CheckedChanged
        Me.Cursor = Cursors.WaitCursor
        Dim rowEnumeratorMedios As RowEnumerator = Me.ugdOrdenesPago.Rows.GetEnumerator()
        While rowEnumeratorMedios.MoveNext
            Dim rowPagos As UltraGridRow = rowEnumeratorMedios.Current
            'Solo actualizo importes y Seleccionados a Aquellos comprobantes que tengan NI CBU Nulo o Vacio NI NroDocCliente Nulo o Vacio NI CBU Inválido
            If Not String.IsNullOrEmpty(rowPagos.Cells("CBU").Value.ToString) And Not String.IsNullOrEmpty(rowPagos.Cells("NroDocCliente").Value.ToString) AndAlso rowPagos.Cells("CBU").Value.ToString.Trim.Length = 22 Then
                rowPagos.Cells("Selec").Value = CType(chbTodosPagos, CheckBox).Checked

                ' When ticking all, an amount the user already typed is kept. Only a zero, blank
                ' or non-numeric ImporteAPagar is filled from the balance column picked by the
                ' radio buttons. For example, 150.00 stays, while DBNull parses as zero and is
                ' replaced.
                If CType(chbTodosPagos, CheckBox).Checked Then
                    Dim Importe As Decimal = Decimal.Zero
                    If IsNumeric(rowPagos.Cells("ImporteAPagar").Value) Then
                        Importe = Decimal.Parse(rowPagos.Cells("ImporteAPagar").Value.ToString)
                    End If
                    If Importe = Decimal.Zero Then
                        If rbSaldo.Checked Then
                            rowPagos.Cells("ImporteAPagar").Value = rowPagos.Cells("Saldo").Value
                        Else
                            rowPagos.Cells("ImporteAPagar").Value = rowPagos.Cells("SaldoCtaCte").Value
                        End If
                    End If
                Else
                    ' Unticking clears the amount to DBNull on every eligible row, including
                    ' amounts typed by hand.
                    rowPagos.Cells("ImporteAPagar").Value = DBNull.Value
                End If
            End If
        End While
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Checks a Selec change on a payment row against three rules in order: a non-empty CBU, a
    ''' trimmed CBU of exactly 22 characters, and a non-empty document number. The first rule that
    ''' fails shows its message and forces the box back to False.
    ''' </summary>
    Private Sub ugdOrdenesPago_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles ugdOrdenesPago.CellChange
        ' Index -1 belongs to special rows such as the filter row, which are ignored.
        If e.Cell.Row.Index <> -1 Then
            If e.Cell.Column.ToString = "Selec" Then
                If ugdOrdenesPago.Rows(e.Cell.Row.Index).Cells("CBU").Text = "" Then
                    MessageBox.Show("NO puede Seleccionarlo porque NO tiene CBU !!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ugdOrdenesPago.Rows(e.Cell.Row.Index).Cells(e.Cell.Column.Index).Value = False
                    Exit Sub
                ElseIf ugdOrdenesPago.Rows(e.Cell.Row.Index).Cells("CBU").Text.Trim.Length <> 22 Then
                    MessageBox.Show("NO puede Seleccionarlo porque el CBU es Inválido!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ugdOrdenesPago.Rows(e.Cell.Row.Index).Cells(e.Cell.Column.Index).Value = False
                    Exit Sub
                ElseIf ugdOrdenesPago.Rows(e.Cell.Row.Index).Cells("NroDocCliente").Text = "" Then
                    MessageBox.Show("NO puede Seleccionarlo porque NO tiene Numero de Documento !!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ugdOrdenesPago.Rows(e.Cell.Row.Index).Cells(e.Cell.Column.Index).Value = False
                    Exit Sub
                Else
                    ' CellChange fires while the edit is still pending. UpdateData commits it so
                    ' e.Cell.Value holds the new check state before it is read.
                    ugdOrdenesPago.UpdateData()
                    ' Unlike the bulk handler, ticking a single row always overwrites
                    ' ImporteAPagar with the chosen balance, even if an amount was already typed.
                    If e.Cell.Value.Equals(True) Then
                        If rbSaldo.Checked Then
                            e.Cell.Row.Cells("ImporteAPagar").Value = e.Cell.Row.Cells("Saldo").Value
                        Else
                            e.Cell.Row.Cells("ImporteAPagar").Value = e.Cell.Row.Cells("SaldoCtaCte").Value
                        End If
                    Else
                        e.Cell.Row.Cells("ImporteAPagar").Value = DBNull.Value
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Bulk select/deselect for the clients grid. Rows without a document number are skipped and
    ''' keep their current Selec value.
    ''' </summary>
    Private Sub chbTodosClientes_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbTodosClientes.CheckedChanged
        Me.Cursor = Cursors.WaitCursor
        Dim rowEnumeratorMedios As RowEnumerator = Me.ugdClientes.Rows.GetEnumerator()
        While rowEnumeratorMedios.MoveNext
            Dim row As UltraGridRow = rowEnumeratorMedios.Current
            If Not String.IsNullOrEmpty(row.Cells("NroDocCliente").Value.ToString) Then
                row.Cells("Selec").Value = CType(chbTodosClientes, CheckBox).Checked
            End If
        End While
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' A client row can only be ticked when it has a document number; otherwise the box is reset to
    ''' False.
    ''' </summary>
    Private Sub ugdClientes_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles ugdClientes.CellChange
        If e.Cell.Row.Index <> -1 Then
            If e.Cell.Column.ToString = "Selec" Then
                If ugdClientes.Rows(e.Cell.Row.Index).Cells("NroDocCliente").Text = "" Then
                    MessageBox.Show("NO puede Seleccionarlo porque NO tiene Numero de Documento !!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ugdClientes.Rows(e.Cell.Row.Index).Cells(e.Cell.Column.Index).Value = False
                    Exit Sub
                End If
            End If
        End If
    End Sub


#End Region

#Region "Metodos Generales"

    ''' <summary>
    ''' Sets the period picker from the last liquidation period, read as a yyyyMM integer. The first
    ''' four digits become the year, the next two the month, and the day is 1. A value of 1 or less
    ''' falls back to one month before now.
    ''' </summary>
    Private Sub PeriodoLiquidacion()
        Dim iPeriodo As Integer = New Cliente.Liquidaciones().GetUltimoPeriodoLiquidacion(Nothing)
        Dim dPeriodo As Date
        If iPeriodo > 1 Then
            dPeriodo = DateTime.Parse(iPeriodo.ToString.Substring(0, 4) + "-" + _
                            iPeriodo.ToString.Substring(4, 2) + "-" + _
                            "01")
        Else
            dPeriodo = DateTime.Now.AddMonths(-1)
        End If

        ' Assigning the value fires dtpPeriodo_ValueChanged, which may update chbTomaFoto for the
        ' new period.
        dtpPeriodo.Value = dPeriodo

    End Sub

    ''' <summary>
    ''' Counts the days after desde's date up to and including hasta's date, skipping Saturdays and
    ''' Sundays; times of day are dropped. For example, a Thursday to the next Monday counts Friday
    ''' and Monday, giving 2. When hasta is on or before desde, the result is 0.
    ''' </summary>
    Private Function DiasHabiles(ByVal desde As Date, ByVal hasta As Date) As Integer
        Dim dias As Integer = 0
        Dim d As Date = desde.Date
        While d < hasta.Date
            d = d.AddDays(1)
            If d.DayOfWeek <> DayOfWeek.Saturday AndAlso d.DayOfWeek <> DayOfWeek.Sunday Then dias += 1
        End While
        Return dias
    End Function

    ''' <summary>
    ''' Passes the four money columns to the grid helper for sum totals. It is called after
    ''' SetearGrillaOrdenesPago, once ImporteAPagar exists in the bound table.
    ''' </summary>
    Private Sub CargarColumnasASumar()

        Brivitia.Win.Ayudante.Grilla.AgregarTotalesSuma(ugdOrdenesPago, New String() {"ImporteTotal", "Saldo", "SaldoCtaCte", "ImporteAPagar"})

    End Sub

    Private Sub RefrescarDatosGrilla()

        PeriodoLiquidacion()
        dtpFechaAcreditacionMacro.Value = DateTime.Now
        dtpFechaAcreditacionOtros.Value = DateTime.Now
        txtFirmante.Text = Publicos.IdentificacionFirmanteMacro
        ' These tables are the same objects held in _detalle and _OrdenesPago, so those fields end
        ' up empty, not Nothing.
        If TypeOf ugdOrdenesPago.DataSource Is DataTable Then DirectCast(ugdOrdenesPago.DataSource, DataTable).Rows.Clear()
        If TypeOf ugdClientes.DataSource Is DataTable Then DirectCast(ugdClientes.DataSource, DataTable).Rows.Clear()
        chbTodosPagos.Checked = False
        chbTodosClientes.Checked = False
        rbSaldoCtaCte.Checked = True
        tssRegistros.Text = ""
        dtpPeriodo.Focus()

    End Sub

    ''' <summary>
    ''' Turns the picked period into a yyyyMM integer and fetches the clients and the payment
    ''' vouchers for it. Vouchers are limited to the current user's branch, and the chbTomaFoto flag
    ''' is passed to both queries. It then adds the working columns, binds and formats both grids,
    ''' and updates the status counts.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Dim regClientes As Cliente.Clientes
        Dim ctacte As Reglas.CuentasCorrientes
        Dim ultimoPeriodo As Integer
        Dim dtPeriodoAnterior As Date

        Try
            regClientes = New Cliente.Clientes()
            ctacte = New Reglas.CuentasCorrientes()
            dtPeriodoAnterior = dtpPeriodo.Value
            ultimoPeriodo = Integer.Parse(dtPeriodoAnterior.ToString("yyyyMM"))
            Dim detalle As DataTable = regClientes.GetClientesInversionistas(ultimoPeriodo, chbTomaFoto.Checked)
            ' _OrdenesPago is replaced before _detalle. If this query throws, neither field
            ' changes; if the clients query throws, nothing is assigned either.
            _OrdenesPago = ctacte.GetComprobantesInversionistasPorPeriodo(New Sucursal() {Usuario.Actual.Sucursal}, ultimoPeriodo, chbTomaFoto.Checked)
            _detalle = detalle

            ' Selec is moved to ordinal 0 and set to False on every row, so the checkbox column
            ' starts unticked instead of DBNull.
            _detalle.Columns.Add("Selec", Type.GetType("System.Boolean"))
            _detalle.Columns("Selec").SetOrdinal(0)

            For Each dr As DataRow In _detalle.Rows
                dr("Selec") = False
            Next

            _OrdenesPago.Columns.Add("Selec", Type.GetType("System.Boolean"))
            _OrdenesPago.Columns("Selec").SetOrdinal(0)
            ' ImporteAPagar is added at the end and left DBNull. The selection handlers fill it
            ' later from Saldo or SaldoCtaCte.
            _OrdenesPago.Columns.Add("ImporteAPagar", GetType(Decimal))

            For Each dr As DataRow In _OrdenesPago.Rows
                dr("Selec") = False
            Next

            ugdClientes.DataSource = _detalle
            SetearGrillaClientes()
            ugdOrdenesPago.DataSource = _OrdenesPago
            SetearGrillaOrdenesPago()
            CargarColumnasASumar()
            chbTodosPagos.Checked = False
            chbTodosClientes.Checked = False
            tssRegistros.Text = "Beneficiarios: " + ugdClientes.Rows.Count.ToString + " / Ordenes de Pagos: " + ugdOrdenesPago.Rows.Count.ToString + "."

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Makes every client column read-only, then re-enables Selec as a checkbox. It also sets
    ''' captions, widths and alignment, and hides the id and CBU columns.
    ''' </summary>
    Private Sub SetearGrillaClientes()

        Dim col As ColumnEnumerator = ugdClientes.DisplayLayout.Bands(0).Columns.GetEnumerator()
        While col.MoveNext()
            col.Current.CellActivation = Activation.NoEdit
        End While

        With ugdClientes.DisplayLayout.Bands(0)
            .Columns("Selec").CellActivation = Activation.AllowEdit
            .Columns("Selec").Style = ColumnStyle.CheckBox
            .Columns("Selec").Header.Caption = "Selec"
            .Columns("Selec").Width = 40
            .Columns("TipoDocCliente").Header.Caption = "T.Doc."
            .Columns("TipoDocCliente").Width = 50
            .Columns("NroDocCliente").Header.Caption = "Nro. Doc."
            .Columns("NroDocCliente").Width = 80
            .Columns("NroDocCliente").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("NombreCliente").Header.Caption = "Nombre"
            .Columns("NombreCliente").Width = 160
            .Columns("Direccion").Header.Caption = "Dirección"
            .Columns("Direccion").Width = 140
            .Columns("IdLocalidad").Header.Caption = "C.P."
            .Columns("IdLocalidad").Width = 50
            .Columns("IdLocalidad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("NombreLocalidad").Header.Caption = "Localidad"
            .Columns("NombreLocalidad").Width = 90
            .Columns("IdCondicionIngresosBrutos").Hidden = True
            .Columns("NombreCondicionIngresosBrutos").Header.Caption = "Ingresos Brutos"
            .Columns("IdCondicionGanancias").Hidden = True
            .Columns("NombreCondicionGanancias").Header.Caption = "Ganancias"
            .Columns("IdCategoriaFiscal").Hidden = True
            .Columns("NombreCategoriaFiscal").Header.Caption = "Cat. Fiscal"
            .Columns("IngresosBrutos").Hidden = True
            .Columns("IdCondicionIVAMacro").Hidden = True
            .Columns("CBU").Hidden = True
        End With

    End Sub

    ''' <summary>
    ''' Makes every payment column read-only except Selec and ImporteAPagar. It also sets captions,
    ''' N2 formats and the visible order, and bolds whichever balance column the radio buttons
    ''' choose as the source for ImporteAPagar.
    ''' </summary>
    Private Sub SetearGrillaOrdenesPago()
        Dim col As ColumnEnumerator = ugdOrdenesPago.DisplayLayout.Bands(0).Columns.GetEnumerator()
        While col.MoveNext()
            col.Current.CellActivation = Activation.NoEdit
        End While

        ugdOrdenesPago.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True

        With ugdOrdenesPago.DisplayLayout.Bands(0)
            .Columns("Selec").CellActivation = Activation.AllowEdit
            .Columns("Selec").Style = ColumnStyle.CheckBox
            .Columns("Selec").Header.Caption = "Selec"
            .Columns("Selec").Width = 40
            .Columns("TipoDocCliente").Header.Caption = "T.Doc."
            .Columns("TipoDocCliente").Width = 40
            .Columns("NroDocCliente").Header.Caption = "Nro. Doc."
            .Columns("NroDocCliente").Width = 80
            .Columns("NroDocCliente").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("NombreCliente").Header.Caption = "Nombre"
            .Columns("NombreCliente").Width = 180
            .Columns("IdTipoComprobante").Hidden = True
            .Columns("Letra").Hidden = True
            .Columns("CentroEmisor").Hidden = True
            .Columns("NumeroComprobante").Header.Caption = "Comp."
            .Columns("NumeroComprobante").Width = 50
            .Columns("NumeroComprobante").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("ImporteTotal").Header.Caption = "Importe"
            .Columns("ImporteTotal").Width = 70
            .Columns("ImporteTotal").Format = "N2"
            .Columns("ImporteTotal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Saldo").Header.Caption = "Saldo"
            .Columns("Saldo").Width = 70
            .Columns("Saldo").Format = "N2"
            .Columns("Saldo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("SaldoCtaCte").Header.Caption = "Saldo C.C."
            .Columns("SaldoCtaCte").Width = 70
            .Columns("SaldoCtaCte").Format = "N2"
            .Columns("SaldoCtaCte").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' Mirrors rbSaldo_CheckedChanged, so the bold column matches the radio state when the
            ' grid is rebound.
            If rbSaldo.Checked Then
                .Columns("Saldo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Columns("SaldoCtaCte").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            Else
                .Columns("Saldo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                .Columns("SaldoCtaCte").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End If
            .Columns("ImporteAPagar").CellActivation = Activation.AllowEdit
            .Columns("ImporteAPagar").Header.Caption = "Importe a Pagar"
            .Columns("ImporteAPagar").Width = 70
            .Columns("ImporteAPagar").Format = "N2"
            ' The mask allows up to nine integer digits and two decimals for the typed amount.
            .Columns("ImporteAPagar").MaskInput = "{double:9.2}"
            .Columns("ImporteAPagar").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Fecha").Hidden = True
            .Columns("FechaVencimiento").Hidden = True
            .Columns("CBU").Header.Caption = "CBU"
            .Columns("CBU").Width = 150
            .Columns("IdBanco").Hidden = True
            .Columns("IdCuentaBancariaClase").Hidden = True
            .Columns("NumeroCuentaBancaria").Hidden = True
            .Columns("NombreBanco").Header.Caption = "Banco"
            .Columns("NombreBanco").Width = 100
            .Columns("IdCargo").Header.Caption = "Cargo"
            .Columns("IdCargo").Width = 50
            .Columns("IdCargo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("IdCliente").Hidden = True
            ' Visible positions fix the on-screen order regardless of the column order returned by
            ' the query.
            .Columns("Selec").Header.VisiblePosition = 0
            .Columns("TipoDocCliente").Header.VisiblePosition = 1
            .Columns("NroDocCliente").Header.VisiblePosition = 2
            .Columns("NombreCliente").Header.VisiblePosition = 3
            .Columns("NumeroComprobante").Header.VisiblePosition = 4
            .Columns("ImporteTotal").Header.VisiblePosition = 5
            .Columns("Saldo").Header.VisiblePosition = 6
            .Columns("SaldoCtaCte").Header.VisiblePosition = 7
            .Columns("ImporteAPagar").Header.VisiblePosition = 8
            .Columns("CBU").Header.VisiblePosition = 9
            .Columns("NombreBanco").Header.VisiblePosition = 10
            .Columns("IdCargo").Header.VisiblePosition = 11

        End With
    End Sub

    ''' <summary>
    ''' UpdateData commits any pending grid edit into _detalle, so the latest Selec values reach the
    ''' file writer. The whole table is passed, Selec column included.
    ''' </summary>
    Private Sub GenerarClientes(ByVal nombreArchivo As String)
        Dim _Generador As New PagoAInversionistasBnfMacro()

        ugdClientes.UpdateData()
        _Generador.CrearDD(_detalle, nombreArchivo)
    End Sub

    ''' <summary>
    ''' Commits pending payment grid edits, then passes the whole table, both accreditation dates
    ''' and the signer. It also passes whether the current-account balance (rbSaldoCtaCte) is the
    ''' chosen source.
    ''' </summary>
    Private Sub GenerarOrdenesPago(ByVal nombreArchivo As String, _
                                   ByVal FechaAcreditacionMacro As Date, _
                                   ByVal FechaAcreditacionOtros As Date, _
                                   ByVal Firmante As String)

        Dim _Generador As New PagoAInversionistasOrdPagoMacro()

        ugdOrdenesPago.UpdateData()
        _Generador.CrearDD(_OrdenesPago, nombreArchivo, FechaAcreditacionMacro, FechaAcreditacionOtros, Firmante, rbSaldoCtaCte.Checked)
    End Sub

    ''' <summary>
    ''' Only switches which balance column is bold. ImporteAPagar amounts already filled are not
    ''' recalculated when the choice changes.
    ''' </summary>
    Private Sub rbSaldo_CheckedChanged(sender As Object, e As EventArgs) Handles rbSaldo.CheckedChanged
        Dim band As UltraGridBand
        Try
            band = ugdOrdenesPago.DisplayLayout.Bands(0)
            If rbSaldo.Checked Then
                band.Columns("Saldo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                band.Columns("SaldoCtaCte").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            Else
                band.Columns("Saldo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                band.Columns("SaldoCtaCte").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End If
            band = Nothing

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' When chbTomaFoto is visible, it is ticked if a snapshot exists for the picked period. The
    ''' Expensas liquidation type is checked first, and Unificada only when the first has none.
    ''' </summary>
    Private Sub dtpPeriodo_ValueChanged(sender As Object, e As EventArgs) Handles dtpPeriodo.ValueChanged
        Try
            If chbTomaFoto.Visible Then
                Dim ultimoPeriodo As Integer = Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM"))

                Dim existeFoto As Boolean = New Reglas.Liquidaciones().ExisteFoto(ultimoPeriodo, Entidades.Liquidacion.TipoLiquidacion.Expensas)
                If Not existeFoto Then
                    existeFoto = New Reglas.Liquidaciones().ExisteFoto(ultimoPeriodo, Entidades.Liquidacion.TipoLiquidacion.Unificada)
                End If
                chbTomaFoto.Checked = existeFoto
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

End Class

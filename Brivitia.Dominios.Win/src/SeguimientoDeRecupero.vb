' Shows, per municipality and period, the recovery-tracking rows returned by
' Coparticipacion.GetSeguimientoRecupero in an Infragistics grid, with an optional municipality
' filter and an optional date range. A query runs in a fixed order: btnConsultar_Click checks the
' range, and CargaGrillaDetalle fetches the table, fills DifMesAnterior row by row and binds it.
' FormatearGrilla then sets captions and order, and CargarColumnasASumar adds totals whose formula
' summaries depend on the calc manager that ugDetalle_InitializeLayout attaches. The bound table
' is also kept in _Imprimir, so clearing its rows empties both. The grid can be previewed for
' printing or exported to Excel or PDF, each with a header built from the company name, the form
' title and the filter text.
Imports Brivitia.Win
Imports System.Text
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.ServiceProcess

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Dominios.Entidades

Imports Microsoft.Reporting.WinForms

Namespace Brivitia.Dominios.Win
''' <summary>
''' Form for the recovery-tracking query; its handlers share the filter controls, the grid ugDetalle
''' and the table held in _Imprimir.
''' </summary>
Public Class SeguimientoDeRecupero
    Inherits BaseForm

    ''' <summary>
    ''' Created in OnLoad and used there only to fill the municipality combo.
    ''' </summary>
    Private _publicos As Publicos

    ''' <summary>
    ''' Number of month labels that tsbImprimir_Click passes with a value; Mes parameters beyond
    ''' this count are sent as empty strings.
    ''' </summary>
    Dim _periodos As Long

    Private M1 As Date
    Private M2 As Date
    Private M3 As Date
    Private M4 As Date
    Private M5 As Date
    Private M6 As Date
    Private M7 As Date
    Private M8 As Date
    Private M9 As Date
    Private M10 As Date
    Private M11 As Date
    Private M12 As Date

    ''' <summary>
    ''' Month labels read by tsbImprimir_Click as the Mes1 to Mes12 report parameters.
    ''' </summary>
    Private Mes1 As String
    Private Mes2 As String
    Private Mes3 As String
    Private Mes4 As String
    Private Mes5 As String
    Private Mes6 As String
    Private Mes7 As String
    Private Mes8 As String
    Private Mes9 As String
    Private Mes10 As String
    Private Mes11 As String
    Private Mes12 As String

    ''' <summary>
    ''' Replaced by every query in CargaGrillaDetalle with the same DataTable object that becomes
    ''' the grid's DataSource, so rows cleared through the grid are also gone from here.
    ''' </summary>
    Private _Imprimir As System.Data.DataTable = New DataTable()

#Region "Propiedades"

    ''' <summary>
    ''' Fills the municipality combo first, then resets the filters and installs the grid totals, so
    ''' the form opens with no data and both filters off.
    ''' </summary>
    Protected Overloads Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicos = New Publicos()
            _publicos.CargaComboMunicipiosFacturacion(cmbLocalidades)

            ' Resetting first unchecks chkMesCompleto, and its CheckedChanged handler then
            ' disables both date pickers.
            Me.RefrescarDatosGrilla()
            Me.CargarColumnasASumar()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' F5 runs the same reset as the refresh toolbar button by calling its click handler directly.
    ''' </summary>
    Private Sub InfKilosCompMensualPorCliente_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If (e.KeyCode = Keys.F5) Then
            tsbRefrescar_Click(tsbRefrescar, New EventArgs())
        End If
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            Me.RefrescarDatosGrilla()
            Me.CargarColumnasASumar()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds the report parameters: the company, the branch, the date-range text and twelve month
    ''' labels chosen by _periodos.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs)

        If (ugDetalle.Rows.Count = 0) Then
            Return
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim str As String
            str = "Rango de Fechas: desde el " & dtpDesde.Text & " hasta el " & dtpHasta.Text

            ' Points to the result of the last query, which is also the table bound to the grid.
            Dim dt As DataTable = _Imprimir

            Dim parameters As New List(Of ReportParameter)()
            parameters.Add(New ReportParameter("NombreEmpresa", Brivitia.Win.Publicos.NombreEmpresa))
            parameters.Add(New ReportParameter("NombreSucursal", Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre))
            parameters.Add(New ReportParameter("Filtros", str))

            ' Mes1 is added only when at least one period exists; Mes2 to Mes12 are always added,
            ' and each one past the count gets "".
            If (_periodos >= 1) Then
                parameters.Add(New ReportParameter("Mes1", Mes1))
            End If

            ' For example, with _periodos = 3 the parameters Mes1 to Mes3 carry their labels and
            ' Mes4 to Mes12 are empty.
            If (_periodos >= 2) Then
                parameters.Add(New ReportParameter("Mes2", Mes2))
            Else
                parameters.Add(New ReportParameter("Mes2", ""))
            End If

            If (_periodos >= 3) Then
                parameters.Add(New ReportParameter("Mes3", Mes3))
            Else
                parameters.Add(New ReportParameter("Mes3", ""))
            End If

            If (_periodos >= 4) Then
                parameters.Add(New ReportParameter("Mes4", Mes4))
            Else
                parameters.Add(New ReportParameter("Mes4", ""))
            End If

            If (_periodos >= 5) Then
                parameters.Add(New ReportParameter("Mes5", Mes5))
            Else
                parameters.Add(New ReportParameter("Mes5", ""))
            End If

            If (_periodos >= 6) Then
                parameters.Add(New ReportParameter("Mes6", Mes6))
            Else
                parameters.Add(New ReportParameter("Mes6", ""))
            End If

            If (_periodos >= 7) Then
                parameters.Add(New ReportParameter("Mes7", Mes7))
            Else
                parameters.Add(New ReportParameter("Mes7", ""))
            End If

            If (_periodos >= 8) Then
                parameters.Add(New ReportParameter("Mes8", Mes8))
            Else
                parameters.Add(New ReportParameter("Mes8", ""))
            End If

            If (_periodos >= 9) Then
                parameters.Add(New ReportParameter("Mes9", Mes9))
            Else
                parameters.Add(New ReportParameter("Mes9", ""))
            End If

            If (_periodos >= 10) Then
                parameters.Add(New ReportParameter("Mes10", Mes10))
            Else
                parameters.Add(New ReportParameter("Mes10", ""))
            End If

            If (_periodos >= 11) Then
                parameters.Add(New ReportParameter("Mes11", Mes11))
            Else
                parameters.Add(New ReportParameter("Mes11", ""))
            End If

            If (_periodos >= 12) Then
                parameters.Add(New ReportParameter("Mes12", Mes12))
            Else
                parameters.Add(New ReportParameter("Mes12", ""))
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The date range counts as a filter only while this box is checked, so the pickers are enabled
    ''' only then.
    ''' </summary>
    Private Sub chkMesCompleto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMesCompleto.CheckedChanged
        Try

            dtpDesde.Enabled = chkMesCompleto.Checked
            dtpHasta.Enabled = chkMesCompleto.Checked

        Catch ex As Exception
            ' If enabling fails, the box is unchecked again so that the filter stays off.
            chkMesCompleto.Checked = False
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the query and reports an empty result; the range check applies only when the date
    ''' filter is on.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try
            ' The comparison ignores the time of day, so the same day in both pickers is accepted.
            If (chkMesCompleto.Checked = True) Then
                If dtpDesde.Value.Date > dtpHasta.Value.Date Then
                    MessageBox.Show("ATENCION: El periodo Desde es INVALIDO.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    dtpDesde.Focus()
                    Exit Sub
                End If
            End If

            Me.Cursor = Cursors.WaitCursor

            ' CargaGrillaDetalle parses the combo's SelectedValue before entering its own Try, so
            ' an error there is caught below and the status shows "0 Registros".
            Me.CargaGrillaDetalle()
            Me.ugDetalle.Rows.ExpandAll(True)

            If (Me.ugDetalle.Rows.Count > 0) Then
                btnConsultar.Focus()
            Else
                ' The cursor is restored before the message box so that the wait cursor is not
                ' shown while the user reads it.
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la seleccion !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If

        Catch ex As Exception
            ' Only errors that CargaGrillaDetalle does not handle reach this point; the status
            ' then shows that nothing was loaded.
            Me.tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Opens a print preview of the grid as it is shown, with a header of company, form title and
    ''' date range, and a footer of branch, print date and page number.
    ''' </summary>
    Private Sub tsbImprimirInf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimirInf.Click
        Try
            If (Me.ugDetalle.Rows.Count = 0) Then Exit Sub

            Dim Filtros_Impresion As String = String.Empty
            ' The date range is always printed, even when the date filter is off.
            Filtros_Impresion = "Filtros: " & _
                "Rango de Fechas: desde el " & Me.dtpDesde.Text & " hasta el " & Me.dtpHasta.Text

            Dim Encabezado_Impresion As String = _
                    Brivitia.Win.Publicos.NombreEmpresa + System.Environment.NewLine + System.Environment.NewLine + _
                    Me.Text + System.Environment.NewLine + System.Environment.NewLine + Filtros_Impresion

            ' A new preview dialog is created on each click and added to the form's components
            ' container; its Name is set twice, and the form title is the value that stays.
            Dim UltraPrintPreviewDialog1 As New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            UltraPrintPreviewDialog1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
            UltraPrintPreviewDialog1.Document = Me.UltraGridPrintDocument1
            UltraPrintPreviewDialog1.Name = Me.Text

            'esto permite que se imprima el TEXTO que se le pono a la grilla, tal cual se vee sin que lo agrege como titulo de pagina o pie
            Me.UltraGridPrintDocument1.Header.TextCenter = Encabezado_Impresion
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
            ' These margins use the System.Drawing.Printing units of hundredths of an inch, so 20
            ' is a fifth of an inch and the bottom gets 40 to leave room for the footer.
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            Me.UltraGridPrintDocument1.DefaultPageSettings.Landscape = True

            ' The left and centre footer texts are fixed for the whole preview, while the right
            ' one is rewritten for each page in UltraGridPrintDocument1_PagePrinting.
            Me.UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " & Usuario.Actual.Sucursal.Nombre
            Me.UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")

            ' Sharing the form's MDI parent opens the preview as a sibling MDI window.
            UltraPrintPreviewDialog1.MdiParent = Me.MdiParent
            UltraPrintPreviewDialog1.Show()
            UltraPrintPreviewDialog1.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the grid to an .xls workbook whose first three rows hold the company name, the form
    ''' title and the active filters.
    ''' </summary>
    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            If (Me.ugDetalle.Rows.Count = 0) Then Exit Sub

            Dim wb As New Infragistics.Documents.Excel.Workbook()
            Dim ws1 As Infragistics.Documents.Excel.Worksheet = wb.Worksheets.Add("Hoja1")
            ' Rows 0 to 2 hold the title block, and the grid starts at row 4, which leaves row 3
            ' blank.
            ws1.Rows(0).Cells(0).Value = Brivitia.Win.Publicos.NombreEmpresa
            ws1.Rows(1).Cells(0).Value = Me.Text
            ws1.Rows(2).Cells(0).Value = Me.CargarFiltrosImpresion()

            Me.sfdExportar.FileName = Me.Name & ".xls"
            Me.sfdExportar.Filter = "Archivos excel|*.xls"

            If (Me.sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK) AndAlso _
                Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim()) Then

                ' The export and the save happen only after the dialog returns OK with a non-blank
                ' file name; if it is cancelled, the workbook built above is discarded.
                Me.UltraGridExcelExporter1.Export(Me.ugDetalle, ws1, 4, 0)

                wb.Save(Me.sfdExportar.FileName)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Publishes the grid as a PDF with the same three-line heading as the Excel export, followed
    ''' by a blank line.
    ''' </summary>
    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            If (Me.ugDetalle.Rows.Count = 0) Then Exit Sub

            Me.sfdExportar.FileName = Me.Name & ".pdf"
            Me.sfdExportar.Filter = "Archivos pdf|*.pdf"

            If (Me.sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK) AndAlso _
                Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim()) Then

                Dim r As New Infragistics.Documents.Reports.Report.Report
                Dim s As Infragistics.Documents.Reports.Report.Section.ISection = r.AddSection

                s.AddText().AddContent(Brivitia.Win.Publicos.NombreEmpresa & System.Environment.NewLine)
                s.AddText().AddContent(Me.Text & System.Environment.NewLine)
                s.AddText().AddContent(Me.CargarFiltrosImpresion() &
                                       System.Environment.NewLine & System.Environment.NewLine)

                ' The grid is appended to the same section, after the heading texts.
                Me.UltraGridDocumentExporter1.Export(Me.ugDetalle, s)

                r.Publish(Me.sfdExportar.FileName, Infragistics.Documents.Reports.Report.FileFormat.Pdf)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before each printed page, so the right footer shows the current page number.
    ''' </summary>
    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As System.Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        Me.UltraGridPrintDocument1.Footer.TextRight = "Página: " & Me.UltraGridPrintDocument1.PageNumber.ToString()
    End Sub

    ''' <summary>
    ''' Keeps the combo in step with the checkbox, because CargaGrillaDetalle reads the combo's
    ''' SelectedValue whenever this box is checked.
    ''' </summary>
    Private Sub chbMunicipio_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbMunicipio.CheckedChanged
        Try
            cmbLocalidades.Enabled = chbMunicipio.Checked

            If (chbMunicipio.Checked = False) Then
                ' With no selection, SelectedValue is empty, which is why the municipality filter
                ' is only read while the box is checked.
                cmbLocalidades.SelectedIndex = -1
            Else
                ' Turning the filter on selects the first municipality, so a value exists as long
                ' as the combo is not empty.
                If (cmbLocalidades.Items.Count > 0) Then
                    cmbLocalidades.SelectedIndex = 0
                End If
            End If

            cmbLocalidades.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub

    ''' <summary>
    ''' Expands or collapses every row level, including nested levels, to match the checkbox.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If (chkExpandAll.Checked = True) Then
            Me.ugDetalle.Rows.ExpandAll(True)
        Else
            Me.ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    Private Sub ugDetalle_InitializeLayout(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        ' Formula summaries need a calc manager on the grid. One is attached the first time the
        ' layout initializes and kept for every later DataSource.
        If e.Layout.Grid.CalcManager Is Nothing Then
            Dim calcMgr As New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(Me.Container)
            e.Layout.Grid.CalcManager = calcMgr
        End If
    End Sub

    ''' <summary>
    ''' Replaces the group-by row caption with the grouped value alone.
    ''' </summary>
    Private Sub ugDetalle_InitializeGroupByRow(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeGroupByRowEventArgs) Handles ugDetalle.InitializeGroupByRow
        e.Row.Description = String.Format("{0}", e.Row.Value)
    End Sub

    ''' <summary>
    ''' When a key is pressed while the day is 31, the date moves back three days, so March 31
    ''' becomes March 28.
    ''' </summary>
    Private Sub dtpDesde_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDesde.KeyDown
        Try
            If (dtpDesde.Value.Day = 31) Then
                dtpDesde.Value = dtpDesde.Value.AddDays(-3)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same rule as dtpDesde_KeyDown to the end date.
    ''' </summary>
    Private Sub dtpHasta_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpHasta.KeyDown
        Try
            If (dtpHasta.Value.Day = 31) Then
                dtpHasta.Value = dtpHasta.Value.AddDays(-3)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the filter line for the Excel and PDF headers from the active filters only; it
    ''' returns an empty string when neither filter is on.
    ''' </summary>
    Private Function CargarFiltrosImpresion() As String
        Dim sbr As New StringBuilder()
        With sbr
            If (chbMunicipio.Checked = True) Then .AppendFormat("Municipio/Comuna: " & "{0} - ", cmbLocalidades.Text)

            If (chkMesCompleto.Checked = True) Then .AppendFormat("Fecha: " & "Desde {0} Hasta {1} - ", dtpDesde.Text, dtpHasta.Text)
        End With

        ' Trim removes the trailing space and Trim("-") removes the last dash, so
        ' "Municipio/Comuna: X - " becomes "Municipio/Comuna: X " and keeps one trailing space.
        Return sbr.ToString().Trim().Trim("-"c)
    End Function

    ''' <summary>
    ''' Resets both filters and empties the grid while keeping its columns and summaries; the data
    ''' source is assumed to be the DataTable bound by CargaGrillaDetalle.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        ' Unchecking fires chkMesCompleto_CheckedChanged, which disables both pickers.
        chkMesCompleto.Checked = False
        dtpDesde.Value = Date.Now
        dtpHasta.Value = Date.Now

        If (Not Me.ugDetalle.DataSource Is Nothing) Then
            ' Only the rows are cleared, so the band layout and totals stay in place, and
            ' _Imprimir, being the same table, is emptied too.
            CType((Me.ugDetalle.DataSource), DataTable).Rows.Clear()
        End If

        Me.dtpDesde.Focus()
    End Sub

    ''' <summary>
    ''' Runs the query, fills DifMesAnterior in each row as the change in MontoFacturacion from the
    ''' row before, binds the table, then applies formatting and totals.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Dim coparticipacion As New Reglas.Coparticipacion()
        Dim municipio As New Municipios()

        ' When a filter is off, the query gets 0 for the municipality or DateTime.MinValue for
        ' both dates.
        Dim MinFechaFac As DateTime = DateTime.MinValue
        Dim MaxFechaFac As DateTime = DateTime.MinValue
        Dim Idlocalidad As Integer = 0

        ' This parse is outside the Try, so a failure here reaches the caller's handler.
        If (chbMunicipio.Checked = True) Then Idlocalidad = Int32.Parse(cmbLocalidades.SelectedValue.ToString())

        If chkMesCompleto.Checked Then
            MinFechaFac = Me.dtpDesde.Value
            MaxFechaFac = Me.dtpHasta.Value
        End If

        Try
            Dim dt As DataTable
            Dim dt2 As DataTable

            Dim IdMunicipio As Integer
            Dim vMontoAnterior As Decimal

            ' The table is kept both for tsbImprimir_Click and as the grid source, so both always
            ' refer to the same data.
            dt = coparticipacion.GetSeguimientoRecupero(Idlocalidad, MinFechaFac, MaxFechaFac)
            _Imprimir = dt

            If (dt.Rows.Count <> 0) Then
                'cargo variables para calculo de diferencias
                IdMunicipio = Int32.Parse(dt.Rows(0)("IdMunicipio").ToString())
                vMontoAnterior = Decimal.Zero

                ' With a date range, the first row's baseline is the first row of a second query
                ' whose start is one month earlier; without a range, the baseline is the row's own
                ' amount, so its difference is 0.
                If (chkMesCompleto.Checked = True) Then
                    dt2 = coparticipacion.GetSeguimientoRecupero(Idlocalidad, MinFechaFac.AddMonths(-1), MaxFechaFac)
                    vMontoAnterior = Decimal.Parse(dt2.Rows(0)("MontoFacturacion").ToString())
                Else
                    vMontoAnterior = Decimal.Parse(dt.Rows(0)("MontoFacturacion").ToString())
                End If

                ' Each row is compared with the row just before it, so the values mean
                ' month-on-month change only while rows of the same municipality are consecutive
                ' and in period order.
                For Each row As DataRow In dt.Rows

                    ' Example without a date filter: rows A=100, A=130 and B=50 give 0, 30 and
                    ' 0.00, because B starts a new municipality.
                    If (IdMunicipio = Int32.Parse(row("IdMunicipio").ToString())) Then
                        row.Item("DifMesAnterior") = Decimal.Subtract(Decimal.Parse(row("MontoFacturacion").ToString()), vMontoAnterior)
                    Else
                        ' At a change of municipality with a date range, the new municipality is
                        ' queried from one month earlier and its first amount becomes the
                        ' baseline; if nothing comes back, the difference is 0.00.
                        If (chkMesCompleto.Checked = True) Then
                            dt2 = coparticipacion.GetSeguimientoRecupero(Int32.Parse(row("IdMunicipio").ToString()), MinFechaFac.AddMonths(-1), MaxFechaFac)

                            If (dt2.Rows.Count <> 0) Then
                                vMontoAnterior = Decimal.Parse(dt2.Rows(0)("MontoFacturacion").ToString())
                                row.Item("DifMesAnterior") = Decimal.Subtract(Decimal.Parse(row("MontoFacturacion").ToString()), vMontoAnterior)
                            Else
                                row.Item("DifMesAnterior") = "0.00"
                            End If
                        Else
                            row.Item("DifMesAnterior") = "0.00"
                        End If
                    End If

                    'cargo variables para calculo de diferencias
                    IdMunicipio = Int32.Parse(row("IdMunicipio").ToString())
                    ' Whatever branch was taken, this row becomes the baseline for the next one.
                    vMontoAnterior = Decimal.Parse(row("MontoFacturacion").ToString())
                Next
            End If

            ' Assigning the DataSource raises InitializeLayout, which makes sure a calc manager is
            ' attached before the formulas are evaluated.
            Me.ugDetalle.DataSource = dt
            ' Formatting and totals come after binding, because they look up columns that exist
            ' only once the table is bound.
            Me.FormatearGrilla()
            Me.CargarColumnasASumar()

            ' The count is taken from the grid's top-level rows.
            Me.tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString() & " Registros"

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Sets captions and visible order for the known result columns; each column named here must be
    ''' present in the query result.
    ''' </summary>
    Private Sub FormatearGrilla()
        Dim Band As UltraGridBand = Me.ugDetalle.DisplayLayout.Bands(0)

        Band.Columns("IdMunicipio").Header.Caption = "Código"
        Band.Columns("IdMunicipio").Header.VisiblePosition = 0
        Band.Columns("NombreLocalidad").Header.Caption = "Municipio"
        Band.Columns("NombreLocalidad").Header.VisiblePosition = 1
        Band.Columns("Periodo").Header.VisiblePosition = 2

        ' The columns named 408, 704, 722 and 703 are placed after Periodo and highlighted with
        ' the ActiveCaption system colour.
        Band.Columns("408").Header.VisiblePosition = 3
        Band.Columns("408").CellAppearance.BackColor = System.Drawing.SystemColors.ActiveCaption

        Band.Columns("704").Header.VisiblePosition = 4
        Band.Columns("704").CellAppearance.BackColor = System.Drawing.SystemColors.ActiveCaption

        Band.Columns("722").Header.VisiblePosition = 5
        Band.Columns("722").CellAppearance.BackColor = System.Drawing.SystemColors.ActiveCaption

        Band.Columns("703").Header.VisiblePosition = 6
        Band.Columns("703").CellAppearance.BackColor = System.Drawing.SystemColors.ActiveCaption

        Band.Columns("MontoFacturacion").Header.Caption = "Monto p/ Facturacion"
        Band.Columns("MontoFacturacion").Header.VisiblePosition = 7
        Band.Columns("PromedioFacturacion").Header.Caption = "Promedio Facturacion"
        Band.Columns("PromedioFacturacion").Header.VisiblePosition = 8
        Band.Columns("BaseFacturacion").Header.Caption = "Neto"
        Band.Columns("BaseFacturacion").Header.VisiblePosition = 9

        ' Only DifMesAnterior gets the N2 format; the other columns keep their default display.
        Band.Columns("DifMesAnterior").Format = "N2"
    End Sub

    ''' <summary>
    ''' Adds the summary row: sums of the amount columns and DifMesAnterior, plus two formula
    ''' summaries under Indice.
    ''' </summary>
    Private Sub CargarColumnasASumar()
        ' The check on the MontoFacturacion key stops a second set of summaries from being added,
        ' because this runs on load, on refresh and after every query.
        If Not Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Exists("MontoFacturacion") Then
            Me.ugDetalle.DisplayLayout.Override.SummaryValueAppearance.BackColor = System.Drawing.Color.DarkSeaGreen

            'SUMATORIAS EN GRILLA RESPECTIVA PARA CADA MES
            Dim col0 As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("MontoFacturacion")
            ' Sums use the N2 format and are right aligned.
            Dim summarySetting0 As SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("MontoFacturacion", Infragistics.Win.UltraWinGrid.SummaryType.Sum, col0)
            summarySetting0.DisplayFormat = "{0:N2}"
            summarySetting0.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim col1 As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("PromedioFacturacion")
            Dim summarySetting1 As SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("PromedioFacturacion", Infragistics.Win.UltraWinGrid.SummaryType.Sum, col1)
            summarySetting1.DisplayFormat = "{0:N2}"
            summarySetting1.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim col2 As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("BaseFacturacion")
            Dim summarySetting2 As SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("BaseFacturacion", Infragistics.Win.UltraWinGrid.SummaryType.Sum, col2)
            summarySetting2.DisplayFormat = "{0:N2}"
            summarySetting2.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim col3 As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("Indice")

            'calculo indice de recaudación 
            Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("Indice", SummaryType.Formula, Me.ugDetalle.DisplayLayout.Bands(0).Columns("Indice"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            ' Example: a MontoFacturacion total of 1100 and a PromedioFacturacion total of 1000
            ' give 110; the N format then shows the current culture's default number of decimals.
            Me.ugDetalle.DisplayLayout.Bands(0).Summaries("Indice").Formula = "sum([MontoFacturacion]) * 100 / sum([PromedioFacturacion])"
            Me.ugDetalle.DisplayLayout.Bands(0).Summaries("Indice").DisplayFormat = "Indice de Recaudación = {0:N} %"
            Me.ugDetalle.DisplayLayout.Bands(0).Summaries("Indice").Appearance.BackColor = Color.LightCoral

            Dim col3a As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("Indice")

            'calculo Crecimiento de recaudación
            Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("Recaudacion", SummaryType.Formula, Me.ugDetalle.DisplayLayout.Bands(0).Columns("Indice"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            ' Equal to the index minus 100, so the same totals as above show a growth of 10.
            Me.ugDetalle.DisplayLayout.Bands(0).Summaries("Recaudacion").Formula = "(sum([MontoFacturacion]) * 100 / sum([PromedioFacturacion])) - 100"
            Me.ugDetalle.DisplayLayout.Bands(0).Summaries("Recaudacion").DisplayFormat = "Crecimiento Recaudación = {0:N} %"
            Me.ugDetalle.DisplayLayout.Bands(0).Summaries("Recaudacion").Appearance.BackColor = Color.LightCoral

            ' Gives the total of the row-by-row differences filled in by CargaGrillaDetalle.
            Dim col4 As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("DifMesAnterior")
            Dim summarySetting4 As SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("DifMesAnterior", Infragistics.Win.UltraWinGrid.SummaryType.Sum, col4)
            summarySetting4.DisplayFormat = "{0:N2}"
            summarySetting4.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' The caption labels the summary footer for the whole band.
            Me.ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
        End If
    End Sub
End Class
End Namespace

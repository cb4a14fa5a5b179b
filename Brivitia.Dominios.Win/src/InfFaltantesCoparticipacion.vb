' Builds a grid of monthly amounts per municipality over a chosen range of up to twelve calendar
' months, colours each month cell by whether it has a value, adds column totals, and offers
' preview, Excel and PDF output of that grid. On load and on refresh the filters are reset to a
' default twelve-month range. A query validates the range and counts its months into _periodos,
' then CargaGrillaDetalle fetches two tables, names the months with DefinirPeriodos, copies
' amounts into the per-municipality table and binds it. Formatting, colouring and totals run only
' after binding, because they address grid columns by the month names held in Mes1 to Mes12. The
' output handlers read whatever the grid currently shows.
Imports Brivitia.Win
Imports Brivitia.Entidades
Imports System.Text
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.Reglas
Imports Microsoft.Reporting.WinForms
Imports System.Windows.Forms.DataVisualization.Charting

Namespace Brivitia.Dominios.Win
''' <summary>
''' Windows form whose grid columns are not fixed: the month columns it formats, colours and sums
''' are chosen per query from the selected date range.
''' </summary>
Public Class InfFaltantesCoparticipacion

    ''' <summary>
    ''' Helper created in OnLoad. It fills the municipality combo, and its shared NombreEmpresa
    ''' value heads every printout and export.
    ''' </summary>
    Private _publicos As Publicos

    ''' <summary>
    ''' Number of calendar months the last query spans, counting both ends. It is zero until the
    ''' first query, and every month-related block below checks it so that only the first _periodos
    ''' month names are used.
    ''' </summary>
    Private _periodos As Int64

    ''' <summary>
    ''' Start of each month in the range: M1 is the Desde value with its time of day, and each later
    ''' one is the previous plus one month. DefinirPeriodos fills them on every query.
    ''' </summary>
    Private M1 As DateTime
    Private M2 As DateTime
    Private M3 As DateTime
    Private M4 As DateTime
    Private M5 As DateTime
    Private M6 As DateTime
    Private M7 As DateTime
    Private M8 As DateTime
    Private M9 As DateTime
    Private M10 As DateTime
    Private M11 As DateTime
    Private M12 As DateTime

    ''' <summary>
    ''' Month names in a four-digit-year, hyphen, two-digit-month form taken from M1 to M12. They
    ''' serve as grid column keys, summary keys and report parameters, and are compared as text with
    ''' the Periodo field of the fetched rows.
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
    ''' Last table bound to the grid, replaced on each successful query and read by the
    ''' report-parameter handler.
    ''' </summary>
    Private _Imprimir As New Datatable()

#Region "Metodos Generador"

    ''' <summary>
    ''' Fills the municipality combo before RefrescarDatosGrilla, so the combo already holds items
    ''' when the municipality checkbox is reset. A failure is shown in a message box and the form
    ''' still opens.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try

            _publicos = New Publicos

            '
            ' Cargamos Combo Municipios
            '
            _publicos.CargaComboMunicipiosFacturacion(Me.cmbLocalidades)

            RefrescarDatosGrilla()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#End Region

#Region "Codigo SINBA"

#Region "Eventos"

    ''' <summary>
    ''' F5 anywhere on the form runs the same refresh as the toolbar button, including its wait
    ''' cursor and error handling.
    ''' </summary>
    Private Sub InfKilosCompMensualPorCliente_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        If (e.KeyCode = Keys.F5) Then

            Call tsbRefrescar_Click(Me.tsbRefrescar, New System.EventArgs())

        End If

    End Sub

    ''' <summary>
    ''' Resets filters and empties the grid rows. The cursor is restored in Finally, so an exception
    ''' cannot leave it stuck on wait.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click

        Try

            Me.Cursor = Cursors.WaitCursor

            Call RefrescarDatosGrilla()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Builds report parameters from the current filters and month names. An empty grid makes the
    ''' handler do nothing.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As Object, ByVal e As EventArgs)

        If Me.ugDetalle.Rows.Count = 0 Then

        Else

            Try

                Me.Cursor = Cursors.WaitCursor

                ' The Text of both date pickers is used, so the dates appear exactly as the
                ' controls display them.
                Dim Filtros As String = "Rango de Fechas: desde el " + dtpDesde.Text + " hasta el " + dtpHasta.Text

                Dim _Dt As DataTable = _Imprimir

                '
                ' PARAMETROS (IMPRESION)
                '
                Dim ReportParameterCollection As New List(Of ReportParameter)

                ReportParameterCollection.Add(New ReportParameter("NombreEmpresa", Publicos.NombreEmpresa))
                ReportParameterCollection.Add(New ReportParameter("NombreSucursal", Usuario.Actual.Sucursal.Nombre))
                ReportParameterCollection.Add(New ReportParameter("Filtros", Filtros))

                ' Mes1 is added only once at least one month has been queried. Mes2 to Mes12 are
                ' always added, with an empty string past the queried range, so each of those
                ' names has a value however few months were chosen.
                If _periodos >= 1 Then
                    ReportParameterCollection.Add(New ReportParameter("Mes1", Mes1))
                End If

                If _periodos >= 2 Then
                    ReportParameterCollection.Add(New ReportParameter("Mes2", Mes2))
                Else
                    ReportParameterCollection.Add(New ReportParameter("Mes2", ""))
                End If

                If _periodos >= 3 Then
                    ReportParameterCollection.Add(New ReportParameter("Mes3", Mes3))
                Else
                    ReportParameterCollection.Add(New ReportParameter("Mes3", ""))
                End If

                If _periodos >= 4 Then
                    ReportParameterCollection.Add(New ReportParameter("Mes4", Mes4))
                Else
                    ReportParameterCollection.Add(New ReportParameter("Mes4", ""))
                End If

                If _periodos >= 5 Then
                    ReportParameterCollection.Add(New ReportParameter("Mes5", Mes5))
                Else
                    ReportParameterCollection.Add(New ReportParameter("Mes5", ""))
                End If

                If _periodos >= 6 Then
                    ReportParameterCollection.Add(New ReportParameter("Mes6", Mes6))
                Else
                    ReportParameterCollection.Add(New ReportParameter("Mes6", ""))
                End If

                If _periodos >= 7 Then
                    ReportParameterCollection.Add(New ReportParameter("Mes7", Mes7))
                Else
                    ReportParameterCollection.Add(New ReportParameter("Mes7", ""))
                End If

                If _periodos >= 8 Then
                    ReportParameterCollection.Add(New ReportParameter("Mes8", Mes8))
                Else
                    ReportParameterCollection.Add(New ReportParameter("Mes8", ""))
                End If

                If _periodos >= 9 Then
                    ReportParameterCollection.Add(New ReportParameter("Mes9", Mes9))
                Else
                    ReportParameterCollection.Add(New ReportParameter("Mes9", ""))
                End If

                If _periodos >= 10 Then
                    ReportParameterCollection.Add(New ReportParameter("Mes10", Mes10))
                Else
                    ReportParameterCollection.Add(New ReportParameter("Mes10", ""))
                End If

                If _periodos >= 11 Then
                    ReportParameterCollection.Add(New ReportParameter("Mes11", Mes11))
                Else
                    ReportParameterCollection.Add(New ReportParameter("Mes11", ""))
                End If

                If _periodos >= 12 Then
                    ReportParameterCollection.Add(New ReportParameter("Mes12", Mes12))
                Else
                    ReportParameterCollection.Add(New ReportParameter("Mes12", ""))
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally

                Me.Cursor = Cursors.Default

            End Try

        End If

    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbSalir.Click

        Me.Close()

    End Sub

#End Region

#End Region

#Region "Metodos Privados"

    ''' <summary>
    ''' Checking snaps the range to the whole month of Desde. Desde moves to day 1, and Hasta
    ''' becomes the next month's first day minus one second. For a Desde in April this gives Hasta
    ''' 30 April 23:59:59. Either way, both pickers are disabled while the box is checked.
    ''' </summary>
    Private Sub chkMesCompleto_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkMesCompleto.CheckedChanged

        Try

            If chkMesCompleto.Checked Then

                Dim periodo As DateTime

                periodo = New DateTime(dtpDesde.Value.Year, dtpDesde.Value.Month, 1)

                dtpDesde.Value = periodo
                ' The range end is computed from the already-snapped Desde, so the day Desde had
                ' before does not affect Hasta.
                periodo = dtpDesde.Value.AddMonths(1)
                periodo = periodo.AddSeconds(-1)
                dtpHasta.Value = periodo

            End If

            dtpDesde.Enabled = Not chkMesCompleto.Checked
            dtpHasta.Enabled = Not chkMesCompleto.Checked

        Catch ex As Exception
            ' On error the checkbox is unticked. That raises this event again with Checked False,
            ' which re-enables both pickers.
            chkMesCompleto.Checked = False
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub btnConsultar_Click(sender As System.Object, e As System.EventArgs) Handles btnConsultar.Click

        Try

            ' Only the date parts are compared, so a Desde later in the same day than Hasta is
            ' still accepted.
            If dtpDesde.Value.Date > dtpHasta.Value.Date Then
                System.Windows.Forms.MessageBox.Show("ATENCION: El periodo Desde es INVALIDO.", Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                dtpDesde.Focus()
                Exit Sub
            End If

            ' DateDiff by month counts month boundaries crossed and ignores the day. From the 15th
            ' of March to the 10th of the next February it returns 11, so _periodos becomes 12.
            ' Two dates in the same month give 0, so _periodos becomes 1.
            _periodos = DateDiff(DateInterval.Month, dtpDesde.Value.Date, dtpHasta.Value.Date) + 1

            ' At most twelve months are allowed, matching the twelve fixed month fields. _periodos
            ' still holds the rejected count after this exit, until the next query.
            If _periodos > 12 Then
                System.Windows.Forms.MessageBox.Show("ATENCION: No puede elegir mas de 12 meses.", Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                dtpDesde.Focus()
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            ' Every filter is locked after a query. Only RefrescarDatosGrilla (toolbar refresh or
            ' F5) unlocks them, so a new range requires a refresh first.
            dtpDesde.Enabled = False
            dtpHasta.Enabled = False
            chbMunicipio.Enabled = False
            chkMesCompleto.Enabled = False
            cmbLocalidades.Enabled = False

            ' Exceptions from CargaGrillaDetalle outside its own Try, such as parsing the combo's
            ' SelectedValue, reach the Catch below, which sets the record counter to zero.
            Call CargaGrillaDetalle()

            If Me.ugDetalle.Rows.Count > 0 Then
                Me.btnConsultar.Focus()
            Else
                ' The cursor is reset before the message box so it does not show as busy while the
                ' user reads the message. Finally resets it again regardless.
                Me.Cursor = Cursors.Default
                System.Windows.Forms.MessageBox.Show("ATENCION: NO hay registros que cumplan con la seleccion !!!", Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
            End If

        Catch ex As Exception
            Me.tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    ''' <summary>
    ''' Opens a non-modal preview of the grid's print document inside the same MDI parent. The
    ''' header is rebuilt from the current filters each time, so the preview always shows the last
    ''' displayed range.
    ''' </summary>
    Private Sub tsbImprimirInf_Click(sender As System.Object, e As System.EventArgs) Handles tsbImprimirInf.Click

        Try

            If Me.ugDetalle.Rows.Count = 0 Then Exit Sub

            Dim Filtros As String = String.Empty

            Filtros = "Filtros: Rango de Fechas: desde el " + dtpDesde.Text + " hasta el " + dtpHasta.Text

            ' Header is company name, form title and filter text, separated by blank lines and
            ' centred on the page in bold 12-point.
            Dim Encabezado As String = Publicos.NombreEmpresa + Environment.NewLine + Environment.NewLine +
                   Me.Text + Environment.NewLine + Environment.NewLine + Filtros

            Dim upd As New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            upd.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            upd.Name = "UltraPrintPreviewDialog1"
            upd.Document = Me.UltraGridPrintDocument1
            upd.Name = Me.Text
            Me.UltraGridPrintDocument1.Header.TextCenter = Encabezado
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' Margins are in hundredths of an inch. The larger bottom margin leaves room for the
            ' footer, which holds the branch, the print date and, through PagePrinting, the page
            ' number.
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            Me.UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            Me.UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " + Usuario.Actual.Sucursal.Nombre + ""
            Me.UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " + Today.ToString("dd/MM/yyyy")

            upd.MdiParent = Me.MdiParent
            upd.Show()
            upd.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Exports to a new workbook with three title rows, then the grid. Nothing is written unless
    ''' the user confirms the save dialog with a non-blank name.
    ''' </summary>
    Private Sub tsmiAExcel_Click(sender As System.Object, e As System.EventArgs) Handles tsmiAExcel.Click

        Try

            If Me.ugDetalle.Rows.Count = 0 Then Exit Sub

            Dim exporter As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter = Me.UltraGridExcelExporter1

            Dim libro As New Infragistics.Documents.Excel.Workbook()
            Dim hoja As Infragistics.Documents.Excel.Worksheet = libro.Worksheets.Add("Hoja1")
            hoja.Rows(0).Cells(0).Value = Publicos.NombreEmpresa
            hoja.Rows(1).Cells(0).Value = Me.Text
            ' Row 2 takes the same filter summary as the PDF, including the municipality when that
            ' filter is on.
            hoja.Rows(2).Cells(0).Value = CargarFiltrosImpresion()

            Me.sfdExportar.FileName = Me.Name + ".xls"
            Me.sfdExportar.Filter = "Archivos excel|*.xls"
            If Me.sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim) Then
                    ' The grid starts at row 4, column 0, which leaves row 3 blank between the
                    ' titles and the data.
                    exporter.Export(Me.ugDetalle, hoja, 4, 0)
                    libro.Save(Me.sfdExportar.FileName)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Writes a PDF with the company name, form title and filter summary as text above the exported
    ''' grid, all in one report section. It runs only when the user confirms a non-blank file name.
    ''' </summary>
    Private Sub tsmiAPDF_Click(sender As System.Object, e As System.EventArgs) Handles tsmiAPDF.Click

        Try

            If Me.ugDetalle.Rows.Count = 0 Then Exit Sub

            Me.sfdExportar.FileName = Me.Name + ".pdf"
            Me.sfdExportar.Filter = "Archivos pdf|*.pdf"

            If Me.sfdExportar.ShowDialog = Windows.Forms.DialogResult.OK Then

                If Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim) Then

                    Dim Report As New Infragistics.Documents.Reports.Report.Report

                    Dim section As Infragistics.Documents.Reports.Report.Section.ISection = Report.AddSection()
                    section.AddText.AddContent(Publicos.NombreEmpresa + Environment.NewLine)
                    section.AddText.AddContent(Me.Text + Environment.NewLine)
                    section.AddText.AddContent(CargarFiltrosImpresion() + Environment.NewLine + Environment.NewLine)

                    Me.UltraGridDocumentExporter1.Export(Me.ugDetalle, section)

                    Report.Publish(Me.sfdExportar.FileName, Infragistics.Documents.Reports.Report.FileFormat.PDF)

                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Runs before each page is printed, so the right footer shows that page's own number.
    ''' </summary>
    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting

        Me.UltraGridPrintDocument1.Footer.TextRight = "Página: " + Me.UltraGridPrintDocument1.PageNumber.ToString

    End Sub

    ''' <summary>
    ''' The combo is enabled only while the municipality filter is checked. Unchecking clears the
    ''' selection, and checking selects the first item if there is one, so a checked filter starts
    ''' with a value whenever the combo has items.
    ''' </summary>
    Private Sub chbMunicipio_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbMunicipio.CheckedChanged

        Try

            Me.cmbLocalidades.Enabled = Me.chbMunicipio.Checked

            If Not Me.chbMunicipio.Checked Then
                Me.cmbLocalidades.SelectedIndex = -1
            Else
                If Me.cmbLocalidades.Items.Count > 0 Then Me.cmbLocalidades.SelectedIndex = 0
            End If

            Me.cmbLocalidades.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' When the picker's day is 31 and a key is pressed, the date moves back three days to the 28th
    ''' of the same month. For example, the 31st of May becomes the 28th of May.
    ''' </summary>
    Private Sub dtpDesde_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles dtpDesde.KeyDown

        Try

            If Me.dtpDesde.Value.Day = 31 Then
                Me.dtpDesde.Value = Me.dtpDesde.Value.AddDays(-3)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Same rule as for Desde: a day of 31 becomes the 28th of that month when a key is pressed in
    ''' Hasta.
    ''' </summary>
    Private Sub dtpHasta_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles dtpHasta.KeyDown

        Try

            If Me.dtpHasta.Value.Day = 31 Then
                Me.dtpHasta.Value = Me.dtpHasta.Value.AddDays(-3)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the filter line for the Excel and PDF headers. The municipality appears only while
    ''' its filter is checked, and the dates come from the pickers' displayed text.
    ''' </summary>
    Private Function CargarFiltrosImpresion() As String

        Dim filtros As New StringBuilder
        With filtros

            If Me.chbMunicipio.Checked Then .AppendFormat("Municipio/Comuna: {0} - ", Me.cmbLocalidades.Text)

            .AppendFormat("Fecha: Desde {0} Hasta {1} - ", Me.dtpDesde.Text, Me.dtpHasta.Text)

        End With

        ' Each part ends in " - ". Trim removes the final space and Trim("-") then removes the
        ' last hyphen. "Fecha: Desde a Hasta b - " becomes "Fecha: Desde a Hasta b " with one
        ' trailing space left.
        Return filtros.ToString.Trim.Trim("-"c)

    End Function

    ''' <summary>
    ''' Restores the default filter state and clears the rows of the bound table, keeping its
    ''' columns. It runs on load, on the refresh button and on F5.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()

        ' Unchecking first lets the CheckedChanged handler run before the dates are reset below,
        ' so the defaults set afterwards are the ones that remain.
        Me.chkMesCompleto.Checked = False

        ' Desde is one month ahead, one year back, so the range covers exactly twelve calendar
        ' months. From a date in June, Desde falls in July of the previous year, DateDiff gives
        ' 11, and the query stays inside the twelve-month limit.
        Me.dtpDesde.Value = DateTime.Now.AddMonths(1).AddYears(-1)
        Me.dtpHasta.Value = DateTime.Now

        Me.dtpDesde.Enabled = True
        Me.dtpHasta.Enabled = True

        Me.chkMesCompleto.Enabled = True

        Me.chbMunicipio.Enabled = True
        Me.chbMunicipio.Checked = False

        ' The grid is empty before the first query, so rows are cleared only when a table is
        ' already bound.
        If Not Me.ugDetalle.DataSource Is Nothing Then
            CType(Me.ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

        Me.dtpDesde.Focus()

    End Sub

    ''' <summary>
    ''' Fetches two tables for the same municipality and range. The first holds amounts per
    ''' municipality and period. The second has one row per municipality and one column per month
    ''' name. Amounts are copied from the first into the matching month cells of the second, and
    ''' that second table is what gets displayed.
    ''' </summary>
    Private Sub CargaGrillaDetalle()

        Dim IdMunicipio As Integer

        Dim _Coparticipaciones As New Dominios.Reglas.Coparticipacion
        Dim dt As DataTable
        Dim _Municipios As New Dominios.Reglas.Municipios
        Dim _MunicipiosActualizar As DataTable

        ' With the municipality filter off, 0 is passed as the municipality id to both data calls.
        IdMunicipio = 0

        If Me.chbMunicipio.Checked Then
            ' This parse runs before the Try, so an empty or non-numeric SelectedValue throws
            ' straight to the caller's handler.
            IdMunicipio = Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString())
        End If

        Try

            dt = _Coparticipaciones.GetInformeFaltantesCoparticipacion(IdMunicipio, dtpDesde.Value, dtpHasta.Value)
            _MunicipiosActualizar = _Municipios.GetMunicipiosPeriodos(IdMunicipio, dtpDesde.Value, dtpHasta.Value)

            ' Must run after the fetches and before the loop, because the loop, formatting,
            ' colouring and totals all address columns by the month names it sets.
            DefinirPeriodos()

            ' Each municipality row is compared with every amount row, so the work grows with the
            ' product of the two row counts. When several amount rows share the same municipality
            ' and period, the one processed last keeps its value.
            For Each Municipio As DataRow In _MunicipiosActualizar.Rows
                For Each Fila As DataRow In dt.Rows
                    ' Both ids pass through ToString and CInt, so they match by numeric value
                    ' whatever type each table stores.
                    If CInt(Municipio("IdMunicipio").ToString()) = CInt(Fila("IdMunicipio").ToString()) Then
                        If _periodos >= 1 Then
                            ' A period matches only when its text equals the month name exactly,
                            ' in the same year-hyphen-month form. Any other form leaves the cell
                            ' untouched.
                            If Fila("Periodo").ToString() = Mes1 Then
                                Municipio(Mes1) = Decimal.Parse(Fila("ImporteTotal").ToString())
                            End If
                        End If
                        If _periodos >= 2 Then
                            If Fila("Periodo").ToString() = Mes2 Then
                                Municipio(Mes2) = Decimal.Parse(Fila("ImporteTotal").ToString())
                            End If
                        End If
                        If _periodos >= 3 Then
                            If Fila("Periodo").ToString() = Mes3 Then
                                Municipio(Mes3) = Decimal.Parse(Fila("ImporteTotal").ToString())
                            End If
                        End If
                        If _periodos >= 4 Then
                            If Fila("Periodo").ToString() = Mes4 Then
                                Municipio(Mes4) = Decimal.Parse(Fila("ImporteTotal").ToString())
                            End If
                        End If
                        If _periodos >= 5 Then
                            If Fila("Periodo").ToString() = Mes5 Then
                                Municipio(Mes5) = Decimal.Parse(Fila("ImporteTotal").ToString())
                            End If
                        End If
                        If _periodos >= 6 Then
                            If Fila("Periodo").ToString() = Mes6 Then
                                Municipio(Mes6) = Decimal.Parse(Fila("ImporteTotal").ToString())
                            End If
                        End If
                        If _periodos >= 7 Then
                            If Fila("Periodo").ToString() = Mes7 Then
                                Municipio(Mes7) = Decimal.Parse(Fila("ImporteTotal").ToString())
                            End If
                        End If
                        If _periodos >= 8 Then
                            If Fila("Periodo").ToString() = Mes8 Then
                                Municipio(Mes8) = Decimal.Parse(Fila("ImporteTotal").ToString())
                            End If
                        End If
                        If _periodos >= 9 Then
                            If Fila("Periodo").ToString() = Mes9 Then
                                Municipio(Mes9) = Decimal.Parse(Fila("ImporteTotal").ToString())
                            End If
                        End If
                        If _periodos >= 10 Then
                            If Fila("Periodo").ToString() = Mes10 Then
                                Municipio(Mes10) = Decimal.Parse(Fila("ImporteTotal").ToString())
                            End If
                        End If
                        If _periodos >= 11 Then
                            If Fila("Periodo").ToString() = Mes11 Then
                                Municipio(Mes11) = Decimal.Parse(Fila("ImporteTotal").ToString())
                            End If
                        End If
                        If _periodos >= 12 Then
                            If Fila("Periodo").ToString() = Mes12 Then
                                Municipio(Mes12) = Decimal.Parse(Fila("ImporteTotal").ToString())
                            End If
                        End If

                    End If
                Next
            Next

            ' The same table instance is kept for the report and bound to the grid, so changes
            ' made through the grid also show in _Imprimir.
            _Imprimir = _MunicipiosActualizar

            Me.ugDetalle.DataSource = _MunicipiosActualizar

            ' These three calls rely on the band's columns created by the binding above, and on
            ' _periodos and the month names from this query.
            FormatearGrilla()

            ColorGrilla()

            CargarColumnasASumar()

            Me.tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString + " Registros"

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Paints each visible month cell of every row: light coral when its value's text is empty,
    ''' dark sea green otherwise. A month cell never filled by CargaGrillaDetalle keeps whatever the
    ''' fetched table held there. When that is DBNull, it shows as missing, because DBNull's text is
    ''' empty.
    ''' </summary>
    Private Sub ColorGrilla()

        Dim rm As Infragistics.Win.UltraWinGrid.RowEnumerator = Me.ugDetalle.Rows.GetEnumerator()
        While (rm.MoveNext)
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = rm.Current

            If _periodos >= 1 Then

                If String.IsNullOrEmpty(row.Cells(Mes1).Value.ToString()) Then
                    row.Cells(Mes1).Appearance.BackColor = Color.LightCoral
                Else
                    row.Cells(Mes1).Appearance.BackColor = Color.DarkSeaGreen
                End If

            End If

            If _periodos >= 2 Then

                If String.IsNullOrEmpty(row.Cells(Mes2).Value.ToString()) Then
                    row.Cells(Mes2).Appearance.BackColor = Color.LightCoral
                Else
                    row.Cells(Mes2).Appearance.BackColor = Color.DarkSeaGreen
                End If

            End If

            If _periodos >= 3 Then
                If String.IsNullOrEmpty(row.Cells(Mes3).Value.ToString()) Then
                    row.Cells(Mes3).Appearance.BackColor = Color.LightCoral
                Else
                    row.Cells(Mes3).Appearance.BackColor = Color.DarkSeaGreen
                End If
            End If

            If _periodos >= 4 Then

                If String.IsNullOrEmpty(row.Cells(Mes4).Value.ToString()) Then
                    row.Cells(Mes4).Appearance.BackColor = Color.LightCoral
                Else
                    row.Cells(Mes4).Appearance.BackColor = Color.DarkSeaGreen
                End If

            End If

            If _periodos >= 5 Then

                If String.IsNullOrEmpty(row.Cells(Mes5).Value.ToString()) Then
                    row.Cells(Mes5).Appearance.BackColor = Color.LightCoral
                Else
                    row.Cells(Mes5).Appearance.BackColor = Color.DarkSeaGreen
                End If

            End If

            If _periodos >= 6 Then

                If String.IsNullOrEmpty(row.Cells(Mes6).Value.ToString()) Then
                    row.Cells(Mes6).Appearance.BackColor = Color.LightCoral
                Else
                    row.Cells(Mes6).Appearance.BackColor = Color.DarkSeaGreen
                End If

            End If

            If _periodos >= 7 Then

                If String.IsNullOrEmpty(row.Cells(Mes7).Value.ToString()) Then
                    row.Cells(Mes7).Appearance.BackColor = Color.LightCoral
                Else
                    row.Cells(Mes7).Appearance.BackColor = Color.DarkSeaGreen
                End If

            End If

            If _periodos >= 8 Then

                If String.IsNullOrEmpty(row.Cells(Mes8).Value.ToString()) Then
                    row.Cells(Mes8).Appearance.BackColor = Color.LightCoral
                Else
                    row.Cells(Mes8).Appearance.BackColor = Color.DarkSeaGreen
                End If

            End If

            If _periodos >= 9 Then

                If String.IsNullOrEmpty(row.Cells(Mes9).Value.ToString()) Then
                    row.Cells(Mes9).Appearance.BackColor = Color.LightCoral
                Else
                    row.Cells(Mes9).Appearance.BackColor = Color.DarkSeaGreen
                End If

            End If

            If _periodos >= 10 Then

                If String.IsNullOrEmpty(row.Cells(Mes10).Value.ToString()) Then
                    row.Cells(Mes10).Appearance.BackColor = Color.LightCoral
                Else
                    row.Cells(Mes10).Appearance.BackColor = Color.DarkSeaGreen
                End If

            End If

            If _periodos >= 11 Then

                If String.IsNullOrEmpty(row.Cells(Mes11).Value.ToString()) Then
                    row.Cells(Mes11).Appearance.BackColor = Color.LightCoral
                Else
                    row.Cells(Mes11).Appearance.BackColor = Color.DarkSeaGreen
                End If

            End If

            If _periodos >= 12 Then

                If String.IsNullOrEmpty(row.Cells(Mes12).Value.ToString()) Then
                    row.Cells(Mes12).Appearance.BackColor = Color.LightCoral
                Else
                    row.Cells(Mes12).Appearance.BackColor = Color.DarkSeaGreen
                End If

            End If

        End While

    End Sub

    ''' <summary>
    ''' Hides the id and MesActual columns and widens the municipality column. Each month column up
    ''' to _periodos gets two-decimal number formatting.
    ''' </summary>
    Private Sub FormatearGrilla()

        Dim bndDetalle As Infragistics.Win.UltraWinGrid.UltraGridBand = Me.ugDetalle.DisplayLayout.Bands(0)

        bndDetalle.Columns("IdMunicipio").Hidden = True

        bndDetalle.Columns("NombreLocalidad").Header.Caption = "Municipio"
        bndDetalle.Columns("NombreLocalidad").Width = 180

        bndDetalle.Columns("MesActual").Hidden = True

        If _periodos >= 1 Then
            bndDetalle.Columns(Mes1).Format = "N2"
        End If

        If _periodos >= 2 Then
            bndDetalle.Columns(Mes2).Format = "N2"
            bndDetalle.Columns(Mes2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If

        If _periodos >= 3 Then
            bndDetalle.Columns(Mes3).Format = "N2"
            bndDetalle.Columns(Mes3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If

        If _periodos >= 4 Then
            bndDetalle.Columns(Mes4).Format = "N2"
            bndDetalle.Columns(Mes4).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If

        If _periodos >= 5 Then
            bndDetalle.Columns(Mes5).Format = "N2"
            bndDetalle.Columns(Mes5).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If

        If _periodos >= 6 Then
            bndDetalle.Columns(Mes6).Format = "N2"
            bndDetalle.Columns(Mes6).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If

        If _periodos >= 7 Then
            bndDetalle.Columns(Mes7).Format = "N2"
            bndDetalle.Columns(Mes7).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If

        If _periodos >= 8 Then
            bndDetalle.Columns(Mes8).Format = "N2"
            bndDetalle.Columns(Mes8).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If

        If _periodos >= 9 Then
            bndDetalle.Columns(Mes9).Format = "N2"
            bndDetalle.Columns(Mes9).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If

        If _periodos >= 10 Then
            bndDetalle.Columns(Mes10).Format = "N2"
            bndDetalle.Columns(Mes10).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If

        If _periodos >= 11 Then
            bndDetalle.Columns(Mes11).Format = "N2"
            bndDetalle.Columns(Mes11).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If

        If _periodos >= 12 Then
            bndDetalle.Columns(Mes12).Format = "N2"
            bndDetalle.Columns(Mes12).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If

    End Sub

    ''' <summary>
    ''' Derives all twelve months from Desde, whatever the value of _periodos. Callers use only the
    ''' first _periodos of them. Because AddMonths clamps the day, a Desde on the 31st moves to the
    ''' 30th or earlier in shorter months, but the year-month text is still correct.
    ''' </summary>
    Private Sub DefinirPeriodos()

        M1 = Me.dtpDesde.Value
        Mes1 = M1.ToString("yyyy-MM")

        M2 = M1.AddMonths(1)
        Mes2 = M2.ToString("yyyy-MM")

        M3 = M2.AddMonths(1)
        Mes3 = M3.ToString("yyyy-MM")

        M4 = M3.AddMonths(1)
        Mes4 = M4.ToString("yyyy-MM")

        M5 = M4.AddMonths(1)
        Mes5 = M5.ToString("yyyy-MM")

        M6 = M5.AddMonths(1)
        Mes6 = M6.ToString("yyyy-MM")

        M7 = M6.AddMonths(1)
        Mes7 = M7.ToString("yyyy-MM")

        M8 = M7.AddMonths(1)
        Mes8 = M8.ToString("yyyy-MM")

        M9 = M8.AddMonths(1)
        Mes9 = M9.ToString("yyyy-MM")

        M10 = M9.AddMonths(1)
        Mes10 = M10.ToString("yyyy-MM")

        M11 = M10.AddMonths(1)
        Mes11 = M11.ToString("yyyy-MM")

        M12 = M11.AddMonths(1)
        Mes12 = M12.ToString("yyyy-MM")

    End Sub

    ''' <summary>
    ''' Sets up fixed footer sums for MesActual and for each queried month column. The summary keys
    ''' are the month names, so the keys change along with the columns from one query to the next.
    ''' </summary>
    Private Sub CargarColumnasASumar()

        ' Existing summaries are cleared first, so each query sets up totals for its own month
        ' columns and repeated queries do not add the same summary keys again.
        Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Clear()
        If Not Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Exists("MesActual") Then

            ' The summary area and its background colour are set on the layout's Override, so they
            ' apply to the whole grid, not only to this band.
            Me.ugDetalle.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
            Me.ugDetalle.DisplayLayout.Override.SummaryValueAppearance.BackColor = Color.DarkSeaGreen

            Dim ColumnaMesActual As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("MesActual")
            ' Sum over MesActual, although FormatearGrilla hides that column in the grid.
            Dim SumaColumnaMesActual As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("MesActual", Infragistics.Win.UltraWinGrid.SummaryType.Sum, ColumnaMesActual)
            SumaColumnaMesActual.DisplayFormat = "{0:N2}"
            SumaColumnaMesActual.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            If _periodos >= 1 Then
                Dim ColumnaMes1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns(Mes1)
                Dim SumaColumnaMes1 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add(Mes1, Infragistics.Win.UltraWinGrid.SummaryType.Sum, ColumnaMes1)
                SumaColumnaMes1.DisplayFormat = "{0:N2}"
                SumaColumnaMes1.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            If _periodos >= 2 Then
                Dim ColumnaMes2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns(Mes2)
                Dim SumaColumnaMes2 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add(Mes2, Infragistics.Win.UltraWinGrid.SummaryType.Sum, ColumnaMes2)
                SumaColumnaMes2.DisplayFormat = "{0:N2}"
                SumaColumnaMes2.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            If _periodos >= 3 Then
                Dim ColumnaMes3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns(Mes3)
                Dim SumaColumnaMes3 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add(Mes3, Infragistics.Win.UltraWinGrid.SummaryType.Sum, ColumnaMes3)
                SumaColumnaMes3.DisplayFormat = "{0:N2}"
                SumaColumnaMes3.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            If _periodos >= 4 Then
                Dim ColumnaMes4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns(Mes4)
                Dim SumaColumnaMes4 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add(Mes4, Infragistics.Win.UltraWinGrid.SummaryType.Sum, ColumnaMes4)
                SumaColumnaMes4.DisplayFormat = "{0:N2}"
                SumaColumnaMes4.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            If _periodos >= 5 Then
                Dim ColumnaMes5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns(Mes5)
                Dim SumaColumnaMes5 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add(Mes5, Infragistics.Win.UltraWinGrid.SummaryType.Sum, ColumnaMes5)
                SumaColumnaMes5.DisplayFormat = "{0:N2}"
                SumaColumnaMes5.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            If _periodos >= 6 Then
                Dim ColumnaMes6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns(Mes6)
                Dim SumaColumnaMes6 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add(Mes6, Infragistics.Win.UltraWinGrid.SummaryType.Sum, ColumnaMes6)
                SumaColumnaMes6.DisplayFormat = "{0:N2}"
                SumaColumnaMes6.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            If _periodos >= 7 Then
                Dim ColumnaMes7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns(Mes7)
                Dim SumaColumnaMes7 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add(Mes7, Infragistics.Win.UltraWinGrid.SummaryType.Sum, ColumnaMes7)
                SumaColumnaMes7.DisplayFormat = "{0:N2}"
                SumaColumnaMes7.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            If _periodos >= 8 Then
                Dim ColumnaMes8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns(Mes8)
                Dim SumaColumnaMes8 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add(Mes8, Infragistics.Win.UltraWinGrid.SummaryType.Sum, ColumnaMes8)
                SumaColumnaMes8.DisplayFormat = "{0:N2}"
                SumaColumnaMes8.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            If _periodos >= 9 Then
                Dim ColumnaMes9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns(Mes9)
                Dim SumaColumnaMes9 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add(Mes9, Infragistics.Win.UltraWinGrid.SummaryType.Sum, ColumnaMes9)
                SumaColumnaMes9.DisplayFormat = "{0:N2}"
                SumaColumnaMes9.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            If _periodos >= 10 Then
                Dim ColumnaMes10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns(Mes10)
                Dim SumaColumnaMes10 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add(Mes10, Infragistics.Win.UltraWinGrid.SummaryType.Sum, ColumnaMes10)
                SumaColumnaMes10.DisplayFormat = "{0:N2}"
                SumaColumnaMes10.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            If _periodos >= 11 Then
                Dim ColumnaMes11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns(Mes11)
                Dim SumaColumnaMes11 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add(Mes11, Infragistics.Win.UltraWinGrid.SummaryType.Sum, ColumnaMes11)
                SumaColumnaMes11.DisplayFormat = "{0:N2}"
                SumaColumnaMes11.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            If _periodos >= 12 Then
                Dim ColumnaMes12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns(Mes12)
                Dim SumaColumnaMes12 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add(Mes12, Infragistics.Win.UltraWinGrid.SummaryType.Sum, ColumnaMes12)
                SumaColumnaMes12.DisplayFormat = "{0:N2}"
                SumaColumnaMes12.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            ' Caption shown at the start of the fixed summary footer row under the month totals.
            Me.ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"

        End If

    End Sub

#End Region


End Class
End Namespace

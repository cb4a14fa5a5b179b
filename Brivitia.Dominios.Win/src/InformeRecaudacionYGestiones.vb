' A Windows Forms report screen for one municipality and a date range. It loads a summary of
' management activities into ugDatos and a collection table into ugRecaudacion, charts the
' collection rows, and builds a list of period captions that have no match in a shortfall query.
' Refresh (button or F5) resets the range and clears the activity grid before reloading, while
' Buscar reloads with the current filters. The Excel and PDF handlers export the activity grid
' under a company, title and filter header. The print handler needs a prior load, because it reads
' both grids' DataTables, the chart images and _CopFaltantes.
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Documents.Excel
Imports Infragistics.Documents.Reports.Report
Imports System.Text
Imports Infragistics.Win.Printing
Imports Brivitia.Entidades.Extensiones
Imports System.IO
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Win
Imports Brivitia.Dominios.Win.Reportes
Imports Infragistics.Win
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Styles

Namespace Brivitia.Dominios.Win
Public Class InformeRecaudacionYGestiones

    ''' <summary>
    ''' DefinirPeriodos fills M1 through M12 with twelve consecutive months. Each one is built from
    ''' the previous value with AddMonths, starting at the From date.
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
    ''' Mes1 through Mes12 hold the same months as M1 through M12, written as "yyyy-MM" strings.
    ''' DefinirPeriodos assigns both sets together, so they stay in step.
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
    ''' CargarDatosGrilla rebuilds this on every load as period captions joined by " / ", and
    ''' tsbImprimir_Click sends it as the CopFaltantes report parameter. It is empty before the
    ''' first load and when every period caption found a match.
    ''' </summary>
    Private _CopFaltantes As String = String.Empty

    ''' <summary>
    ''' The base OnLoad runs first, then the locality combo is filled and the default range is set.
    ''' Adding one month and then taking away one year puts the start twelve months back. For
    ''' example, today in March gives a start in April of the previous year, so the span covers the
    ''' current month and the eleven before it.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            Dim r As New Brivitia.Reglas.Usuarios()
            Dim p As New Publicos()
            p.CargaComboMunicipiosFacturacion(cmbLocalidades)
            Me.dtpFechaDesde.Value = Date.Now.AddMonths(1).AddYears(-1)
            Me.dtpFechaHasta.Value = Date.Now

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' F5 goes through the same path as the refresh toolbar button, including its reset of the date
    ''' pickers.
    ''' </summary>
    Private Sub InformeIntimados_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New System.EventArgs())
        End If
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            ' The order matters: the dates are reset before CargarDatosGrilla reads them. Refresh
            ' therefore always queries the default twelve-month range, whatever the user had
            ' picked.
            CargarValoresIniciales()
            CargarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unlike refresh, this keeps the user's dates and locality. After the load, an empty activity
    ''' grid shows a warning instead of moving focus.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Try
            CargarDatosGrilla()
            If ugDatos.Rows.Count > 0 Then
                btnBuscar.Focus()
            Else
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la seleccion !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If

        Catch ex As Exception
            ' CargarDatosGrilla rethrows its exceptions, so a failure in any of its data calls, or
            ' in parsing the combo value, ends up in this message box.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the InformeGestiones report. It binds the activity table as the DominiosDS_Gestiones
    ''' dataset, and its filter text carries only the From date's display text.
    ''' </summary>
    Private Sub tsbImprimirPreDiseñado_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If ugDatos.Rows.Count = 0 Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            ' The cast relies on CargarDatosGrilla having bound a DataTable to the grid. The
            ' rows-count check above returns early when nothing is loaded.
            Dim dtTabla As DataTable = CType(ugDatos.DataSource, DataTable)
            Dim filtros As String = String.Empty

            ' Parametros del reporte.
            Dim listaParam As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
            listaParam.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Win.Publicos.NombreEmpresa))
            listaParam.Add(New Microsoft.Reporting.WinForms.ReportParameter("Fecha", Date.Now.ToString))

            filtros += " - Fecha : " + Me.dtpFechaDesde.Text
            listaParam.Add(New Microsoft.Reporting.WinForms.ReportParameter("Filtros", filtros))

            Dim frm As New VisorReportes("Brivitia.Dominios.Win.InformeGestiones.rdlc", "DominiosDS_Gestiones", dtTabla, listaParam)
            frm.Text = Me.Text
            frm.WindowState = FormWindowState.Maximized
            frm.Show()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Exports the activity grid to an .xls workbook. Rows 0 to 2 of the sheet hold the company
    ''' name, form title and filter text, row 3 stays blank, and the grid starts at row 4, column 0.
    ''' The workbook is built before the dialog opens, but nothing is written when the user cancels.
    ''' </summary>
    Private Sub tsmiAExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            If ugDatos.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim libro As New Workbook
            Dim hoja As Worksheet = libro.Worksheets.Add("Hoja1")
            hoja.Rows(0).Cells(0).Value = Brivitia.Win.Publicos.NombreEmpresa
            hoja.Rows(1).Cells(0).Value = Me.Text
            hoja.Rows(2).Cells(0).Value = CargarFiltrosImpresion()

            Me.sfdExportar.FileName = Me.Name + ".xls"
            Me.sfdExportar.Filter = "Archivos excel|*.xls"
            If sfdExportar.ShowDialog() = DialogResult.OK Then
                ' Trimming makes a file name made only of spaces count as empty, so no export is
                ' tried.
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                    UltraGridExcelExporter1.Export(ugDatos, hoja, 4, 0)
                    libro.Save(sfdExportar.FileName)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a one-section report: three text blocks, then the grid, then publication as PDF to
    ''' the chosen path. The two newlines after the filter text put a gap between the header and the
    ''' exported grid.
    ''' </summary>
    Private Sub tsmiAPDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            If ugDatos.Rows.Count = 0 Then
                Exit Sub
            End If

            Me.sfdExportar.FileName = Me.Name + ".pdf"
            Me.sfdExportar.Filter = "Archivos pdf|*.pdf"
            If sfdExportar.ShowDialog() = DialogResult.OK Then
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                    Dim rTablas As New Report
                    Dim sTablas As Section.ISection = rTablas.AddSection()

                    ' Add some text above the grid to label the exported data in the PDF file
                    sTablas.AddText().AddContent(Brivitia.Win.Publicos.NombreEmpresa + Environment.NewLine)
                    sTablas.AddText().AddContent(Me.Text + Environment.NewLine)
                    sTablas.AddText().AddContent(CargarFiltrosImpresion() + Environment.NewLine + Environment.NewLine)

                    ' Export the grid
                    UltraGridDocumentExporter1.Export(Me.ugDatos, sTablas)

                    ' Publish the report to a PDF file
                    rTablas.Publish(sfdExportar.FileName, FileFormat.PDF)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' The preferences dialog receives the grid itself, so any changes apply to ugDatos. Using
    ''' disposes the dialog once its modal loop ends.
    ''' </summary>
    Private Sub tsbPreferencias_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPreferencias.Click
        Try
            Using frm As New Preferencias(ugDatos, True)
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Gathers everything the printed report needs: the filter text, both charts as images, every
    ''' activity count from the first activity row, the missing-period list, and the first
    ''' collection row's totals. It then opens one of two report layouts. An empty collection table
    ''' makes Rows(0) throw, and that error reaches the message box at the end.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try

            If ugDatos.Rows.Count = 0 Then
                Exit Sub
            End If


            Dim filtros As String = String.Empty
            filtros = "Filtros: "
            ' The filter text shows the range as yyyyMM. The Periodos parameter further down uses
            ' yyyy-MM for the same two dates.
            filtros &= " Rango de Fechas: desde el " & Me.dtpFechaDesde.Value.ToString("yyyyMM") & " hasta el " & Me.dtpFechaHasta.Value.ToString("yyyyMM")
            filtros &= " / Municipio/Comuna: " & Me.cmbLocalidades.Text

            Dim listParams As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Win.Publicos.NombreEmpresa))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreSucursal", Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("Filtro", filtros))

            ' The chart is rendered to a memory stream, loaded back as an Image, and passed as a
            ' base64 string plus a MIME type through the imported extension methods. The image is
            ' disposed before its stream, because an Image made by FromStream needs its stream
            ' open for as long as the image is used.
            Dim ms As New MemoryStream()
            Dim img As System.Drawing.Image


            UltraChart1.SaveTo(ms, Infragistics.UltraChart.Shared.Styles.RenderingType.Image)
            img = System.Drawing.Image.FromStream(ms)
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("Logo", img.ConvertImageToBase64()))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMime", img.MimeType))
            img.Dispose()
            ms.Dispose()

            ' The same steps apply to the second chart, which feeds the Logo2 and LogoMime2
            ' parameters.
            Dim ms2 As New MemoryStream()
            Dim img2 As System.Drawing.Image
            UltraChart2.SaveTo(ms2, Infragistics.UltraChart.Shared.Styles.RenderingType.Image)
            img2 = System.Drawing.Image.FromStream(ms2)
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("Logo2", img2.ConvertImageToBase64()))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMime2", img2.MimeType))
            img2.Dispose()
            ms2.Dispose()

            Dim dtTabla As DataTable = CType(ugDatos.DataSource, DataTable)

            ' Every cell whose text is empty is set to 0, which covers DBNull because its ToString
            ' is empty. This makes the parameters below get "0" instead of an empty string. It
            ' changes the grid's bound table in place, so the grid also shows 0 in those cells
            ' after printing.
            For Each dr As DataRow In dtTabla.Rows
                For Each column As DataColumn In dtTabla.Columns()
                    If String.IsNullOrEmpty(dr(column.ColumnName).ToString) Then
                        dr(column.ColumnName) = 0
                    End If
                Next
            Next

            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("Municipalidad", Me.cmbLocalidades.Text))

            ' Only the first row of the activity table is read. Some parameter names differ from
            ' their columns, such as LlamadasSalientes from LlamadaSaliente, ControlCumplimientos
            ' from CorroborarPagos and EnvioMail from EnvioEMail. Renaming either side means
            ' keeping this mapping and the report definition in step.
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("EnvioCarta1", dtTabla.Rows(0)("Carta1").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("TotalCarta1", dtTabla.Rows(0)("TotalCarta1").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("EnvioCarta1B", dtTabla.Rows(0)("Carta1B").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("TotalCarta1B", dtTabla.Rows(0)("TotalCarta1B").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("EnvioCarta2", dtTabla.Rows(0)("Carta2").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("TotalCarta2", dtTabla.Rows(0)("TotalCarta2").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("EnvioCarta3", dtTabla.Rows(0)("Carta3").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("TotalCarta3", dtTabla.Rows(0)("TotalCarta3").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("TotalPromesaPostal", dtTabla.Rows(0)("TotalPromesaPostal").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("TotalPromesaOnLine", dtTabla.Rows(0)("TotalPromesaOnLine").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("PromesaPostal", dtTabla.Rows(0)("PromesaPostal").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("PromesaOnLine", dtTabla.Rows(0)("PromesaOnLine").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("LlamadasSalientes", dtTabla.Rows(0)("LlamadaSaliente").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("LlamadasEntrantes", dtTabla.Rows(0)("LlamadaEntrante").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("Administrativa", dtTabla.Rows(0)("Administrativa").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("ControlCartas", dtTabla.Rows(0)("ControlCartas").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("ControlCumplimientos", dtTabla.Rows(0)("CorroborarPagos").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("BusquedaTelefono", dtTabla.Rows(0)("BusquedaTelefono").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("EnvioMail", dtTabla.Rows(0)("EnvioEMail").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GeneracionPromesaPostal", dtTabla.Rows(0)("GeneracionPromesaPostal").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("GeneracionPromesaOnLine", dtTabla.Rows(0)("GeneracionPromesaOnLine").ToString))
            ' This holds the list built by the last CargarDatosGrilla call. It can be out of date
            ' if the filters changed after that call without a new search.
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("CopFaltantes", _CopFaltantes.ToString))

            ' The collection table drives the report's dataset and the last three parameters.
            ' Periodos is written as yyyy-MM, separated by " al ".
            Dim dtTablaRecau As DataTable = CType(ugRecaudacion.DataSource, DataTable)
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("Periodos", Me.dtpFechaDesde.Value.ToString("yyyy-MM") & " al " & Me.dtpFechaHasta.Value.ToString("yyyy-MM")))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("CantidadBoletas", dtTablaRecau.Rows(0)("CantidadBoletas").ToString))
            listParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("TotalRecaudacion", dtTablaRecau.Rows(0)("TotalRecaudado").ToString))

            Me.Cursor = Cursors.Default
            Dim f As New VisorReportes()
            ' The checkbox picks between the pre-printed layout and the plain one. Both receive
            ' the collection table under the dataset name DominiosDS_Clientes and the same
            ' parameter list, so each report definition must declare every parameter added above.
            If chbPreimpreso.Checked Then
                f = New VisorReportes("Brivitia.Dominios.Win.InfRecaudacionYGestionesPre.rdlc", "DominiosDS_Clientes", dtTablaRecau, listParams)
            Else
                f = New VisorReportes("Brivitia.Dominios.Win.InfRecaudacionYGestiones.rdlc", "DominiosDS_Clientes", dtTablaRecau, listParams)
            End If


            f.Text = Me.Text
            ' The viewer opens in print layout with percent zoom, so the page looks as it will
            ' print.
            f.DisplayModeInicial = Microsoft.Reporting.WinForms.DisplayMode.PrintLayout
            f.rvReporte.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
            f.Show()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the pickers back to the same default range as OnLoad and empties the activity table's
    ''' rows. The null check covers a refresh before any load. The collection grid and the charts
    ''' are left as they are.
    ''' </summary>
    Private Sub CargarValoresIniciales()
        Me.dtpFechaDesde.Value = Date.Now.AddMonths(1).AddYears(-1)
        Me.dtpFechaHasta.Value = Date.Now
        If ugDatos.DataSource IsNot Nothing Then
            CType(ugDatos.DataSource, DataTable).Rows.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Runs four queries with the same locality and range: the activity summary, the collection
    ''' table, the shortfall periods and the municipality's period columns. It rebuilds
    ''' _CopFaltantes, binds the two grids, and charts the collection rows when there are any. The
    ''' cursor goes back to default in every case, and exceptions go to the caller.
    ''' </summary>
    Private Sub CargarDatosGrilla()
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim usaCar = String.Empty

            Dim IdLocalidadFiltro As Integer = 0
            Dim dbManager As Brivitia.Dominios.Reglas.Datos = New Brivitia.Dominios.Reglas.Datos()
            Dim cp As Brivitia.Dominios.Reglas.Coparticipacion = New Brivitia.Dominios.Reglas.Coparticipacion()
            Dim municipio As Brivitia.Dominios.Reglas.Municipios = New Brivitia.Dominios.Reglas.Municipios()

            ' The combo's SelectedValue must be an integer text. With no selection it is Nothing,
            ' and ToString throws before any query runs.
            IdLocalidadFiltro = Integer.Parse(cmbLocalidades.SelectedValue.ToString)
            Dim rCAntidad As DataTable = dbManager.GetGestionesResumen(usaCar, Me.dtpFechaDesde.Value, IdLocalidadFiltro, Me.dtpFechaHasta.Value)
            Dim dtRecaudacion As DataTable = cp.GetRecaudacionGestiones(usaCar, Me.dtpFechaDesde.Value, IdLocalidadFiltro, Me.dtpFechaHasta.Value)
            Dim rFaltantes As DataTable = cp.GetInformeFaltantesCoparticipacion(IdLocalidadFiltro, Me.dtpFechaDesde.Value, Me.dtpFechaHasta.Value)

            Dim rCopPeriodos As DataTable = municipio.GetMunicipiosPeriodos(IdLocalidadFiltro, Me.dtpFechaDesde.Value, Me.dtpFechaHasta.Value)

            Dim coparFaltante As Boolean = False
            _CopFaltantes = String.Empty

            ' Each column caption of the period table is compared with the Periodo value of every
            ' shortfall row. A caption without a match that contains "-" is appended. Example:
            ' with captions Nombre, X-1 and X-2, and one shortfall row whose Periodo is X-1, the
            ' result is "X-2 / ". Nombre is skipped because it has no "-", and the trailing
            ' separator is kept.
            For Each col As DataColumn In rCopPeriodos.Columns
                ' The flag is reset for each column so that a match in an earlier column does not
                ' carry over.
                coparFaltante = False
                For Each row As DataRow In rFaltantes.Rows
                    If col.Caption = row("Periodo").ToString Then
                        coparFaltante = True
                    End If
                Next

                If coparFaltante = False Then
                    If col.Caption.Contains("-") Then
                        _CopFaltantes += col.Caption.ToString & " / "
                    End If
                End If

            Next

            ' The grids are bound only after the period list is finished. Each binding replaces
            ' the table from the previous load.
            ugDatos.DataSource = rCAntidad
            ugRecaudacion.DataSource = dtRecaudacion

            ' Graficar runs only when the collection query returned rows. With no rows, the charts
            ' keep their earlier data and visibility.
            If dtRecaudacion.Rows.Count <> 0 Then
                Graficar()
            End If

            ' The footer counts rows in the activity grid only.
            tssPie.Text = ugDatos.Rows.Count.ToString + " Registros"
        Catch ex As Exception
            ' A bare Throw keeps the original stack trace for the caller's handler, and the
            ' Finally still puts the cursor back.
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Each month is derived from the one before it, not from the start date, so a day clamped by
    ''' AddMonths stays clamped. A start on day 31 becomes day 30 after a step into a 30-day month
    ''' and remains 30 or less from then on. The yyyy-MM strings are not affected, because they
    ''' ignore the day.
    ''' </summary>
    Private Sub DefinirPeriodos()
        M1 = dtpFechaDesde.Value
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
    ''' Builds two small tables with one row per row of the collection grid and binds them to the
    ''' two charts. Chart 1 compares TotalRecaudado with NetoFacturacion, and chart 2 compares
    ''' SaldoAdeudado with TotalAbonado. The Label column is created but never filled, so every
    ''' label is DBNull.
    ''' </summary>
    Private Sub Graficar()

        ' Both charts become visible here, so they appear only after a load that returned
        ' collection rows.
        UltraChart1.Visible = True
        UltraChart2.Visible = True

        Dim Rd1 As System.Data.DataTable = New System.Data.DataTable
        Rd1.Columns.Add("Label", System.Type.GetType("System.String"))
        Rd1.Columns.Add("Total Recaudado", System.Type.GetType("System.Decimal"))
        Rd1.Columns.Add("Neto Facturación", System.Type.GetType("System.Decimal"))

        Dim Row1 As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim rowEnum1 As Infragistics.Win.UltraWinGrid.RowEnumerator

        rowEnum1 = ugRecaudacion.Rows.GetEnumerator()

        While rowEnum1.MoveNext()
            Row1 = rowEnum1.Current
            Dim Datarow1 As System.Data.DataRow = Rd1.NewRow()
            ' Decimal.Parse reads the cell text in the current culture and throws on an empty or
            ' null cell. TotalRecaudado, NetoFacturacion and SaldoAdeudado have no fallback, so
            ' any such error goes to CargarDatosGrilla's caller.
            Datarow1("Total Recaudado") = Decimal.Parse(Row1.Cells("TotalRecaudado").Value.ToString)
            Datarow1("Neto Facturación") = Decimal.Parse(Row1.Cells("NetoFacturacion").Value.ToString)
            Rd1.Rows.Add(Datarow1)

        End While
        UltraChart1.DataSource = Rd1
        UltraChart1.DataBind()

        Dim R1 As System.Data.DataTable = New System.Data.DataTable
        R1.Columns.Add("Label", System.Type.GetType("System.String"))
        R1.Columns.Add("Saldo Adeudado", System.Type.GetType("System.Decimal"))
        R1.Columns.Add("Total Abonado", System.Type.GetType("System.Decimal"))

        Dim Rows As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim rowEnum As Infragistics.Win.UltraWinGrid.RowEnumerator
        Dim DataRows As System.Data.DataRow

        rowEnum = ugRecaudacion.Rows.GetEnumerator()

        While rowEnum.MoveNext()
            Rows = rowEnum.Current
            DataRows = R1.NewRow()
            DataRows("Saldo Adeudado") = Decimal.Parse(Rows.Cells("SaldoAdeudado").Value.ToString)
            ' Only TotalAbonado gets a fallback: an empty or null cell is charted as 0 instead of
            ' failing the parse.
            If Not String.IsNullOrEmpty(Rows.Cells("TotalAbonado").Value.ToString) Then
                DataRows("Total Abonado") = Decimal.Parse(Rows.Cells("TotalAbonado").Value.ToString)
            Else
                DataRows("Total Abonado") = 0
            End If

            R1.Rows.Add(DataRows)
        End While
        UltraChart2.DataSource = R1
        UltraChart2.DataBind()
    End Sub

    ''' <summary>
    ''' Builds the one-line filter header used by the Excel and PDF exports. For example,
    ''' "Municipio/Comuna: A - Fecha: Desde d1 Hasta d2 - " is first trimmed to end in " -".
    ''' Trimming "-" then removes that dash but leaves the space before it.
    ''' </summary>
    Private Function CargarFiltrosImpresion() As String
        Dim sb As New StringBuilder()
        sb.AppendFormat("Municipio/Comuna: {0} - ", Me.cmbLocalidades.Text)
        sb.AppendFormat("Fecha: Desde {0} Hasta {1} - ", Me.dtpFechaDesde.Text, Me.dtpFechaHasta.Text)
        Return sb.ToString().Trim().Trim("-"c)
    End Function

    ''' <summary>
    ''' Adds sum summaries to band 0 of the activity grid, money columns with N2 and counts with a
    ''' plain format. The check on the TotalRecaudado key makes any later call add nothing. Band 0
    ''' must contain every listed column key, because each Columns lookup here is by key.
    ''' </summary>
    Private Sub CargarColumnasASumar()
        If Not Me.ugDatos.DisplayLayout.Bands(0).Summaries.Exists("TotalRecaudado") Then
            Dim unaColumna As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("TotalRecaudado")
            Dim ss As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("TotalRecaudado", Infragistics.Win.UltraWinGrid.SummaryType.Sum, unaColumna)
            ss.DisplayFormat = "{0:N2}"
            ss.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("CantidadBoletas")
            Dim ss1 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("CantidadBoletas", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column1)
            ss1.DisplayFormat = "{0}"
            ss1.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("LlamadaSaliente")
            Dim ss2 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("LlamadaSaliente", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column2)
            ss2.DisplayFormat = "{0}"
            ss2.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("LlamadaEntrante")
            Dim ss3 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("LlamadaEntrante", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column3)
            ss3.DisplayFormat = "{0}"
            ss3.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("Administrativa")
            Dim ss4 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("Administrativa", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column4)
            ss4.DisplayFormat = "{0}"
            ss4.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("EnvioEmail")
            Dim ss5 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("EnvioEmail", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column5)
            ss5.DisplayFormat = "{0}"
            ss5.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("PromesaPostal")
            Dim ss6 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("PromesaPostal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column6)
            ss6.DisplayFormat = "{0}"
            ss6.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("PromesaOnLine")
            Dim ss7 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("PromesaOnLine", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column7)
            ss7.DisplayFormat = "{0}"
            ss7.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("ControlCartas")
            Dim ss8 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("ControlCartas", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column8)
            ss8.DisplayFormat = "{0}"
            ss8.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("DenunciaVenta")
            Dim ss9 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("DenunciaVenta", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column9)
            ss9.DisplayFormat = "{0}"
            ss9.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("CorroborarPagos")
            Dim ss10 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("CorroborarPagos", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column10)
            ss10.DisplayFormat = "{0}"
            ss10.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("BusquedaTelefono")
            Dim ss11 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("BusquedaTelefono", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column11)
            ss11.DisplayFormat = "{0}"
            ss11.Appearance.TextHAlign = Infragistics.Win.HAlign.Right


            '' CARTAS GENERADAS
            Dim Column12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("Carta1")
            Dim ss12 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("Carta1", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column12)
            ss12.DisplayFormat = "{0}"
            ss12.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("TotalCarta1")
            Dim ss13 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("TotalCarta1", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column13)
            ss13.DisplayFormat = "{0:N2}"
            ss13.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("Carta2")
            Dim ss14 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("Carta2", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column14)
            ss14.DisplayFormat = "{0}"
            ss14.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("TotalCarta2")
            Dim ss15 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("TotalCarta2", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column15)
            ss15.DisplayFormat = "{0:N2}"
            ss15.Appearance.TextHAlign = Infragistics.Win.HAlign.Right


            Dim Column16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("Carta3")
            Dim ss16 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("Carta3", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column16)
            ss16.DisplayFormat = "{0}"
            ss16.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("TotalCarta3")
            Dim ss17 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("TotalCarta3", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column17)
            ss17.DisplayFormat = "{0:N2}"
            ss17.Appearance.TextHAlign = Infragistics.Win.HAlign.Right


            Dim Column18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("Carta1B")
            Dim ss18 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("Carta1B", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column18)
            ss18.DisplayFormat = "{0}"
            ss18.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("TotalCarta1B")
            Dim ss19 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("TotalCarta1B", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column19)
            ss19.DisplayFormat = "{0:N2}"
            ss19.Appearance.TextHAlign = Infragistics.Win.HAlign.Right


            Dim Column20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("TotalPromesaPostal")
            Dim ss20 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("TotalPromesaPostal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column20)
            ss20.DisplayFormat = "{0:N2}"
            ss20.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("TotalPromesaOnline")
            Dim ss21 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("TotalPromesaOnline", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column21)
            ss21.DisplayFormat = "{0:N2}"
            ss21.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("GeneracionPromesaOnline")
            Dim ss22 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("GeneracionPromesaOnline", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column22)
            ss22.DisplayFormat = "{0}"
            ss22.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Column23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDatos.DisplayLayout.Bands(0).Columns("GeneracionPromesaPostal")
            Dim ss23 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDatos.DisplayLayout.Bands(0).Summaries.Add("GeneracionPromesaPostal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column23)
            ss23.DisplayFormat = "{0}"
            ss23.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' A footer caption set on band 0 labels the summary row.
            Me.ugDatos.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
        End If
    End Sub

End Class
End Namespace

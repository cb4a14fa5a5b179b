' Shows a per-municipality summary of collection activity for a date range, optionally narrowed to
' one user and one municipality, and exports or prints that summary. CargarDatosGrilla gets three
' DataTables from the business-rule classes, merges them into the first, and binds the result to
' ugDatos. The grid's total rows are registered once in OnLoad and recalculate whenever a new
' table is bound. The export and print handlers all read from ugDatos and head their output with
' the company name, the form title and a filter description. Refresh (toolbar or F5) resets the
' filters before reloading.
Imports Infragistics.Win.UltraWinGrid
Imports Brivitia.Dominios
Imports Brivitia.Win
Imports Brivitia.Entidades
Imports Infragistics.Documents.Reports
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.Printing

Namespace Brivitia.Dominios.Win
Public Class InformeResumenGestiones
    Inherits BaseForm

    ''' <summary>
    ''' Sets up the filter controls and grid totals once, when the form opens. Any failure is shown
    ''' in a message box and the form stays open.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            'Seteamos las propiedades del control
            Dim cUsuarios As New Brivitia.Reglas.Usuarios
            'Cargo el combo
            cmbUsuarios.DisplayMember = "Usuario"
            cmbUsuarios.ValueMember = "Usuario"
            ' Display and value both use the "Usuario" field, so SelectedValue gives the same user
            ' name that CargarDatosGrilla passes to the data layer.
            cmbUsuarios.DataSource = cUsuarios.GetTodos()
            ' Binding a data source selects its first item, so the selection is cleared here and
            ' no user is preselected.
            cmbUsuarios.SelectedIndex = -1

            Dim pub As New Publicos()
            pub.CargaComboMunicipiosFacturacion(cmbLocalidades)

            ' The summaries are registered before any data is bound, so they appear as soon as
            ' CargarDatosGrilla sets the grid's DataSource.
            CargarColumnasASumar()

        Catch ex As Exception
            MessageBox.Show(ex.Message(), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' F5 runs the same reset-and-reload path as the Refresh toolbar button.
    ''' </summary>
    Private Sub InformeIntimados_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            Me.tsbRefrescar_Click(Me.tsbRefrescar, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' The order matters: CargarValoresIniciales first clears the user selection and sets both
    ''' dates to today. CargarDatosGrilla then reloads with those values, so the user filter is
    ''' ignored even if its checkbox stays ticked.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            CargarValoresIniciales()
            CargarDatosGrilla()

        Catch ex As Exception
            MessageBox.Show(ex.Message(), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Searches with the current filters and tells the user when nothing matched.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Try
            ' A ticked user filter with no selection is refused, because CargarDatosGrilla would
            ' quietly drop the filter and return every user's rows.
            If chbUsuarios.Checked And cmbUsuarios.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: Habilito el filtro por Usuario y no selecciono un valor.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cmbUsuarios.Focus()
                Exit Sub
            End If

            CargarDatosGrilla()

            ' Focus returns to the search button after a hit, so Enter can repeat the search.
            If ugDatos.Rows.Count > 0 Then
                btnBuscar.Focus()
            Else
                Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la seleccion !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message(), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the report viewer over the table currently bound to the grid. The report gets three
    ''' parameters: company name, current date and time, and a short filter text.
    ''' </summary>
    Private Sub tsbImprimirPreDiseñado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' With no rows there is nothing to report, so it returns before changing the cursor.
            If ugDatos.Rows.Count = 0 Then Exit Sub
            Cursor = Cursors.WaitCursor

            ' The grid's DataSource is always a DataTable assigned by CargarDatosGrilla, so this
            ' conversion holds once a search has run.
            Dim dt As DataTable = ugDatos.DataSource

            'Creamos Filtros para mostrar en pantalla
            Dim filtros As String
            Dim lista As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
            lista.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Publicos.NombreEmpresa))
            lista.Add(New Microsoft.Reporting.WinForms.ReportParameter("Fecha", Date.Now.ToString))

            ' The filter text here covers only the user and the start date, unlike
            ' CargarFiltrosImpresion, which the other exports use.
            filtros = "Usuario: " + cmbUsuarios.Text
            filtros += " - Fecha : " + dtpFechaDesde.Text
            lista.Add(New Microsoft.Reporting.WinForms.ReportParameter("Filtros", filtros))

            ' The first string names the report definition and the second names the data source it
            ' binds. dt supplies that data.
            Dim Visor As New VisorReportes("Brivitia.Dominios.Win.InformeGestiones.rdlc", "DominiosDS_Gestiones", dt, lista)
            Visor.Text = Me.Text
            Visor.WindowState = FormWindowState.Maximized
            Visor.Show()

            ' The viewer is shown modelessly, so the cursor is restored right after it opens.
            Cursor = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.Message(), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the user combo on or off to match its checkbox and shows or hides the grid's Usuario
    ''' column to match.
    ''' </summary>
    Private Sub chbUsuario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbUsuarios.CheckedChanged
        cmbUsuarios.Enabled = chbUsuarios.Checked

        ' Exists guards against a layout that does not yet have this column, for example before
        ' the first data load.
        If (Me.ugDatos.DisplayLayout.Bands(0).Columns.Exists("Usuario")) Then
            Me.ugDatos.DisplayLayout.Bands(0).Columns.Item("Usuario").Hidden = chbUsuarios.Checked
        End If

        If chbUsuarios.Checked Then
            cmbUsuarios.Focus()
        Else
            ' Clearing the selection when the filter is switched off means a later re-tick needs a
            ' fresh pick, which btnBuscar_Click enforces.
            cmbUsuarios.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Builds an Excel workbook with a three-line header and the grid below it, then saves it where
    ''' the user chooses.
    ''' </summary>
    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            If ugDatos.Rows.Count = 0 Then Exit Sub

            'Creamos el libro
            Dim libro As New Workbook
            'Creamos las hojas necesarias
            Dim hoja1 As Worksheet = libro.Worksheets.Add("Hoja1")

            ' Rows 0 to 2 hold company name, form title and filter text. Row 3 stays blank because
            ' the grid export starts at row 4.
            hoja1.Rows(0).Cells(0).Value = Publicos.NombreEmpresa
            hoja1.Rows(1).Cells(0).Value = Me.Text
            hoja1.Rows(2).Cells(0).Value = CargarFiltrosImpresion()

            sfdExportar.FileName = Me.Name + ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"
            ' The grid is exported and the file written only if the dialog is confirmed with a
            ' non-blank name. Cancelling discards the in-memory workbook.
            If sfdExportar.ShowDialog() = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                UltraGridExcelExporter1.Export(ugDatos, hoja1, 4, 0)
                libro.Save(sfdExportar.FileName)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message(), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the same three header lines as the Excel export, then the grid, into a single-section
    ''' PDF report.
    ''' </summary>
    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            If Me.ugDatos.Rows.Count = 0 Then Exit Sub

            sfdExportar.FileName = Me.Name + ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"
            If sfdExportar.ShowDialog() = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                Dim unReport As New Report.Report()
                Dim unaSeccion As Report.Section.ISection = unReport.AddSection()

                unaSeccion.AddText().AddContent(Publicos.NombreEmpresa + System.Environment.NewLine)
                unaSeccion.AddText().AddContent(Me.Text + System.Environment.NewLine)
                ' Two line breaks after the filter text leave a blank line between the header and
                ' the grid table.
                unaSeccion.AddText().AddContent(CargarFiltrosImpresion() + System.Environment.NewLine + System.Environment.NewLine)

                UltraGridDocumentExporter1.Export(ugDatos, unaSeccion)

                unReport.Publish(sfdExportar.FileName, Report.FileFormat.PDF)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message(), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the preferences dialog for this grid modally. The Using block disposes the dialog once
    ''' it closes.
    ''' </summary>
    Private Sub tsbPreferencias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPreferencias.Click
        Try        
            Using frm As New Preferencias(Me.ugDatos, True)
                frm.ShowDialog()
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message(), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a print preview of the grid with a bold centred title, the filters as text, and a
    ''' footer with branch and print date.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            If Me.ugDatos.Rows.Count = 0 Then Exit Sub
            Dim filtros As String = String.Empty

            filtros = "Filtros: "
            ' The dd/MM/yyyy format prints the day, month and year of each date in the print
            ' header.
            filtros &= " Rango de Fechas: desde el " & dtpFechaDesde.Value.ToString("dd/MM/yyyy") & " hasta el " & dtpFechaHasta.Value.ToString("dd/MM/yyyy")
            ' Optional filters are added only when their checkbox is ticked. For example, with
            ' only the municipality on, the text is "Filtros:  Rango de Fechas: desde el
            ' 01/03/2024 hasta el 31/03/2024 / Municipio/Comuna: X".
            If chbUsuarios.Checked Then
                filtros = filtros & " / Usuario: " & cmbUsuarios.Text
            End If
            If chbLocalidades.Checked Then
                filtros = filtros & " / Municipio/Comuna: " & cmbLocalidades.Text
            End If

            Dim Titulo As String = Publicos.NombreEmpresa + System.Environment.NewLine + System.Environment.NewLine + _
                                   Me.Text + System.Environment.NewLine + System.Environment.NewLine + _
                                   filtros

            ' Passing the form's components container ties the new preview dialog to it. Each
            ' click builds a new dialog over the same shared print document.
            Dim ppd As New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)

            ppd.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            ppd.Name = "UltraPrintPreviewDialog1"
            ppd.Document = Me.UltraGridPrintDocument1
            ppd.Name = Me.Text

            ' The header, margins and footer are set on the form-level UltraGridPrintDocument1, so
            ' each print overwrites the previous settings.
            Me.UltraGridPrintDocument1.Header.TextCenter = Titulo
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' Page margins are in hundredths of an inch, so the top margin of 50 is half an inch
            ' for the multi-line title.
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 50
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40

            Me.UltraGridPrintDocument1.DefaultPageSettings.Landscape = False

            ' The footer reads the branch of the logged-in user from Usuario.Actual, so a session
            ' user with a branch is required.
            Me.UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " + Usuario.Actual.Sucursal.Nombre
            Me.UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " + Date.Today.ToString("dd/MM/yyyy")

            'Efecto al abrir la ventana.
            ppd.MdiParent = Me.MdiParent
            ' The preview is modeless and takes the same MDI parent, so it opens as a sibling
            ' window inside the main shell.
            ppd.Show()
            ppd.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message(), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the municipality combo on or off and hides the NombreLocalidad column while filtering
    ''' by one municipality.
    ''' </summary>
    Private Sub chbLocalidades_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbLocalidades.CheckedChanged
        cmbLocalidades.Enabled = chbLocalidades.Checked

        If Not chbLocalidades.Checked Then
            cmbLocalidades.SelectedIndex = -1
        Else
            ' Unlike the user filter, ticking this one selects the first municipality at once, so
            ' a search never runs with it ticked but empty. The Count check avoids setting index 0
            ' on an empty list.
            If cmbLocalidades.Items.Count > 0 Then
                cmbLocalidades.SelectedIndex = 0
            End If
        End If

        If (Me.ugDatos.DisplayLayout.Bands(0).Columns.Exists("NombreLocalidad")) Then
            Me.ugDatos.DisplayLayout.Bands(0).Columns.Item("NombreLocalidad").Hidden = Me.chbLocalidades.Checked
        End If
    End Sub

    ''' <summary>
    ''' The True argument makes expand and collapse apply to nested rows as well as top-level ones.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            Me.ugDatos.Rows.ExpandAll(True)
        Else
            Me.ugDatos.Rows.CollapseAll(True)
        End If
    End Sub

#Region "Metodos Privados"

    ''' <summary>
    ''' Resets the filters to today's date with no user, and empties the grid. The checkboxes are
    ''' left as they are.
    ''' </summary>
    Private Sub CargarValoresIniciales()
        cmbUsuarios.SelectedIndex = -1

        dtpFechaDesde.Value = DateTime.Now
        dtpFechaHasta.Value = DateTime.Now

        cmbUsuarios.Focus()

        ' Borra datos previos si existieran.
        If (Not ugDatos.DataSource Is Nothing) Then
            ' Rows are cleared in place on the bound table rather than unbinding it, so the grid
            ' layout and its summaries stay attached.
            CType(ugDatos.DataSource, DataTable).Rows.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Loads the three tables, adjusts the first one using the other two, and binds it to the grid.
    ''' Errors go to the calling handler, and the Finally block always restores the cursor.
    ''' </summary>
    Private Sub CargarDatosGrilla()
        Try
            Cursor = Cursors.WaitCursor
            Dim usuario As String = String.Empty
            ' When a filter is off, an empty user name and municipality id 0 are passed instead.
            Dim idMunicipio As Integer = 0

            Dim Domd As New Reglas.Datos()
            Dim Dom As New Reglas.Coparticipacion()

            ' Checking SelectedIndex >= 0 ensures SelectedValue is not Nothing before ToString is
            ' called.
            If chbUsuarios.Checked And cmbUsuarios.SelectedIndex >= 0 Then
                usuario = cmbUsuarios.SelectedValue.ToString()
            End If

            If chbLocalidades.Checked And cmbLocalidades.SelectedIndex >= 0 Then
                ' The municipality combo's value is parsed as an integer id, so its bound value
                ' must be numeric text.
                idMunicipio = Integer.Parse(cmbLocalidades.SelectedValue.ToString())
            End If

            ' All three queries use the same user, municipality and date range. The third also
            ' gets the current year as a four-digit string.
            Dim dt As DataTable = Domd.GetGestionesResumen(usuario, dtpFechaDesde.Value, idMunicipio, dtpFechaHasta.Value)
            Dim dt2 As DataTable = Dom.GetGestionesResumen(usuario, dtpFechaDesde.Value, idMunicipio, dtpFechaHasta.Value)
            Dim dt3 As DataTable = Domd.GetGestionesAñoActual(usuario, dtpFechaDesde.Value, idMunicipio, dtpFechaHasta.Value, Date.Today.ToString("yyyy"))

            'Actualizo los recaudos de los municipos CON y SIN coparticipacion SOLAMENTE PARA EL RESUMEN POR MUNICIPIO
            For Each _leg As DataRow In dt.Rows()
                ' Each dt row is matched to dt2 rows by the text of IdLocalidad. When a
                ' municipality appears more than once in dt2, the last matching row's values
                ' remain. Municipalities missing from dt2 keep the values from dt.
                For Each _leg_copa As DataRow In dt2.Rows()
                    If (_leg.Item("Idlocalidad").ToString() = _leg_copa.Item("IdLocalidad").ToString()) Then
                        _leg.Item("TotalRecaudado") = _leg_copa.Item("TotalRecaudado")
                        _leg.Item("CantidadBoletas") = _leg_copa.Item("CantidadBoletas")
                    End If
                Next
            Next

            'Quita del resumen general las cartas enviadas en años <> año actual 
            For Each _leg As DataRow In dt.Rows()
                ' The amounts in dt3 for the same municipality are subtracted from the letter and
                ' promise totals in dt.
                For Each _leg_a18 As DataRow In dt3.Rows()
                    If (_leg.Item("Idlocalidad").ToString() = _leg_a18.Item("IdLocalidad").ToString()) Then
                        ' A DBNull value converts to an empty string, so a null on either side
                        ' leaves that total unchanged instead of failing in Decimal.Parse. For
                        ' example, TotalCarta1 of 1500.00 in dt and 400.00 in dt3 becomes 1100.00,
                        ' while a null in dt3 keeps 1500.00.
                        If (Not String.IsNullOrEmpty(_leg.Item("TotalCarta1").ToString) And Not String.IsNullOrEmpty(_leg_a18.Item("TotalCarta1").ToString)) Then
                            _leg.Item("TotalCarta1") = Decimal.Parse(_leg.Item("TotalCarta1").ToString()) - Decimal.Parse(_leg_a18.Item("TotalCarta1").ToString())
                        End If
                        If (Not String.IsNullOrEmpty(_leg.Item("TotalCarta2").ToString) And Not String.IsNullOrEmpty(_leg_a18.Item("TotalCarta2").ToString)) Then
                            _leg.Item("TotalCarta2") = Decimal.Parse(_leg.Item("TotalCarta2").ToString()) - Decimal.Parse(_leg_a18.Item("TotalCarta2").ToString())
                        End If
                        If (Not String.IsNullOrEmpty(_leg.Item("TotalCarta3").ToString) And Not String.IsNullOrEmpty(_leg_a18.Item("TotalCarta3").ToString)) Then
                            _leg.Item("TotalCarta3") = Decimal.Parse(_leg.Item("TotalCarta3").ToString()) - Decimal.Parse(_leg_a18.Item("TotalCarta3").ToString())
                        End If
                        If (Not String.IsNullOrEmpty(_leg.Item("TotalCarta1B").ToString) And Not String.IsNullOrEmpty(_leg_a18.Item("TotalCarta1B").ToString)) Then
                            _leg.Item("TotalCarta1B") = Decimal.Parse(_leg.Item("TotalCarta1B").ToString()) - Decimal.Parse(_leg_a18.Item("TotalCarta1B").ToString())
                        End If
                        If (Not String.IsNullOrEmpty(_leg.Item("TotalPromesaPostal").ToString) And Not String.IsNullOrEmpty(_leg_a18.Item("TotalPromesaPostal").ToString)) Then
                            _leg.Item("TotalPromesaPostal") = Decimal.Parse(_leg.Item("TotalPromesaPostal").ToString()) - Decimal.Parse(_leg_a18.Item("TotalPromesaPostal").ToString())
                        End If
                        If (Not String.IsNullOrEmpty(_leg.Item("TotalPromesaOnline").ToString) And Not String.IsNullOrEmpty(_leg_a18.Item("TotalPromesaOnline").ToString)) Then
                            _leg.Item("TotalPromesaOnline") = Decimal.Parse(_leg.Item("TotalPromesaOnline").ToString()) - Decimal.Parse(_leg_a18.Item("TotalPromesaOnline").ToString())
                        End If
                    End If
                Next
            Next

            ' Binding the adjusted table makes the grid recalculate the summaries registered by
            ' CargarColumnasASumar.
            ugDatos.DataSource = dt

            ' The status bar shows the top-level row count after binding.
            tssPie.Text = ugDatos.Rows.Count.ToString() & " Registros"

        Catch ex As Exception
            ' Throw rethrows with the original stack, and the calling handler shows the message.
            Throw
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds the one-line filter description used as the header of the Excel and PDF exports.
    ''' </summary>
    Private Function CargarFiltrosImpresion() As String
        Dim filtros As New System.Text.StringBuilder()

        With filtros
            If chbLocalidades.Checked Then
                .AppendFormat("Municipio/Comuna: {0} - ", cmbLocalidades.Text)
            End If
            ' The date range is always included. The municipality and user parts appear only when
            ' their filters are ticked.
            .AppendFormat("Fecha: Desde {0} Hasta {1} - ", Me.dtpFechaDesde.Text, Me.dtpFechaHasta.Text)
            If chbUsuarios.Checked Then
                .AppendFormat(" Usuario: {0} - ", cmbUsuarios.Text)
            End If
        End With

        ' Each part ends in " - ". Trim removes the last space, then Trim("-") drops the trailing
        ' dash. For example, "Fecha: Desde a Hasta b - " becomes "Fecha: Desde a Hasta b ".
        Return filtros.ToString().Trim().Trim("-")
    End Function

#End Region

#Region "Carga Totales de columnas"

    ''' <summary>
    ''' Adds a Sum total to the footer for each count and amount column of the top band. Amount
    ''' columns use two decimals with thousands separators, and counts use the plain value.
    ''' </summary>
    Private Sub CargarColumnasASumar()
        ' The summaries collection persists on the grid layout, so checking for the first key
        ' prevents adding the whole set twice. This relies on the columns already existing in the
        ' grid layout before any data is bound.
        If Not ugDatos.DisplayLayout.Bands(0).Summaries.Exists("TotalRecaudado") Then
            Dim sc As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("TotalRecaudado")
            Dim unSumador As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("TotalRecaudado", SummaryType.Sum, sc)
            ' {0:N2} formats money totals with group separators and two decimals, so 12345.5 shows
            ' as 12,345.50 under the current culture.
            unSumador.DisplayFormat = "{0:N2}"
            unSumador.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            'Barremos las demas columnas de numeros
            Dim scA As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("CantidadBoletas")
            Dim unSumadorA As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("CantidadBoletas", SummaryType.Sum, scA)
            ' Count columns use {0}, so their sums show without forced decimals.
            unSumadorA.DisplayFormat = "{0}"
            unSumadorA.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scB As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("LlamadaSaliente")
            Dim unSumadorB As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("LlamadaSaliente", SummaryType.Sum, scB)
            unSumadorB.DisplayFormat = "{0}"
            unSumadorB.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scC As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("LlamadaEntrante")
            Dim unSumadorC As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("LlamadaEntrante", SummaryType.Sum, scC)
            unSumadorC.DisplayFormat = "{0}"
            unSumadorC.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scD As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("Administrativa")
            Dim unSumadorD As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("Administrativa", SummaryType.Sum, scD)
            unSumadorD.DisplayFormat = "{0}"
            unSumadorD.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scE As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("EnvioEmail")
            Dim unSumadorE As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("EnvioEmail", SummaryType.Sum, scE)
            unSumadorE.DisplayFormat = "{0}"
            unSumadorE.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scF As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("PromesaPostal")
            Dim unSumadorF As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("PromesaPostal", SummaryType.Sum, scF)
            unSumadorF.DisplayFormat = "{0}"
            unSumadorF.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scG As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("PromesaOnLine")
            Dim unSumadorG As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("PromesaOnLine", SummaryType.Sum, scG)
            unSumadorG.DisplayFormat = "{0}"
            unSumadorG.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scDC As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("ControlCartas")
            Dim unSumadorDC As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("ControlCartas", SummaryType.Sum, scDC)
            unSumadorDC.DisplayFormat = "{0}"
            unSumadorDC.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scH As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("DenunciaVenta")
            Dim unSumadorH As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("DenunciaVenta", SummaryType.Sum, scH)
            unSumadorH.DisplayFormat = "{0}"
            unSumadorH.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scI As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("CorroborarPagos")
            Dim unSumadorI As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("CorroborarPagos", SummaryType.Sum, scI)
            unSumadorI.DisplayFormat = "{0}"
            unSumadorI.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scJ As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("BusquedaTelefono")
            Dim unSumadorJ As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("BusquedaTelefono", SummaryType.Sum, scJ)
            unSumadorJ.DisplayFormat = "{0}"
            unSumadorJ.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scK As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("Carta1")
            Dim unSumadorK As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("Carta1", SummaryType.Sum, scK)
            unSumadorK.DisplayFormat = "{0}"
            unSumadorK.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scL As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("TotalCarta1")
            Dim unSumadorL As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("TotalCarta1", SummaryType.Sum, scL)
            unSumadorL.DisplayFormat = "{0:N2}"
            unSumadorL.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scM As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("Carta2")
            Dim unSumadorM As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("Carta2", SummaryType.Sum, scM)
            unSumadorM.DisplayFormat = "{0}"
            unSumadorM.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scN As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("TotalCarta2")
            Dim unSumadorN As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("TotalCarta2", SummaryType.Sum, scN)
            unSumadorN.DisplayFormat = "{0:N2}"
            unSumadorN.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scO As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("Carta3")
            Dim unSumadorO As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("Carta3", SummaryType.Sum, scO)
            unSumadorO.DisplayFormat = "{0}"
            unSumadorO.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scP As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("TotalCarta3")
            Dim unSumadorP As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("TotalCarta3", SummaryType.Sum, scP)
            unSumadorP.DisplayFormat = "{0:N2}"
            unSumadorP.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scQ As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("Carta1B")
            Dim unSumadorQ As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("Carta1B", SummaryType.Sum, scQ)
            unSumadorQ.DisplayFormat = "{0}"
            unSumadorQ.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scR As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("TotalCarta1B")
            Dim unSumadorR As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("TotalCarta1B", SummaryType.Sum, scR)
            unSumadorR.DisplayFormat = "{0:N2}"
            unSumadorR.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scS As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("TotalPromesaPostal")
            Dim unSumadorS As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("TotalPromesaPostal", SummaryType.Sum, scS)
            unSumadorS.DisplayFormat = "{0:N2}"
            unSumadorS.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scT As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("TotalPromesaOnline")
            Dim unSumadorT As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("TotalPromesaOnline", SummaryType.Sum, scT)
            unSumadorT.DisplayFormat = "{0:N2}"
            unSumadorT.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scU As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("GeneracionPromesaOnline")
            Dim unSumadorU As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("GeneracionPromesaOnline", SummaryType.Sum, scU)
            unSumadorU.DisplayFormat = "{0}"
            unSumadorU.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim scV As UltraGridColumn = ugDatos.DisplayLayout.Bands(0).Columns("GeneracionPromesaPostal")
            Dim unSumadorV As SummarySettings = ugDatos.DisplayLayout.Bands(0).Summaries.Add("GeneracionPromesaPostal", SummaryType.Sum, scV)
            unSumadorV.DisplayFormat = "{0}"
            unSumadorV.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' The caption labels the footer row that holds every summary added above.
            ugDatos.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
        End If
    End Sub

#End Region

End Class
End Namespace

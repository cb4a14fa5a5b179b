' Lists unauthorized access records for a date range, with optional filters by provider and by
' person, and lets the user print, export or open a report for one record. Each filter has a
' checkbox that enables two lookup boxes (by number and by name), which fill their result grids
' through the rules classes; picking a result copies its fields into the filter controls and locks
' them. The Consultar button checks that every enabled filter has a selection, then
' CargaGrillaDetalle runs the query and binds the resulting DataTable to ugDetalle. Refresh
' (button or F5) clears the filters and empties that same table. The lookup handlers use
' _publicos, which OnLoad creates, so OnLoad must have run first.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.DocumentExport
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.SiCAP.Win
Imports Brivitia
Imports System.Object

Namespace Brivitia.SiCAP.Win
''' <summary>
''' The grid ugDetalle, the two filter checkboxes and their lookup boxes are the state shared by
''' every handler below; the query reads the filter values straight from those controls.
''' </summary>
Public Class ListadoAccesosNoAutorizados
    Inherits BaseForm

#Region "Atributos..."
    Dim _publicosBrivitia As Brivitia.Win.Publicos
    ''' <summary>
    ''' Created in OnLoad; the combo loading and every lookup handler call it, so it is Nothing
    ''' until the form has loaded.
    ''' </summary>
    Dim _publicos As Publicos
#End Region

#Region "Propiedades..."

#End Region

#Region "Eventos..."

    ''' <summary>
    ''' The base load runs first. Then the defaults are set: a range covering today, document-type
    ''' combos loaded before any type is chosen, and grid filters and stored preferences applied. A
    ''' failure is shown as a message and the form still opens.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        Try


            _publicosBrivitia = New Brivitia.Win.Publicos
            _publicos = New Publicos

            dtpIngreso.Value = DateTime.Today
            dtpEgreso.Value = DateTime.Today.UltimoSegundoDelDia

            _publicos.CargaComboTipoDocumento(Me.cmbTipoDocPersona)
            _publicos.CargaComboTipoDocumento(Me.cmbTipoDoc)

            ' Setting Text only picks an existing item, so the default provider type is set only
            ' when the combo actually got items.
            If Me.cmbTipoDoc.Items.Count > 0 Then
                Me.cmbTipoDoc.Text = Publicos.TipoDocumentoProveedor
            End If

            ' Customizo con los filtros en la grilla.
            Brivitia.Win.Ayudante.Grilla.AgregarFiltroEnLinea(ugDetalle, {"NombreAreaComun", "NombrePersona", _
                                        "NombreProveedor", "NombrePersona1"})

            ' Preferences are applied last, after the in-line filter row has been configured on
            ' the same grid.
            PreferenciasLeer(Me.ugDetalle, Me.tsbPreferencias)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub ListadoAccesosNoAutorizados_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyUp
        ' F5 goes to the refresh handler, which resets the filters and empties the grid; it does
        ' not run the query again.
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New System.EventArgs)
        End If
    End Sub

#Region "TsBarra"


#Region "Barra"


    ''' <summary>
    ''' Enabling follows the checkbox. When it is unchecked, the type goes back to the default and
    ''' both texts are cleared, so CargaGrillaDetalle sees an empty code and skips the provider
    ''' filter. This is also what unlocks the controls that CargarDatosProveedor disabled, once the
    ''' box is checked again.
    ''' </summary>
    Private Sub chbProveedor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbProveedor.CheckedChanged
        Me.cmbTipoDoc.Enabled = Me.chbProveedor.Checked
        Me.bscCodigo.Enabled = Me.chbProveedor.Checked
        Me.bscProveedor.Enabled = Me.chbProveedor.Checked

        If Me.chbProveedor.Checked = False Then
            Me.cmbTipoDoc.Text = Publicos.TipoDocumentoProveedor
            Me.bscCodigo.Text = ""
            Me.bscProveedor.Text = ""
        Else
            Me.bscCodigo.Focus()
        End If

    End Sub

    ''' <summary>
    ''' A blank code box sends -1 to GetFiltradoPorCodigoTodos. Non-numeric text makes Long.Parse
    ''' throw, and that error is shown as a message. The result grid is prepared before Datos is
    ''' assigned.
    ''' </summary>
    Private Sub bscNroDoc_BuscadorClick() Handles bscCodigo.BuscadorClick
        Dim codigo As Long = -1

        Try
            _publicos.PreparaGrillaProveedores(Me.bscCodigo)
            Dim reglasProveedores As New Proveedores
            If Me.bscCodigo.Text.Trim.Length > 0 Then codigo = Long.Parse(Me.bscCodigo.Text.Trim)

            Me.bscCodigo.Datos = _
                    reglasProveedores.GetFiltradoPorCodigoTodos(codigo, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNroDoc_BuscadorSeleccion(ByVal sender As Object, ByVal e As Controles.BuscadorEventArgs) Handles bscCodigo.BuscadorSeleccion
        Try
            ' The returned row can be Nothing, and in that case the filter fields are left as they
            ' are.
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosProveedor(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Searches providers by the trimmed text typed in the name box; the grid is prepared first, as
    ''' in the code lookup.
    ''' </summary>
    Private Sub bscProveedor_BuscadorClick() Handles bscProveedor.BuscadorClick

        Try
            _publicos.PreparaGrillaProveedores(Me.bscProveedor)

            Dim reglasProveedores As New Proveedores
            Me.bscProveedor.Datos = _
                reglasProveedores.GetFiltradoPorNombre(Me.bscProveedor.Text.Trim)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscProveedor_BuscadorSeleccion(ByVal sender As Object, ByVal e As Controles.BuscadorEventArgs) Handles bscProveedor.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosProveedor(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The provider check runs first, so a single click reports at most one missing selection. Exit
    ''' Sub still passes through Finally, so the cursor is restored. If the query throws, the status
    ''' bar is set to zero records, because the grid may still hold an earlier result.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConsultar.Click

        Try
            ' The filter counts as unselected only when neither lookup box reports Selecciono, so
            ' a pick from either box is enough.
            If chbProveedor.Checked And (Not Me.bscCodigo.Selecciono And Not Me.bscProveedor.Selecciono) Then

                MessageBox.Show("ATENCION: Activo el filtro de Proveedor, Debe seleccionar uno.",
                                   Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.bscCodigo.Focus()

            Else
                If Me.chbPersona.Checked And (Not Me.bscNroDocPersona.Selecciono And Not Me.bscPersonaNombre.Selecciono) Then

                    MessageBox.Show("ATENCION: Activo el filtro de Persona, Debe seleccionar una.",
                        Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Me.bscNroDocPersona.Focus()
                    Exit Sub
                End If
                Me.Cursor = Cursors.WaitCursor
                CargaGrillaDetalle()
                ' With rows found, focus stays on Consultar so the query can be repeated. With
                ' none, the cursor is reset before the message so it does not spin during the
                ' dialog.
                If Me.ugDetalle.Rows.Count > 0 Then
                    Me.btnConsultar.Focus()

                Else
                    Me.Cursor = Cursors.Default
                    MessageBox.Show("NO hay registros que cumplan con la selección !!!",
                                    Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
            End If

        Catch ex As Exception
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds a header from the company name, the form caption and a filter summary, then sets up
    ''' the print document and opens a modeless preview. Nothing happens when the grid is empty.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click

        Try
            If ugDetalle.Rows.Count = 0 Then Exit Sub

            Dim infFiltros As String = String.Empty
            ' The provider part is added only when both the code and the name are filled, e.g.
            ' "Proveedor: <type> 123 - <name>"; the date part is always appended after it with " -
            ' ".
            If bscCodigo.Text.Length > 0 And bscProveedor.Text.Length > 0 Then
                If infFiltros.Length > 0 Then infFiltros += " - "
                infFiltros += "Proveedor: " & cmbTipoDoc.Text & " " & bscCodigo.Text & " - " & bscProveedor.Text
            End If

            If infFiltros.Length > 0 Then infFiltros += " - "
            infFiltros += "Rango de Fechas: desde el " & dtpIngreso.Text & " hasta el " & dtpEgreso.Text

            Dim titulo As String = Publicos.NombreEmpresa _
                       & Environment.NewLine & Environment.NewLine _
                       & Me.Text _
                       & Environment.NewLine & Environment.NewLine _
                       & infFiltros

            ' The preview is created inside the form's components container. Its Name is set
            ' twice, and the final value is the form caption.
            Dim c As New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            c.AutoSizeMode = AutoSizeMode.GrowAndShrink
            c.Name = "UltraPrintPreviewDialog1"
            c.Document = UltraGridPrintDocument1
            c.Name = Me.Text

            UltraGridPrintDocument1.Header.TextCenter = titulo
            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = DefaultableBoolean.True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' Margins are in hundredths of an inch: 0.2" on left, right and top, and 0.4" at the
            ' bottom to leave room for the footer.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            ' The left and centre footer text is fixed for the whole print run; the right side is
            ' set per page in PagePrinting.
            UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " & Usuario.Actual.Sucursal.Nombre
            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")

            ' Showing the preview as a child of the same MDI parent keeps it inside the main
            ' window instead of as a separate top-level form.
            c.MdiParent = Me.MdiParent

            c.Show()
            c.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#End Region
    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try

            ' The default file name comes from the form's Name; the format Excel97To2003 matches
            ' the .xls extension in the filter.
            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"

            If sfdExportar.ShowDialog() = DialogResult.OK Then
                ' A name made only of spaces is treated as no choice and nothing is written.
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
            ' Same flow as the Excel export, but the grid is written as PDF through the document
            ' exporter.
            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"

            If sfdExportar.ShowDialog() = DialogResult.OK Then
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                    UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, GridExportFileFormat.PDF)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before each page, so every page footer shows its own number, e.g. "Página: 3" on the
    ''' third page.
    ''' </summary>
    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        UltraGridPrintDocument1.Footer.TextRight = "Página: " & UltraGridPrintDocument1.PageNumber.ToString
    End Sub

#End Region

    ''' <summary>
    ''' Resets everything rather than querying again; the status then shows the count of the emptied
    ''' grid, normally "0 Registros".
    ''' </summary>
    Private Sub tsbRefrescar_Click(sender As System.Object, e As System.EventArgs) Handles tsbRefrescar.Click
        Try


            Me.Cursor = Cursors.WaitCursor
            RefrescarDatosGrilla()
            Me.tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString & " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the provider checkbox: enabling follows the box, and unchecking restores the default
    ''' person type and clears both texts, which makes the query skip the person filter.
    ''' </summary>
    Private Sub chbPersona_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbPersona.CheckedChanged
        Me.cmbTipoDocPersona.Enabled = Me.chbPersona.Checked
        Me.bscNroDocPersona.Enabled = Me.chbPersona.Checked
        Me.bscPersonaNombre.Enabled = Me.chbPersona.Checked

        If Me.chbPersona.Checked = False Then
            Me.cmbTipoDocPersona.Text = Publicos.TipoDocumentoPersona
            Me.bscNroDocPersona.Text = ""
            Me.bscPersonaNombre.Text = ""
        Else
            Me.bscNroDocPersona.Focus()

        End If
    End Sub

    ''' <summary>
    ''' The document type comes from the selected value of the person type combo, and a blank number
    ''' sends -1. Parse errors and lookup failures are shown as messages.
    ''' </summary>
    Private Sub bscNroDocPersona_BuscadorClick() Handles bscNroDocPersona.BuscadorClick
        Try
            Dim nroDoc As Long = -1

            Dim reglasPersonas As New SiCAP.Reglas.Personas

            _publicos.PreparaGrillaPersonas2(Me.bscNroDocPersona)

            If Me.bscNroDocPersona.Text.Trim.Length > 0 Then
                nroDoc = Long.Parse(Me.bscNroDocPersona.Text.Trim)
            End If

            Me.bscNroDocPersona.Datos = _
                    reglasPersonas.GetFiltradoPorTipoYNroDocumento( _
                    Me.cmbTipoDocPersona.SelectedValue.ToString, nroDoc, True)


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' A chosen person fills and locks the person filter; then focus moves to Consultar.
    ''' </summary>
    Private Sub bscNroDocPersona_BuscadorSeleccion(sender As Object, e As Controles.BuscadorEventArgs) Handles bscNroDocPersona.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosPersona(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Searches persons by the trimmed name text, after preparing the lookup grid.
    ''' </summary>
    Private Sub bscPersonaNombre_BuscadorClick() Handles bscPersonaNombre.BuscadorClick
        Try


            _publicos.PreparaGrillaPersonas2(Me.bscPersonaNombre)

            Dim reglasPersonas As New SiCAP.Reglas.Personas
            Me.bscPersonaNombre.Datos = _
                reglasPersonas.GetPorNombre(Me.bscPersonaNombre.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPersonaNombre_BuscadorSeleccion(sender As Object, e As Controles.BuscadorEventArgs) Handles bscPersonaNombre.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosPersona(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Metodos..."

    ''' <summary>
    ''' Copies type, number and name from the chosen row into the provider filter and disables those
    ''' controls, so the selection can't be edited by mistake; the column names must exist in the
    ''' lookup grid that PreparaGrillaProveedores set up.
    ''' </summary>
    Private Sub CargarDatosProveedor(ByVal dr As DataGridViewRow)
        bscProveedor.Text = dr.Cells("NombreProveedor").Value.ToString
        bscCodigo.Text = dr.Cells("NroDocProveedor").Value.ToString
        Me.cmbTipoDoc.Text = dr.Cells("TipoDocProveedor").Value.ToString
        bscProveedor.Enabled = False
        bscCodigo.Enabled = False
        Me.cmbTipoDoc.Enabled = False
    End Sub

    ''' <summary>
    ''' Unchecking the two boxes raises their CheckedChanged handlers, which clear the filter texts.
    ''' If a box was already unchecked, no event is raised, and its texts were already cleared the
    ''' last time it was unchecked.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()

        chbProveedor.Checked = False
        dtpIngreso.Value = DateTime.Today
        ' Sets the same end-of-day limit as the load defaults, 23:59:59 today, so records from the
        ' whole day fall in range.
        dtpEgreso.Value = DateTime.Today.Date.AddHours(23).AddMinutes(59).AddSeconds(59)
        chbPersona.Checked = False
        ' Only the rows are removed and the bound table is kept, so the grid layout and columns
        ' stay in place. The cast holds because CargaGrillaDetalle is the only code here that sets
        ' DataSource, and it always sets a DataTable.
        If ugDetalle.DataSource IsNot Nothing Then
            DirectCast(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Gathers the filters and runs the query. A filter is sent only when its type combo has a
    ''' selection and its number text is not empty; otherwise an empty type and 0 are passed. The
    ''' number texts are already empty whenever the checkboxes are off.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Dim reglasIngresoEgreso As New SiCAP.Reglas.IngresosEgresos

        Dim tipoDoc As String = String.Empty
        Dim nroDoc As Long = 0

        Dim nombreDoc As String = String.Empty
        Dim nroDocOperador As Long = 0

        Dim desde As Date = Nothing
        Dim hasta As Date = Nothing

        Dim nombreTipoAcceso As String = String.Empty
        Dim nombrePorteria As String = String.Empty

        Try
            If cmbTipoDoc.SelectedIndex >= 0 And bscCodigo.Text.Length > 0 Then
                tipoDoc = cmbTipoDoc.Text
                nroDoc = Long.Parse(bscCodigo.Text)
            End If

            If cmbTipoDocPersona.SelectedIndex >= 0 And bscNroDocPersona.Text.Length > 0 Then
                nombreDoc = cmbTipoDocPersona.Text
                nroDocOperador = Long.Parse(bscNroDocPersona.Text)
            End If

            desde = dtpIngreso.Value
            hasta = dtpEgreso.Value

            ' The argument order is dates, then the person type and number, then the provider type
            ' and number.
            Dim dt As DataTable = reglasIngresoEgreso.GetIngresoNoAutorizados(desde, hasta, nombreDoc, nroDocOperador, tipoDoc, nroDoc)

            ' Log text can span several lines; each break becomes " - " so every log shows on one
            ' grid line.
            For Each dr As DataRow In dt.Rows
                dr.Item("LogIngreso") = EliminarSaltosLinea(dr.Item("LogIngreso").ToString, " - ")
            Next

            ugDetalle.DataSource = dt


            ' Singular for exactly one row, e.g. "1 Registro", and plural otherwise, including "0
            ' Registros".
            If Me.ugDetalle.Rows.Count = 1 Then
                tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString & " Registro"
            Else
                tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString & " Registros"
            End If

        Catch ex As Exception
            ' Errors are rethrown so the caller shows them and does not check the row count of
            ' whatever the grid still holds.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' CrLf must be replaced before the single characters: "a" &amp; vbCrLf &amp; "b" becomes "a -
    ''' b". Replacing vbLf first would leave a stray vbCr, and that vbCr would then add a second
    ''' separator: "a -  - b".
    ''' </summary>
    Private Function EliminarSaltosLinea(ByVal texto As String, ByVal caracterReemplazar As String) As String
        '  Quitamos los saltos de línea y los sustituimos por caracter(es) definido(s) en caracterReemplazar.
        Dim t As String = Replace(Replace(Replace(texto, vbCrLf, caracterReemplazar), vbLf, caracterReemplazar), vbCr, caracterReemplazar)

        Return t
    End Function

    ''' <summary>
    ''' Copies type, number and name from the chosen row into the person filter and disables those
    ''' controls until the checkbox is turned off and on again.
    ''' </summary>
    Private Sub CargarDatosPersona(ByVal dr As DataGridViewRow)
        Me.cmbTipoDocPersona.Text = dr.Cells("TipoDocPersona").Value.ToString
        bscNroDocPersona.Text = dr.Cells("NroDocPersona").Value.ToString
        bscPersonaNombre.Text = dr.Cells("NombrePersona").Value.ToString

        bscPersonaNombre.Enabled = False
        bscNroDocPersona.Enabled = False
        Me.cmbTipoDocPersona.Enabled = False
    End Sub

#End Region

    ''' <summary>
    ''' Only the cell buttons in the column at index 41 react, and only on real rows (index not -1).
    ''' The record is loaded by its NumeroIngresoEgreso cell, and its fields become parameters of
    ''' the LogIngreso report. Errors inside are shown by the inner handler, whose Finally always
    ''' restores the cursor.
    ''' </summary>
    Private Sub ugDetalle_ClickCellButton(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles ugDetalle.ClickCellButton
        Try
            If e.Cell.Column.Index = 41 And Not e.Cell.Row.Index = -1 Then

                Try

                    Me.Cursor = Cursors.WaitCursor
                    Dim ie As SiCAP.Entidades.IngresoEgreso
                    Dim reglasIngresoEgreso As New SiCAP.Reglas.IngresosEgresos

                    ie = reglasIngresoEgreso.GetUno(Int64.Parse(Me.ugDetalle.Rows(e.Cell.Row.Index).Cells("NumeroIngresoEgreso").Value.ToString))

                    Dim pm As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
                    pm.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Publicos.NombreEmpresa))
                    pm.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreSucursal", Usuario.Actual.Sucursal.Nombre))
                    pm.Add(New Microsoft.Reporting.WinForms.ReportParameter("DiaIngreso", ie.FechaIngreso.ToString))
                    pm.Add(New Microsoft.Reporting.WinForms.ReportParameter("Persona", ie.TipoDocPersona & " " & ie.NroDocPersona & " - " & ie.NombrePersona))
                    pm.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogIngreso", ie.LogIngreso.ToString))
                    ' A missing provider name is sent as an empty string, so the Proveedor
                    ' parameter is always supplied.
                    If Not ie.NombreProveedor Is Nothing Then
                        pm.Add(New Microsoft.Reporting.WinForms.ReportParameter("Proveedor", ie.NombreProveedor.ToString))
                    Else
                        pm.Add(New Microsoft.Reporting.WinForms.ReportParameter("Proveedor", ""))
                    End If
                    pm.Add(New Microsoft.Reporting.WinForms.ReportParameter("Usuario", ie.IdUsuario))

                    Dim nombreLogo As String = Publicos.NombreLogo
                    Dim reglasParametrosImagenes As New ParametrosImagenes()
                    ' The report takes the logo as a file name, not an image, so the stored
                    ' company image is saved to the path in Publicos.NombreLogo.
                    Dim imagenLogo As Drawing.Image = reglasParametrosImagenes.GetValor(ParametroImagen.Parametros.Empresa)
                    If Not imagenLogo Is Nothing Then
                        imagenLogo.Save(nombreLogo)
                    Else
                        ' Si no existe la imagen del logo, le cargo una imagen cualquiera, _
                        '   porque el sistema falla sin parámetro
                        imagenLogo = My.Resources.add_32
                        imagenLogo.Save(nombreLogo)
                    End If
                    ' Once saved, the in-memory image is no longer needed; only the file path goes
                    ' to the report.
                    imagenLogo.Dispose()
                    pm.Add(New Microsoft.Reporting.WinForms.ReportParameter("Logo", nombreLogo))

                    ' The viewer is modal and disposed by Using when it closes; the cursor is
                    ' reset after it returns.
                    Using vistaPrevia As New VisorReportes("Brivitia.SiCAP.Win.LogIngreso.rdlc", pm, True)
                        vistaPrevia.Text = Me.Text
                        vistaPrevia.WindowState = FormWindowState.Maximized
                        vistaPrevia.ShowDialog()
                    End Using
                    Me.Cursor = Cursors.Default

                Catch ex As Exception
                    MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Finally
                    Me.Cursor = Cursors.Default
                End Try

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the same grid and toolbar button used by PreferenciasLeer in OnLoad; errors are left
    ''' to TryCatched.
    ''' </summary>
    Private Sub tsbPreferencias_Click(sender As System.Object, e As System.EventArgs) Handles tsbPreferencias.Click
        Me.TryCatched(
            Sub()
                PreferenciasCargar(Me.ugDetalle, Me.tsbPreferencias)
            End Sub)
    End Sub

End Class
End Namespace

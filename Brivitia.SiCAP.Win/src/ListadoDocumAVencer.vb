' Lists company documents due to expire within a date range, with optional filters for supplier,
' person and control-document type, and shows them in a two-level grid. OnLoad sets the defaults.
' The lookup boxes fetch candidates and fill the filter fields. btnConsultar checks the filters
' and then calls CargaGrillaDetalle, which fetches header rows, builds an id list from them,
' fetches the matching detail rows and binds both into dtsMaster_detalle through the "Estados"
' relation. The primeraCarga flag decides whether those tables are rebuilt or merged into.
' Refresh, print and export all work on that same grid.
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.SiCAP.Entidades
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Documents.Excel


Namespace Brivitia.SiCAP.Win
Public Class ListadoDocumAVencer

    Inherits BaseForm
    Private _publicosBrivitia As Brivitia.Win.Publicos
    Private _publicos As Publicos
    ''' <summary>
    ''' Shared across every query: holds the "Cabecera" and "detalle1" tables and the "Estados"
    ''' relation, and becomes the grid's data source after the first non-empty result.
    ''' </summary>
    Private dtsMaster_detalle As New DataSet
    ''' <summary>
    ''' Header rows returned by the last query, renamed to "Cabecera" before they enter the DataSet.
    ''' </summary>
    Private dtDetalle As DataTable
    ''' <summary>
    ''' Detail rows for the last query's header ids, renamed to "detalle1".
    ''' </summary>
    Private dtProduccionDetalle As DataTable
    ''' <summary>
    ''' Stays True until a query first returns rows. After that, later queries merge into the
    ''' existing tables instead of rebuilding the tables and the relation.
    ''' </summary>
    Dim primeraCarga As Boolean = True

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        Dim fecha As Date
        MyBase.OnLoad(e)
        Try
            _publicosBrivitia = New Brivitia.Win.Publicos
            _publicos = New Brivitia.SiCAP.Win.Publicos

            'Desde
            dtpDesde.Value = Date.Today

            'Hasta
            fecha = Date.Today
            ' Truncate to midnight and add 23:59:59, so a range that ends today includes the whole
            ' day. For example, today at midnight becomes today at 23:59:59.
            fecha = fecha.Date
            fecha = fecha.AddHours(23)
            fecha = fecha.AddMinutes(59)
            dtpHasta.Value = fecha.AddSeconds(59)

            'carga tipo documento proveedor
            _publicosBrivitia.CargaComboTipoDocumento(cmbTipoDoc, Brivitia.Entidades.Publicos.SiNoTodos.Si)

            'carga tipo documento de propietario
            _publicos.CargaComboTipoDocumento(cmbTipoDocPersona)
            ' Preselects the default person document type; chbPersona_CheckedChanged restores the
            ' same value when the person filter is turned off.
            cmbTipoDocPersona.SelectedValue = Publicos.TipoDocumentoPersona

            ' The supplier default is assigned only when the combo actually received items.
            If cmbTipoDoc.Items.Count > 0 Then
                cmbTipoDoc.Text = Publicos.TipoDocumentoProveedor
            End If

            'carga tipo documento
            _publicos.CargaComboTiposDocumentosControl(cmbTipoDocumentoControl)
            ' Starts with no control-document type selected; btnConsultar treats index -1 as
            ' "nothing chosen".
            cmbTipoDocumentoControl.SelectedIndex = -1


            ' Adds inline filter cells for the supplier name and control-document type columns of
            ' the grid.
            Ayudante.Grilla.AgregarFiltroEnLinea(ugDetalle, New String() {"NombreProveedor", "NombreTipoDocumentoControl"})

            ' Restores the saved grid layout tied to the preferences button.
            PreferenciasLeer(Me.ugDetalle, Me.tsbPreferencias)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' F5 runs the same reset as the refresh button: it clears the filters and the loaded rows.
    ''' </summary>
    Private Sub ListadoDocumAVencer_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' The supplier inputs are usable only while the filter is checked. Unchecking clears the code
    ''' and name, so CargaGrillaDetalle sees an empty code and sends no supplier filter.
    ''' </summary>
    Private Sub chbProveedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbProveedor.CheckedChanged
        cmbTipoDoc.Enabled = chbProveedor.Checked
        bscCodigo.Enabled = chbProveedor.Checked
        bscProveedor.Enabled = chbProveedor.Checked
        If chbProveedor.Checked = False Then
            cmbTipoDoc.Text = Publicos.TipoDocumentoProveedor
            bscCodigo.Text = ""
            bscProveedor.Text = ""

        Else
            bscCodigo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Supplier lookup by code. An empty box sends -1. Non-numeric text makes Int64.Parse throw,
    ''' and the catch shows that message.
    ''' </summary>
    Private Sub bscNroDoc_BuscadorClick() Handles bscCodigo.BuscadorClick
        Dim nroDocumento As Int64 = -1

        Try

            _publicos.PreparaGrillaProveedores(bscCodigo)
            Dim _db As New Brivitia.Reglas.Proveedores
            If bscCodigo.Text.Trim.Length > 0 Then
                nroDocumento = Int64.Parse(bscCodigo.Text.Trim)
            End If

            bscCodigo.Datos = _db.GetFiltradoPorCodigoTodos(nroDocumento, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' A chosen row fills the supplier fields and locks them, then moves focus to the query button.
    ''' </summary>
    Private Sub bscNroDoc_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigo.BuscadorSeleccion

        Try

            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosProveedor(e.FilaDevuelta)
                btnConsultar.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Supplier lookup by the trimmed name text.
    ''' </summary>
    Private Sub bscProveedor_BuscadorClick() Handles bscProveedor.BuscadorClick
        Try
            _publicos.PreparaGrillaProveedores(bscProveedor)
            Dim _db As New Brivitia.Reglas.Proveedores
            bscProveedor.Datos = _db.GetFiltradoPorNombre(bscProveedor.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscProveedor_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscProveedor.BuscadorSeleccion

        Try

            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosProveedor(e.FilaDevuelta)
                btnConsultar.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each checked filter must have a real selection before the query runs. A failed check focuses
    ''' the input to fix and stops there.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try

            If chbProveedor.Checked = True And bscCodigo.Selecciono = False And bscProveedor.Selecciono = False Then
                MessageBox.Show("ATENCION: Activo el filtro de Proveedor, Debe seleccionar uno.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscCodigo.Focus()
                Exit Sub
            End If
            If chbPersona.Checked = True And bscNroDocPersona.Selecciono = False And bscPersonaNombre.Selecciono = False Then
                MessageBox.Show("ATENCION: Activo el filtro de Persona, Debe seleccionar una.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscNroDocPersona.Focus()
                Exit Sub
            End If
            If chbTipoDocumentoControl.Checked = True And cmbTipoDocumentoControl.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: Activo el filtro de Tipo De Documento a controlar, Debe seleccionar uno.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbTipoDocumentoControl.Focus()
                Exit Sub
            End If

            ' The Finally block restores the cursor on every path, including the early Exit Sub.
            Me.Cursor = Cursors.WaitCursor

            Call CargaGrillaDetalle()

            ' CargaGrillaDetalle catches its own errors, so an empty grid here can mean no matches
            ' or a failed load; both paths end with the "no records" message.
            If Me.ugDetalle.Rows.Count > 0 Then
                Me.btnConsultar.Focus()
            Else
                Me.Cursor = Cursors.Default
                MessageBox.Show("NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Exit Sub
        Catch ex As Exception
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Checking preselects the first item, when one exists, so the validation in btnConsultar
    ''' passes by default. Unchecking returns the index to -1.
    ''' </summary>
    Private Sub chbTipoDocumentoControl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTipoDocumentoControl.CheckedChanged
        Try
            cmbTipoDocumentoControl.Enabled = chbTipoDocumentoControl.Checked
            If chbTipoDocumentoControl.Checked = False Then
                cmbTipoDocumentoControl.SelectedIndex = -1
            Else
                If cmbTipoDocumentoControl.Items.Count > 0 Then
                    cmbTipoDocumentoControl.SelectedIndex = 0
                End If
            End If
            cmbTipoDocumentoControl.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Person lookup by the selected document type and number. An empty number sends -1, and a
    ''' non-numeric number throws in Int64.Parse, which is caught below.
    ''' </summary>
    Private Sub bscNroDocPersona_BuscadorClick() Handles bscNroDocPersona.BuscadorClick
        Try

            Dim nroDocumento As Int64 = -1
            Dim _db As New Brivitia.SiCAP.Reglas.Personas
            _publicos.PreparaGrillaPersonas2(bscNroDocPersona)
            If bscNroDocPersona.Text.Trim.Length > 0 Then
                nroDocumento = Int64.Parse(bscNroDocPersona.Text.Trim)
            End If
            ' SelectedValue must be set, or ToString fails and the catch reports it.
            bscNroDocPersona.Datos = _db.GetFiltradoPorTipoYNroDocumento(cmbTipoDocPersona.SelectedValue.ToString, nroDocumento, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' A chosen row fills and locks the person fields.
    ''' </summary>
    Private Sub bscNroDocPersona_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDocPersona.BuscadorSeleccion
        Try

            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosPersona(e.FilaDevuelta)
                btnConsultar.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Person lookup by the trimmed name text.
    ''' </summary>
    Private Sub bscPersonaNombre_BuscadorClick() Handles bscPersonaNombre.BuscadorClick
        Try
            _publicos.PreparaGrillaPersonas2(bscPersonaNombre)
            Dim _db As New Brivitia.SiCAP.Reglas.Personas
            bscPersonaNombre.Datos = _db.GetPorNombre(bscPersonaNombre.Text.Trim)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same selection handling as the person number lookup.
    ''' </summary>
    Private Sub bscPersonaNombre_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPersonaNombre.BuscadorSeleccion

        Try

            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosPersona(e.FilaDevuelta)
                btnConsultar.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Expands or collapses every row, including the child detail rows under each header.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked = True Then
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If

    End Sub

    ''' <summary>
    ''' Builds a header from the active filters and opens a print preview of the grid; it does
    ''' nothing when the grid has no rows.
    ''' </summary>
    Private Sub tsbImprimir_Click(sender As System.Object, e As System.EventArgs) Handles tsbImprimir.Click
        Dim sbSubTitulo As String = String.Empty
        Dim sbTextoCentral As String = String.Empty
        Try

            If Me.ugDetalle.Rows.Count = 0 Then Exit Sub

            'subtitulo
            If bscCodigo.Text.Length > 0 And bscProveedor.Text.Length > 0 Then
                If sbSubTitulo.Length > 0 Then sbSubTitulo += " - "
                sbSubTitulo += "Proveedor: " & Me.cmbTipoDoc.Text & " " & bscCodigo.Text & " - " & bscProveedor.Text
            End If

            If Me.cmbTipoDocumentoControl.SelectedIndex <> -1 Then
                If sbSubTitulo.Length > 0 Then sbSubTitulo += " - "
                sbSubTitulo += "Tipo Documento Controlar: " & cmbTipoDocumentoControl.Text & "  "
            End If

            ' The date range is always added. With a control type "X" and no supplier, the
            ' subtitle reads "Tipo Documento Controlar: X  Rango de Fechas: desde el ... hasta el
            ' ...".
            sbSubTitulo += "Rango de Fechas: desde el " & Me.dtpDesde.Text & " hasta el " & Me.dtpHasta.Text

            'titulo
            sbTextoCentral = Publicos.NombreEmpresa + Environment.NewLine + Environment.NewLine + Me.Text + Environment.NewLine + Environment.NewLine + sbSubTitulo
            ' A new preview dialog is created on each click, registered with the form's components
            ' container.
            Dim _PrintPreviewDialog1 As New Infragistics.Win.Printing.UltraPrintPreviewDialog(components)

            _PrintPreviewDialog1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            _PrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
            _PrintPreviewDialog1.Document = Me.UltraGridPrintDocument1

            ' Overwrites the Name assigned two lines above with the form caption.
            _PrintPreviewDialog1.Name = Me.Text
            Me.UltraGridPrintDocument1.Header.TextCenter = sbTextoCentral
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            Me.UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            Me.UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " & Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre
            Me.UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")
            ' Shown as a non-modal MDI child next to this form, not as a blocking dialog.
            _PrintPreviewDialog1.MdiParent = Me.MdiParent
            _PrintPreviewDialog1.Show()
            _PrintPreviewDialog1.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Exports the grid as it is currently shown. The suggested file name comes from the form's
    ''' Name.
    ''' </summary>
    Private Sub tsmiAExcel_Click(sender As System.Object, e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"

            If sfdExportar.ShowDialog = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                ' Excel97To2003 matches the .xls extension set in the filter.
                Me.UltraGridExcelExporter1.Export(Me.ugDetalle, sfdExportar.FileName, WorkbookFormat.Excel97To2003)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' PDF export through the grid document exporter, with the same save-dialog flow as the Excel
    ''' export.
    ''' </summary>
    Private Sub tsmiAPDF_Click(sender As System.Object, e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"

            If sfdExportar.ShowDialog = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                Me.UltraGridDocumentExporter1.Export(Me.ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before each page prints, so the right side of the footer shows that page's number.
    ''' </summary>
    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As System.Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        UltraGridPrintDocument1.Footer.TextRight = "Página: " & UltraGridPrintDocument1.PageNumber.ToString
    End Sub


    ''' <summary>
    ''' After the reset the grid is empty, so the status text normally reads "0 Registros".
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            Call RefrescarDatosGrilla()

            tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString & " Registros"

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub chbPersona_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbPersona.CheckedChanged
        cmbTipoDocPersona.Enabled = chbPersona.Checked
        bscNroDocPersona.Enabled = chbPersona.Checked
        bscPersonaNombre.Enabled = chbPersona.Checked
        If chbPersona.Checked = False Then
            cmbTipoDocPersona.Text = Publicos.TipoDocumentoPersona
            bscNroDocPersona.Text = ""
            bscPersonaNombre.Text = ""
        Else
            bscNroDocPersona.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Expects a lookup row with NombreProveedor, NroDocProveedor and TipoDocProveedor cells. The
    ''' fields stay locked until chbProveedor is toggled, because its handler re-enables them.
    ''' </summary>
    Private Sub CargarDatosProveedor(ByVal dr As DataGridViewRow)
        bscProveedor.Text = dr.Cells("NombreProveedor").Value.ToString
        bscCodigo.Text = dr.Cells("NroDocProveedor").Value.ToString
        cmbTipoDoc.Text = dr.Cells("TipoDocProveedor").Value.ToString
        bscProveedor.Enabled = False
        bscCodigo.Enabled = False
        cmbTipoDoc.Enabled = False
    End Sub

    ''' <summary>
    ''' Resets the dates and filters and empties the loaded rows, without calling the query.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        Dim fecha As Date

        'Desde
        dtpDesde.Value = Date.Today

        'Hasta
        fecha = Date.Today
        fecha = fecha.Date
        fecha = fecha.AddHours(23)
        fecha = fecha.AddMinutes(59)
        dtpHasta.Value = fecha.AddSeconds(59)

        ' Unchecking fires each CheckedChanged handler, which clears its inputs, but only if the
        ' box was checked; an already unchecked box raises no event.
        chbProveedor.Checked = False
        chbPersona.Checked = False
        chbTipoDocumentoControl.Checked = False
        chbVencidos.Checked = False


        ' Only rows are cleared. The tables and the "Estados" relation stay, and primeraCarga
        ' stays False, so the next query merges into them. Clearing the parent table first works
        ' because the relation creates no constraints.
        If Me.ugDetalle.DataSource IsNot Nothing Then
            CType(ugDetalle.DataSource, DataSet).Tables("Cabecera").Rows.Clear()
            CType(ugDetalle.DataSource, DataSet).Tables("detalle1").Rows.Clear()
        End If
        chkExpandAll.Checked = False

        dtpDesde.Focus()
    End Sub

    ''' <summary>
    ''' Runs the query with the current filters and loads header and detail rows into
    ''' dtsMaster_detalle. An empty text or a 0 number means that filter is not applied.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Dim _db As New Brivitia.SiCAP.Reglas.DocumentosEmpresas

        Dim sTipoDocProveedor As String = String.Empty
        Dim nNroDocProveedor As Int64 = 0

        Dim sTipoDocPersona As String = String.Empty
        Dim nNroDocPersona As Int64 = 0

        Dim dtDesde As Date = Nothing
        Dim dtHasta As Date = Nothing

        Dim sTipoDocumentoControl As String = String.Empty

        Dim cadIdDocumentos As String = String.Empty

        Try
            ' The supplier filter is sent only when a document type is selected and a code is
            ' present.
            If cmbTipoDoc.SelectedIndex >= 0 And bscCodigo.Text.Length > 0 Then
                sTipoDocProveedor = cmbTipoDoc.Text
                nNroDocProveedor = Int64.Parse(bscCodigo.Text)
            End If
            If cmbTipoDocPersona.SelectedIndex >= 0 And bscNroDocPersona.Text.Length > 0 Then
                sTipoDocPersona = cmbTipoDocPersona.Text
                nNroDocPersona = Int64.Parse(bscNroDocPersona.Text)
            End If

            dtDesde = dtpDesde.Value
            dtHasta = dtpHasta.Value

            ' Reads the combo's Enabled state rather than the checkbox, since the two are kept in
            ' step by chbTipoDocumentoControl_CheckedChanged.
            If cmbTipoDocumentoControl.Enabled = True Then
                sTipoDocumentoControl = cmbTipoDocumentoControl.SelectedValue.ToString
            End If

            ' Old rows are removed before Merge, so a new result does not add to the previous one.
            If Me.ugDetalle.Rows.Count > 0 Then
                Me.dtsMaster_detalle.Tables("Cabecera").Rows.Clear()
                Me.dtsMaster_detalle.Tables("detalle1").Rows.Clear()
            End If
            dtDetalle = _db.GetDocumentosAVencer(dtDesde, dtHasta, _
                                                 sTipoDocProveedor, nNroDocProveedor, _
                                                 sTipoDocumentoControl, _
                                                 sTipoDocPersona, nNroDocPersona, _
                                                 chbVencidos.Checked, DateAndTime.Today)
            ' With no header rows, the grid is emptied and the method returns before the id list
            ' is built, so the Substring below always has text to trim.
            If dtDetalle.Rows.Count = 0 Then
                If ugDetalle.Rows.Count > 0 Then
                    CType(ugDetalle.DataSource, DataSet).Tables("Cabecera").Rows.Clear()
                    CType(ugDetalle.DataSource, DataSet).Tables("detalle1").Rows.Clear()
                End If
                tssRegistros.Text = "0 Registros"
                Exit Sub
            End If

            dtDetalle.TableName = "Cabecera"

            ' On the first load, any leftover table is dropped. The relation is removed first
            ' because a DataSet refuses to remove a table that a relation still references.
            If primeraCarga Then
                If Me.dtsMaster_detalle.Tables.Contains("Cabecera") Then
                    If Me.dtsMaster_detalle.Relations.Contains("Estados") Then
                        Me.dtsMaster_detalle.Relations.Remove("Estados")
                    End If
                    Me.dtsMaster_detalle.Tables.Remove("Cabecera")
                End If

                Me.dtsMaster_detalle.Tables.Add(dtDetalle)
            Else
                ' Later loads keep the existing table, binding and relation, and merge the new
                ' rows in.
                Me.dtsMaster_detalle.Tables("Cabecera").Merge(dtDetalle)
            End If

            ' Builds a quoted, comma-separated id list; ids 7 and 9 give "'7','9',", and the call
            ' below drops the trailing comma to send "'7','9'".
            For Each dr As DataRow In dtDetalle.Rows
                cadIdDocumentos += "'" & dr.Item("IdDocumentoEmpresa").ToString & "',"
            Next

            dtProduccionDetalle = _db.GetPorDocumentosEmpresasPersonas(cadIdDocumentos.Substring(0, cadIdDocumentos.Length - 1), _
                                                                       sTipoDocPersona, _
                                                                       nNroDocPersona, _
                                                                       chbVencidos.Checked, _
                                                                       DateAndTime.Today)
            dtProduccionDetalle.TableName = "detalle1"
            If primeraCarga Then
                If Me.dtsMaster_detalle.Tables.Contains("detalle1") Then
                    If Me.dtsMaster_detalle.Relations.Contains("Estados") Then
                        Me.dtsMaster_detalle.Relations.Remove("Estados")
                    End If
                    Me.dtsMaster_detalle.Tables.Remove("detalle1")
                End If

                Me.dtsMaster_detalle.Tables.Add(dtProduccionDetalle)

                ' Links each header to its detail rows by IdDocumentoEmpresa. With
                ' createConstraints False, detail ids need not match a header and header ids need
                ' not be unique.
                Dim relation As New DataRelation("Estados", _
                                                 Me.dtsMaster_detalle.Tables("Cabecera").Columns("IdDocumentoEmpresa"), _
                                                 Me.dtsMaster_detalle.Tables("detalle1").Columns("IdDocumentoEmpresa"), _
                                                 False)
                Me.dtsMaster_detalle.Relations.Add(relation)
            Else
                Me.dtsMaster_detalle.Tables("detalle1").Merge(dtProduccionDetalle)
            End If

            ' enlazar la grilla con el dataset
            ugDetalle.SetDataBinding(Me.dtsMaster_detalle, "Cabecera")

            ugDetalle.DataSource = Me.dtsMaster_detalle

            ' Set only after a successful bind, so an empty first result still rebuilds the tables
            ' on the next query.
            primeraCarga = False

            ' Band 1 exists only once the relation is in place, so formatting must follow the
            ' binding.
            FormatearGrillaBanda1()

            Me.chkExpandAll.Checked = False
            ' Singular wording for exactly one row, plural otherwise, including zero.
            If Me.ugDetalle.Rows.Count = 1 Then
                tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString & " Registro"
            Else
                tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString & " Registros"
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Hides every detail column and makes all of them read-only, then shows five chosen columns
    ''' with captions, widths and alignment.
    ''' </summary>
    Private Sub FormatearGrillaBanda1()
        Dim indiceColumna As Integer
        Dim bndDetalle As UltraGridBand = Me.ugDetalle.DisplayLayout.Bands(1)

        For Each c As UltraGridColumn In bndDetalle.Columns
            c.Hidden = True
            c.CellActivation = Activation.ActivateOnly
        Next

        indiceColumna = 0
        ' Each call passes the shared indiceColumna variable along with the caption, width,
        ' alignment and read-only activation for that column.
        Ayudante.Grilla.FormatearColumna(bndDetalle.Columns("TipoDocPersona"), "Tipo Doc.", indiceColumna, 50, Infragistics.Win.HAlign.Default, False, "", "", Activation.ActivateOnly, " ")
        Ayudante.Grilla.FormatearColumna(bndDetalle.Columns("NroDocPersona"), "Nro Doc.", indiceColumna, 60, Infragistics.Win.HAlign.Right, False, "", "", Activation.ActivateOnly, " ")
        Ayudante.Grilla.FormatearColumna(bndDetalle.Columns("NombrePersona"), "Nombre Persona", indiceColumna, 250, Infragistics.Win.HAlign.Default, False, "", "", Activation.ActivateOnly, " ")
        Ayudante.Grilla.FormatearColumna(bndDetalle.Columns("FechaVtoInduccSeguridad"), "Vto. Inducción", indiceColumna, 80, Infragistics.Win.HAlign.Center, False, "", "", Activation.ActivateOnly, " ")
        Ayudante.Grilla.FormatearColumna(bndDetalle.Columns("Observacion"), "Observación", indiceColumna, 150, Infragistics.Win.HAlign.Default, False, "", "", Activation.ActivateOnly, " ")
        bndDetalle = Nothing
    End Sub

    ''' <summary>
    ''' Expects a lookup row with TipoDocPersona, NroDocPersona and NombrePersona cells. It fills
    ''' and locks the person fields until chbPersona is toggled.
    ''' </summary>
    Private Sub CargarDatosPersona(ByVal dr As DataGridViewRow)
        cmbTipoDocPersona.Text = dr.Cells("TipoDocPersona").Value.ToString
        bscNroDocPersona.Text = dr.Cells("NroDocPersona").Value.ToString
        bscPersonaNombre.Text = dr.Cells("NombrePersona").Value.ToString
        bscPersonaNombre.Enabled = False
        bscNroDocPersona.Enabled = False
        cmbTipoDocPersona.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs PreferenciasCargar on the grid inside TryCatched, which wraps the lambda.
    ''' </summary>
    Private Sub tsbPreferencias_Click(sender As Object, e As EventArgs) Handles tsbPreferencias.Click
        Me.TryCatched(Sub()
                          PreferenciasCargar(Me.ugDetalle, Me.tsbPreferencias)
                          Exit Sub
                      End Sub)
    End Sub
End Class
End Namespace

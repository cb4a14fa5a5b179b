' Lists company documentation for one supplier over a date range, optionally narrowed to one
' person, in a two-level grid of document headers with their person rows. The supplier and person
' searchers fill and then lock the filter boxes, and the supplier id is kept in bscCodigoProv.Tag.
' The query button checks those filters and calls CargaGrillaDetalle. That method loads the header
' table, builds a quoted id list from it, and loads the detail rows. Both tables sit in one
' DataSet, joined by the "Estados" relation. primeraCarga decides whether the tables are replaced
' or merged. Insert, modify and delete rerun the query afterwards, and printing and export work
' from the bound grid.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.Win.Extensiones

Namespace Brivitia.SiCAP.Win
Partial Public Class DocumentacionEmpresas
    Inherits BaseForm

#Region "Campos"
    ''' <summary>
    ''' Created in OnLoad. Every searcher handler and the type combo depend on it, so those handlers
    ''' assume the form has loaded.
    ''' </summary>
    Private _publicos As Publicos
    Private _publicosBrivitia As Brivitia.Win.Publicos

    ''' <summary>
    ''' DataSet bound to ugDetalle for the life of the form. It holds "Cabecera" (documents) and
    ''' "detalle1" (persons), joined by the relation "Estados". Refrescar and CargaGrillaDetalle
    ''' clear its rows but keep its tables.
    ''' </summary>
    Private dtsMaster_detalle As New DataSet
    Private dtDetalle As DataTable
    Private dtProduccionDetalle As DataTable
    ''' <summary>
    ''' Stays True until the first query that returns rows. While True, that query adds the tables
    ''' and relation; later queries merge into the existing tables.
    ''' </summary>
    Private primeraCarga As Boolean = True

#End Region

#Region "Propiedades"

#End Region

#Region "Metodos"

#End Region

#Region "Eventos"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicos = New Publicos
            _publicosBrivitia = New Brivitia.Win.Publicos

            ' New Date(y, m, 1) gives midnight on the first day, so 15 March 10:00 becomes 1 March
            ' 00:00:00.
            dtpDesde.Value = New Date(dtpDesde.Value.Year, dtpDesde.Value.Month, 1)
            ' Adds one month and takes away one second, giving the last second of the same month:
            ' 1 April 00:00:00 minus one second is 31 March 23:59:59.
            dtpHasta.Value = dtpDesde.Value.AddMonths(1).AddSeconds(-1)

            ' The combo must be filled before its Text is set, so that the default type can match
            ' one of its items.
            _publicos.CargaComboTipoDocumento(cmbTipoDocPersona)
            cmbTipoDocPersona.Text = Publicos.TipoDocumentoPersona

            Brivitia.Win.Ayudante.Grilla.AgregarFiltroEnLinea(ugDetalle, "NombreTipoDocumentoControl")
            PreferenciasLeer(Me.ugDetalle, Me.tsbPreferencias)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Besides the button, the insert, modify and delete handlers call this to reload the grid
    ''' after a change.
    ''' </summary>
    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            chkExpandAll.Enabled = True
            ' Clearing the check raises CheckedChanged, which collapses the current rows before
            ' the reload.
            chkExpandAll.Checked = False

            ' Either searcher may have made the selection, because both go through
            ' CargarDatosProveedor.
            If bscCodigoProv.Selecciono = False And bscProveedor.Selecciono = False Then
                MessageBox.Show("ATENCION: Debe seleccionar el Proveedor.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscCodigoProv.Focus()
                Exit Sub
            End If

            If chbPersona.Checked = True And bscNroDocPersona.Selecciono = False And bscPersonaNombre.Selecciono = False Then
                MessageBox.Show("ATENCION: Debe seleccionar una Persona.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscNroDocPersona.Focus()
                Exit Sub
            End If

            CargaGrillaDetalle()

            ' CargaGrillaDetalle clears the bound tables when nothing matches, so a count of zero
            ' here means an empty result.
            If ugDetalle.Rows.Count > 0 Then
                btnConsultar.Focus()
            Else
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Insertion is still allowed with no documents. The modify and delete handlers
                ' return at once when the grid is empty.
                tsbInsertar.Enabled = True
                tsbModificar.Enabled = True
                tsbEliminar.Enabled = True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#Region "Proveedores"
    Private Sub bscNroDocProv_BuscadorClick() Handles bscCodigoProv.BuscadorClick
        ' -1 is sent when the code box is empty. Non-numeric text makes Long.Parse throw, and the
        ' catch shows the error.
        Dim nroDoc As Long = -1
        Try
            _publicos.PreparaGrillaProveedores(bscCodigoProv)
            Dim p As New Brivitia.Reglas.Proveedores
            If bscCodigoProv.Text.Trim.Length > 0 Then
                nroDoc = Long.Parse(bscCodigoProv.Text.Trim)
            End If
            bscCodigoProv.Datos = p.GetFiltradoPorCodigo(nroDoc, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Both supplier searchers share CargarDatosProveedor, so they leave the same state no matter
    ''' which one was used.
    ''' </summary>
    Private Sub bscNroDocProv_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoProv.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosProveedor(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscProveedorProv_BuscadorClick() Handles bscProveedor.BuscadorClick
        Try
            _publicos.PreparaGrillaProveedores(bscProveedor)
            Dim p As New Brivitia.Reglas.Proveedores
            bscProveedor.Datos = p.GetFiltradoPorNombre(bscProveedor.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscProveedorProv_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscProveedor.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosProveedor(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Call Refrescar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new document whose supplier is read by the code shown in bscCodigoProv.Text, not by
    ''' the id in Tag. An empty or non-numeric code makes CLng throw, and the catch reports it.
    ''' </summary>
    Private Sub tsbInsertar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbInsertar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim cant As Integer = ugDetalle.Rows.Count
            Dim den = New DocumentoEmpresa()

            den.Proveedor = New Brivitia.Reglas.Proveedores().GetUnoPorCodigo(CLng(bscCodigoProv.Text.ToString), Nothing)

            Dim frm = New AdministrarDocumentacion(den)
            frm.StateForm = StateForm.Insertar
            ' Modal. The query is rerun after the dialog closes, whatever result it returned.
            frm.ShowDialog()

            btnConsultar_Click(btnConsultar, New EventArgs)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The grid's active row can be a detail row, because "detalle1" carries IdDocumentoEmpresa
    ''' too. Either level therefore resolves to its document.
    ''' </summary>
    Private Sub tsbEliminar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbEliminar.Click
        If ugDetalle.Rows.Count = 0 Then Exit Sub
        Dim fila = ugDetalle.ActiveRow
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim r As New Brivitia.SiCAP.Reglas.DocumentosEmpresas()
            ' The document is fetched before the confirmation. If there is no active row, fila is
            ' Nothing, the call throws, and the catch shows the message.
            Dim obj = r.GetUno(Long.Parse(fila.Cells("IdDocumentoEmpresa").Value.ToString()))
            Dim r1 = MessageBox.Show("¿ Está Seguro de Eliminar el Documento Seleccionado ? ", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' Declining still leaves through Finally, which restores the cursor.
            If r1 <> Windows.Forms.DialogResult.Yes Then Exit Sub
            r.Borrar(obj)

            MessageBox.Show("¡¡¡ Documento Eliminado Exitosamente !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            btnConsultar_Click(btnConsultar, New EventArgs)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbModificar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbModificar.Click
        Try
            If ugDetalle.Rows.Count = 0 Then Return
            Dim fila = ugDetalle.ActiveRow
            Me.Cursor = Cursors.WaitCursor

            Dim den = New DocumentoEmpresa()

            ' Reads the id from the active row the same way as delete, and loads the stored
            ' document that the dialog will edit.
            den = New Brivitia.SiCAP.Reglas.DocumentosEmpresas().GetUno(Long.Parse(CType(fila.Cells("IdDocumentoEmpresa").Value, String)))

            Dim frm = New AdministrarDocumentacion(den)
            frm.StateForm = StateForm.Actualizar
            frm.ShowDialog()

            btnConsultar_Click(btnConsultar, New EventArgs)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub dgvDetalle_CellClick(sender As Object, e As DataGridViewCellEventArgs)
        Try
            ' RowIndex -1 is the header row, so only data cells in column 0 get through.
            If e.ColumnIndex = 0 And e.RowIndex <> -1 Then
                Try
                    Me.Cursor = Cursors.WaitCursor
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

    Private Sub ugDetalle_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        e.Layout.Override.BorderStyleSpecialRowSeparator = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        ' MultiBand shows each "Cabecera" row with its "detalle1" children through the relation.
        ' OutlookGroupBy adds the group-by area.
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.MultiBand
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    End Sub

    Private Sub ugDetalle_ClickCell(sender As Object, e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles ugDetalle.ClickCell
        Dim cant As Integer = ugDetalle.Rows.Count

    End Sub

    ''' <summary>
    ''' Expands or collapses every row so the person rows of all documents show or hide at once.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    Private Sub tsbImprimir_Click(sender As Object, e As EventArgs) Handles tsbImprimir.Click
        Try
            If ugDetalle.Rows.Count() = 0 Then
                Exit Sub
            End If

            Dim desc As String = String.Empty
            ' The supplier part is added only when both the code box and the name box have text.
            If bscCodigoProv.Text.Length > 0 And bscProveedor.Text.Length > 0 Then
                If desc.Length > 0 Then desc += " - "
                desc += "Proveedor: " & bscCodigoProv.Text & " - " & bscProveedor.Text
            End If
            ' The person part uses the searchers' selection flags, not the check box.
            If bscNroDocPersona.Selecciono = True Or bscPersonaNombre.Selecciono = True Then
                If desc.Length > 0 Then desc += " - "
                desc += "Persona: " & cmbTipoDocPersona.Text & " " & bscNroDocPersona.Text & " - " & bscPersonaNombre.Text
            End If
            ' The date range is always appended. With supplier code 120 named Norte, desc reads
            ' "Proveedor: 120 - Norte - Rango de Fechas: desde el … hasta el …".
            If desc.Length > 0 Then desc += " - "
            desc += "Rango de Fechas: desde el " & dtpDesde.Text & " hasta el " & dtpHasta.Text

            ' The centred header is the company name, a blank line, the form caption, a blank
            ' line, and then desc.
            Dim titulo =
                String.Concat(Publicos.NombreEmpresa, Environment.NewLine, Environment.NewLine,
                              Text, Environment.NewLine, Environment.NewLine,
                              desc)

            ' Passing components registers the preview with the form's container.
            Dim objReportPrev As New Infragistics.Win.Printing.UltraPrintPreviewDialog(components)

            objReportPrev.AutoSizeMode = AutoSizeMode.GrowAndShrink
            objReportPrev.Name = "UltraPrintPreviewDialog1"
            objReportPrev.Document = UltraGridPrintDocument1
            objReportPrev.Name = Text
            UltraGridPrintDocument1.Header.TextCenter = titulo
            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12.0F
            ' Margins are in hundredths of an inch, per System.Drawing.Printing.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            UltraGridPrintDocument1.DefaultPageSettings.Landscape = True

            ' footer
            UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " & Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre
            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")

            ' Opens as a non-modal child of the same MDI parent, so the form stays usable.
            objReportPrev.MdiParent = Me.MdiParent
            objReportPrev.Show()
            objReportPrev.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAExcel_Click(sender As Object, e As EventArgs) Handles tsmiAExcel.Click
        Try
            ' The suggested file name comes from the form's Name, not its caption. Cancelling or a
            ' blank name skips the export.
            sfdExportar.FileName = Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"

            If sfdExportar.ShowDialog = DialogResult.OK Then
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                    ' Exports what the grid shows, as an .xls workbook in the Excel 97–2003
                    ' format.
                    UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAPDF_Click(sender As Object, e As EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"

            If sfdExportar.ShowDialog = DialogResult.OK Then
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                    ' Exports the grid as shown to PDF.
                    UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before each page, so the right footer shows that page's number.
    ''' </summary>
    Private Sub UltraGridPrintDocument1_PagePrinting(sender As Object, e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        UltraGridPrintDocument1.Footer.TextRight = "Página: " & UltraGridPrintDocument1.PageNumber.ToString()
    End Sub

    Private Sub bscNroDocPersona_BuscadorClick() Handles bscNroDocPersona.BuscadorClick
        Try
            ' -1 is sent when the number box is empty. The type is taken from the combo's
            ' SelectedValue, not its text. If no value is selected, ToString throws and the catch
            ' reports it.
            Dim nroDoc As Long = -1
            Dim p As New Brivitia.SiCAP.Reglas.Personas

            _publicos.PreparaGrillaPersonas2(bscNroDocPersona)

            If bscNroDocPersona.Text.Trim.Length > 0 Then
                nroDoc = Long.Parse(bscNroDocPersona.Text.Trim)
            End If
            bscNroDocPersona.Datos = p.GetFiltradoPorTipoYNroDocumento(cmbTipoDocPersona.SelectedValue.ToString, nroDoc, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Both person searchers share CargarDatosPersona.
    ''' </summary>
    Private Sub bscNroDocPersona_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDocPersona.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosPersona(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPersonaNombre_BuscadorClick() Handles bscPersonaNombre.BuscadorClick
        Try
            _publicos.PreparaGrillaPersonas2(bscPersonaNombre)

            Dim p As New Brivitia.SiCAP.Reglas.Personas
            bscPersonaNombre.Datos = p.GetPorNombre(bscPersonaNombre.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPersonaNombre_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPersonaNombre.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosPersona(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Turning the filter on or off also re-enables any controls that CargarDatosPersona locked.
    ''' </summary>
    Private Sub chbPersona_CheckedChanged(sender As Object, e As EventArgs) Handles chbPersona.CheckedChanged
        cmbTipoDocPersona.Enabled = chbPersona.Checked
        bscNroDocPersona.Enabled = chbPersona.Checked
        bscPersonaNombre.Enabled = chbPersona.Checked

        ' Clearing the number box is what drops the person filter. CargaGrillaDetalle filters by
        ' person only when that box has text.
        If chbPersona.Checked = False Then
            cmbTipoDocPersona.Text = Publicos.TipoDocumentoPersona
            bscNroDocPersona.Text = ""
            bscPersonaNombre.Text = ""
        Else
            bscNroDocPersona.Focus()
        End If
    End Sub
#End Region

#Region "Funciones"

    ''' <summary>
    ''' Resets every filter, using the current month from Today rather than the picker's value as
    ''' OnLoad does. It empties the grid but keeps the tables, relation and primeraCarga, so the
    ''' next query merges.
    ''' </summary>
    Private Sub Refrescar()
        dtpDesde.Value = New Date(Today.Year, Today.Month, 1)
        dtpHasta.Value = dtpDesde.Value.AddMonths(1).AddSeconds(-1)
        rbtRango.Checked = True

        bscProveedor.Enabled = True
        bscCodigoProv.Enabled = True
        bscCodigoProv.Text = ""
        bscProveedor.Text = ""

        ' CheckedChanged fires only on a real change, so the next three lines reset the person
        ' boxes even when the check was already off.
        chbPersona.Checked = False
        cmbTipoDocPersona.Text = Publicos.TipoDocumentoPersona
        bscNroDocPersona.Text = ""
        bscPersonaNombre.Text = ""

        tsbInsertar.Enabled = False
        tsbModificar.Enabled = False
        tsbEliminar.Enabled = False

        ' DataSource is a DataSet only after CargaGrillaDetalle has bound it, and before that it
        ' is Nothing.
        If ugDetalle.DataSource IsNot Nothing Then
            CType(ugDetalle.DataSource, DataSet).Tables("Cabecera").Rows.Clear()
            CType(ugDetalle.DataSource, DataSet).Tables("detalle1").Rows.Clear()
        End If
        chkExpandAll.Checked = False

        dtpDesde.Focus()
    End Sub

    ''' <summary>
    ''' Reloads both grid levels from the current filters. Errors are shown here through ShowError
    ''' and are not rethrown, so the caller sees only the resulting row count.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Dim rnReglas As New Brivitia.SiCAP.Reglas.DocumentosEmpresas
        Try
            Dim codigos As String = String.Empty

            Dim idProveedor As Long = 0
            ' Tag holds IdProveedor, stored by CargarDatosProveedor. A non-numeric or empty Tag
            ' sends 0.
            If IsNumeric(bscCodigoProv.Tag) Then
                idProveedor = Long.Parse(bscCodigoProv.Tag.ToString)
            End If
            Dim tipoDoc As String = String.Empty
            Dim nroDoc As Long = 0
            ' The person filter applies only when a type is selected and the number box has text.
            ' Otherwise an empty type and 0 are sent. Non-numeric text makes Long.Parse throw.
            If cmbTipoDocPersona.SelectedIndex >= 0 And bscNroDocPersona.Text.Length > 0 Then
                tipoDoc = cmbTipoDocPersona.Text
                nroDoc = Long.Parse(bscNroDocPersona.Text)
            End If

            ' The old rows are cleared first, so the merge in later loads leaves only the new
            ' result.
            If ugDetalle.Rows.Count() > 0 Then
                dtsMaster_detalle.Tables("Cabecera").Rows.Clear()
                dtsMaster_detalle.Tables("detalle1").Rows.Clear()
            End If

            dtDetalle = rnReglas.GetDocumentosEmpresas(idProveedor, dtpDesde.Value, dtpHasta.Value, tipoDoc, nroDoc, rbtRango.Checked)

            ' No documents means the grid is emptied and the method ends. primeraCarga and the
            ' toolbar buttons are left unchanged.
            If dtDetalle.Rows.Count = 0 Then
                If ugDetalle.Rows.Count() > 0 Then
                    CType(ugDetalle.DataSource, DataSet).Tables("Cabecera").Rows.Clear()
                    CType(ugDetalle.DataSource, DataSet).Tables("detalle1").Rows.Clear()
                End If
                Exit Sub
            End If

            ' Renamed so it takes the place of, or merges into, the table the grid and Refrescar
            ' use by name.
            dtDetalle.TableName = "Cabecera"

            If primeraCarga = True Then
                If dtsMaster_detalle.Tables.Contains("Cabecera") Then
                    ' A table that belongs to a relation cannot be removed from a DataSet, so the
                    ' relation goes first.
                    If dtsMaster_detalle.Relations.Contains("Estados") Then
                        dtsMaster_detalle.Relations.Remove("Estados")
                    End If
                    dtsMaster_detalle.Tables.Remove("Cabecera")
                End If
                dtsMaster_detalle.Tables.Add(dtDetalle)
            Else
                dtsMaster_detalle.Tables("Cabecera").Merge(dtDetalle)
            End If

            ' Builds a quoted, comma-separated id list. Ids 7 and 12 give "'7','12',", and the
            ' Substring below cuts the last comma to give "'7','12'". The list is never empty,
            ' because at least one row got past the check above.
            For Each row As System.Data.DataRow In dtDetalle.Rows
                codigos += "'" & row.Item("IdDocumentoEmpresa").ToString() & "',"
            Next

            ' Uses the same person filter, so the detail rows match the person the headers were
            ' filtered by.
            dtProduccionDetalle = rnReglas.GetPorDocumentosEmpresasPersonas(codigos.Substring(0, codigos.Length - 1),
                                                                             tipoDoc, nroDoc, False, Nothing)

            dtProduccionDetalle.TableName = "detalle1"

            If primeraCarga = True Then
                If dtsMaster_detalle.Tables.Contains("detalle1") Then
                    If dtsMaster_detalle.Relations.Contains("Estados") Then
                        dtsMaster_detalle.Relations.Remove("Estados")
                    End If
                    dtsMaster_detalle.Tables.Remove("detalle1")
                End If
                dtsMaster_detalle.Tables.Add(dtProduccionDetalle)
                ' Links the tables on IdDocumentoEmpresa with constraints off, so detail rows
                ' without a header raise no error. This relation creates grid band 1, which
                ' FormatearGrilla needs.
                Dim rel As New DataRelation("Estados", dtsMaster_detalle.Tables("Cabecera").Columns("IdDocumentoEmpresa"),
                                            dtsMaster_detalle.Tables("detalle1").Columns("IdDocumentoEmpresa"), False)
                dtsMaster_detalle.Relations.Add(rel)
            Else
                dtsMaster_detalle.Tables("detalle1").Merge(dtProduccionDetalle)
            End If

            ' The grid is bound with "Cabecera" as the top level. DataSource is then set to the
            ' whole DataSet, which the DataSet casts in Refrescar and in the empty branch rely on.
            ugDetalle.SetDataBinding(dtsMaster_detalle, "Cabecera")
            ugDetalle.DataSource = dtsMaster_detalle
            ' Set only after a successful bind, so a failed first load is retried as a first load.
            primeraCarga = False
            FormatearGrilla()

            tsbInsertar.Enabled = True
            tsbModificar.Enabled = True
            tsbEliminar.Enabled = True

        Catch ex As Exception
            Me.ShowError(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Tag keeps the id used by the query and Text keeps the code used by insert. Both searchers
    ''' are locked until Refrescar enables them again. The searcher row must have these three
    ''' columns, or the cell lookup throws.
    ''' </summary>
    Private Sub CargarDatosProveedor(ByVal dr As DataGridViewRow)
        bscCodigoProv.Tag = dr.Cells("IdProveedor").Value.ToString
        bscCodigoProv.Text = dr.Cells("CodigoProveedor").Value.ToString
        bscProveedor.Text = dr.Cells("NombreProveedor").Value.ToString

        bscCodigoProv.Enabled = False
        bscProveedor.Enabled = False

        btnConsultar.Focus()
    End Sub

    Private Sub FormatearGrilla()
        Dim contador As Integer
        ' Band 1 is the "detalle1" level. It exists only after the "Estados" relation has been
        ' added.
        Dim band = ugDetalle.DisplayLayout.Bands(1)

        ' The width passed to FormatearColumna is passed twice more to AnchoMinimoMaximo for the
        ' columns that should not resize.
        Brivitia.Win.Ayudante.Grilla.AnchoMinimoMaximo(Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("TipoDocPersona"), "Tp Doc.", contador, 60, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " "), 60, 60)
        Brivitia.Win.Ayudante.Grilla.AnchoMinimoMaximo(Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("NroDocPersona"), "Nro Doc.", contador, 80, Infragistics.Win.HAlign.Right, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " "), 80, 80)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("NombrePersona"), "Nombre Persona", contador, 80, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("Direccion"), "Dirección", contador, 80, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
        Brivitia.Win.Ayudante.Grilla.AnchoMinimoMaximo(Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("IdLocalidad"), "C. P.", contador, 50, Infragistics.Win.HAlign.Right, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " "), 50, 50)
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("Telefono"), "Teléfono", contador, 80, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("Celular"), "Celular", contador, 80, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
        Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("IdAreaComun"), "Sector", contador, 80, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
        Brivitia.Win.Ayudante.Grilla.AnchoMinimoMaximo(Brivitia.Win.Ayudante.Grilla.FormatearColumna(band.Columns("FechaVtoInduccSeguridad"), "Vto. Inducción", contador, 100, Infragistics.Win.HAlign.Center, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " "), 100, 100)

        ' The detail query must return every column named here and above. A missing name makes the
        ' Columns lookup throw, and the catch in CargaGrillaDetalle reports it.
        band.Columns("IdDocumentoEmpresa").Hidden = True
        band.Columns("CorreoElectronico").Hidden = True
        band.Columns("FechaNacimiento").Hidden = True
        band.Columns("FechaAlta").Hidden = True
        band.Columns("Observacion").Hidden = True
        band.Columns("Foto").Hidden = True
        band.Columns("Activo").Hidden = True
        band.Columns("idTipoAcceso").Hidden = True
        band.Columns("TipoDocProveedor").Hidden = True
        band.Columns("NroDocProveedor").Hidden = True
        band.Columns("IdProveedor").Hidden = True

        band.Override.HeaderAppearance.BackColor = System.Drawing.Color.Aquamarine

    End Sub

    ''' <summary>
    ''' Fills the person boxes from the searcher row and locks them. Unchecking and rechecking
    ''' chbPersona enables them again.
    ''' </summary>
    Private Sub CargarDatosPersona(ByVal dr As DataGridViewRow)
        cmbTipoDocPersona.Text = dr.Cells("TipoDocPersona").Value.ToString
        bscNroDocPersona.Text = dr.Cells("NroDocPersona").Value.ToString
        bscPersonaNombre.Text = dr.Cells("NombrePersona").Value.ToString

        cmbTipoDocPersona.Enabled = False
        bscNroDocPersona.Enabled = False
        bscPersonaNombre.Enabled = False

        btnConsultar.Focus()
    End Sub

#End Region

#Region "Eventos MasterPage"

#End Region

    Private Sub tsbPreferencias_Click(sender As Object, e As EventArgs) Handles tsbPreferencias.Click
        Me.TryCatched(Sub()
                          Call PreferenciasCargar(Me.ugDetalle, Me.tsbPreferencias)
                      End Sub)
    End Sub
End Class
End Namespace

' Lists the documents recorded for one person within a date range, with actions to add, edit,
' delete, print and export them. The user first picks a person through either of two lookup
' controls, by document number or by name, and each lookup fills the same type, number and name
' fields through CargarDatosPersona. btnConsultar_Click then calls CargaGrillaDetalle, which binds
' the query result to ugDetalle and unlocks the edit buttons. The insert, modify and delete
' handlers open or change one record and then run btnConsultar_Click again, so the grid shows the
' change. Refrescar returns the form to its starting state and locks the edit buttons until the
' next query.
Imports Brivitia
Imports Brivitia.Entidades
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.SiCAP.Entidades
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace Brivitia.SiCAP.Win
Public Class DocumentacionPersonas

#Region " Declaraciones "
    ''' <summary>
    ''' Instance helper created in OnLoad and used by the lookup handlers to fill the document-type
    ''' combo and shape the lookup grids; TipoDocumentoPersona is read through the Publicos type
    ''' itself.
    ''' </summary>
    Private _publicos As Publicos
    Private _publicosBrivitia As Brivitia.Win.Publicos

    Private dtsMaster_detalle As New DataSet
    Private dtDetalle As DataTable
    Private dtProduccionDetalle As DataTable

    Private primeraCarga As Boolean = True
    Private dt As New DataTable

#End Region

#Region "Base Form"

    ''' <summary>
    ''' Sets dtpDesde to the first day of its current month and dtpHasta to the last second of that
    ''' month. For example, 17 March becomes 1 March 00:00:00, adding a month gives 1 April
    ''' 00:00:00, and taking one second away gives 31 March 23:59:59. February in a leap year ends
    ''' at 29 February 23:59:59.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            ' Both helpers are created here, so any handler that uses _publicos depends on OnLoad
            ' having run first.
            _publicos = New Publicos
            _publicosBrivitia = New Brivitia.Win.Publicos
            Dim start As New DateTime
            Dim ultimoDia As New DateTime
            With dtpDesde
                start = New DateTime(.Value.Year, .Value.Month, 1)
                .Value = start
            End With
            With dtpDesde
                ultimoDia = .Value.AddMonths(1)
                start = ultimoDia.AddSeconds(-1)
            End With
            dtpHasta.Value = start

            ' The combo must be filled before its Text is set, so that the default type can match
            ' one of the loaded items.
            _publicos.CargaComboTipoDocumento(cmbTipoDocPersona)
            cmbTipoDocPersona.Text = Publicos.TipoDocumentoPersona

            ' Adds an in-line filter row to the grid for the named column.
            Brivitia.Win.Ayudante.Grilla.AgregarFiltroEnLinea(ugDetalle, "NombreTipoDocumentoControl")

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Either lookup counts as a choice, so a person picked by name alone also passes the check.
    ''' CargaGrillaDetalle shows its own errors and does not pass them on, so the saved grid layout
    ''' is read even when loading fails.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try
            Cursor = Cursors.WaitCursor
            chkExpandAll.Enabled = True
            chkExpandAll.Checked = False

            If Not bscNroDocPersona.Selecciono And Not bscPersonaNombre.Selecciono Then
                MessageBox.Show("ATENCION: Debe seleccionar una Persona.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscNroDocPersona.Focus()
                Exit Sub
            End If

            CargaGrillaDetalle()
            MyBase.PreferenciasLeer(Me.ugDetalle, Me.tsbPreferencias)
            ' On an empty result the edit buttons are still enabled, so a first document can be
            ' inserted for the chosen person.
            If ugDetalle.Rows.Count > 0 Then
                btnConsultar.Focus()
            Else
                Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                tsbInsertar.Enabled = True
                tsbModificar.Enabled = True
                tsbEliminar.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Fills the number lookup with matching people. An empty box sends -1 as the number. Text that
    ''' is not a whole number makes Int64.Parse throw, and the error is shown as a message instead
    ''' of running the search.
    ''' </summary>
    Private Sub bscNroDocPersona_BuscadorClick() Handles bscNroDocPersona.BuscadorClick
        Dim _numero As Int64 = -1

        Try
            _publicos.PreparaGrillaPersonas2(Me.bscNroDocPersona)
            Dim mPer As New Brivitia.SiCAP.Reglas.Personas

            If bscNroDocPersona.Text.Trim.Length > 0 Then
                _numero = Int64.Parse(Me.bscNroDocPersona.Text.Trim)
            End If

            bscNroDocPersona.Datos = mPer.GetFiltradoPorTipoYNroDocumento(cmbTipoDocPersona.Text, _numero, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Runs only when the user actually returns a row; closing the lookup without a choice leaves
    ''' the fields as they were.
    ''' </summary>
    Private Sub bscNroDocPersona_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDocPersona.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarDatosPersona(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Cursor = Cursors.WaitCursor
            Refrescar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Builds a new DocumentoPersona that is already tied to the chosen person and opens the editor
    ''' in insert mode. Long.Parse needs a number in bscNroDocPersona, which a lookup selection
    ''' provides. Any parse or lookup error is shown by the Catch block.
    ''' </summary>
    Private Sub tsbInsertar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbInsertar.Click
        Try
            Cursor = Cursors.WaitCursor
            ' This row count is read but not used later.
            Dim id As Integer = ugDetalle.Rows.Count

            Dim docPersona As New Brivitia.SiCAP.Entidades.DocumentoPersona
            docPersona.Persona = New Reglas.Personas().GetUno(cmbTipoDocPersona.Text, Long.Parse(bscNroDocPersona.Text.ToString))

            Dim f As New AdministrarPersonas(docPersona)
            f.StateForm = StateForm.Insertar
            f.ShowDialog()
            ' ShowDialog blocks, so the query runs again only after the editor closes, whether or
            ' not anything was saved.
            btnConsultar_Click(btnConsultar, New System.EventArgs())
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Reads the IdDocumentoPersona key from the active grid row and loads the full entity before
    ''' asking for confirmation. A failed lookup therefore shows its error without ever showing the
    ''' question.
    ''' </summary>
    Private Sub tsbEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbEliminar.Click
        Dim ugRow As UltraGridRow
        If ugDetalle.Rows.Count = 0 Then
            Exit Sub
        End If
        ugRow = ugDetalle.ActiveRow

        Try
            Cursor = Cursors.WaitCursor
            Dim daDocumentoPersona As New Brivitia.SiCAP.Reglas.DocumentosPersonas
            Dim eDocPer As Brivitia.SiCAP.Entidades.DocumentoPersona
            eDocPer = daDocumentoPersona.GetUno(Long.Parse(ugRow.Cells("IdDocumentoPersona").Value.ToString))

            ' The default button is No (Button2), so pressing Enter does not delete.
            Dim result As Int16 = MessageBox.Show("¿ Está Seguro de Eliminar el Documento Seleccionado ? ", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' Returning here still runs the Finally block, so the cursor is reset.
            If result <> DialogResult.Yes Then Exit Sub
            daDocumentoPersona.Borrar(eDocPer)

            MessageBox.Show("¡¡¡ Documento Eliminado Exitosamente !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Runs the query again so that the deleted row leaves the grid.
            btnConsultar_Click(btnConsultar, New System.EventArgs())
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


    ''' <summary>
    ''' Loads the row's entity by its IdDocumentoPersona key and opens the same editor as insert,
    ''' this time in update mode.
    ''' </summary>
    Private Sub tsbModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbModificar.Click
        Dim ugRow As UltraGridRow

        Try
            If ugDetalle.Rows.Count = 0 Then
                Exit Sub
            End If
            ugRow = ugDetalle.ActiveRow
            Cursor = Cursors.WaitCursor

            Dim eDocPer As New Brivitia.SiCAP.Entidades.DocumentoPersona
            ' The entity created on the line above is replaced by this result, so only the loaded
            ' copy reaches the editor.
            eDocPer = New Brivitia.SiCAP.Reglas.DocumentosPersonas().GetUno(Long.Parse(ugRow.Cells("IdDocumentoPersona").Value.ToString))
            Dim f As New AdministrarPersonas(eDocPer)
            f.StateForm = StateForm.Actualizar
            f.ShowDialog()
            Me.btnConsultar_Click(btnConsultar, New System.EventArgs)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub dgvDetalle_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Try
            If e.ColumnIndex = 0 And e.RowIndex <> -1 Then
                Try
                    Cursor = Cursors.WaitCursor
                Catch ex As Exception
                    MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Finally
                    Cursor = Cursors.Default
                End Try
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub ugDetalle_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        e.Layout.Override.BorderStyleSpecialRowSeparator = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        ' MultiBand with the OutlookGroupBy style lets the user drag columns into a group-by area;
        ' chkExpandAll then opens or closes those groups.
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.MultiBand
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    End Sub

    Private Sub ugDetalle_ClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles ugDetalle.ClickCell
        Dim cantidadRegistros As Integer
        cantidadRegistros = ugDetalle.Rows.Count
    End Sub

    Private Sub chkExpandAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            ' The True argument applies the expand or collapse to nested child rows as well as to
            ' the top-level rows.
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub


    ''' <summary>
    ''' Builds a page header from the company name, the form title and a subtitle, then shows a
    ''' print preview of the grid. For example, with a person chosen the subtitle reads "Persona:
    ''' &lt;type&gt; &lt;number&gt; - &lt;name&gt; - Rango de Fechas: desde el &lt;from&gt; hasta el
    ''' &lt;to&gt;"; with no person chosen, only the date-range part is used.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click

        Try
            If ugDetalle.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim subTitulo As String = String.Empty
            If bscNroDocPersona.Selecciono Or bscPersonaNombre.Selecciono Then
                If subTitulo.Length > 0 Then
                    subTitulo = subTitulo & " - "
                End If
                subTitulo = subTitulo & "Persona: " & cmbTipoDocPersona.Text & " " & bscNroDocPersona.Text & " - " & bscPersonaNombre.Text
            End If

            If subTitulo.Length > 0 Then
                subTitulo = subTitulo & " - "
            End If
            subTitulo &= "Rango de Fechas: desde el " & dtpDesde.Text & " hasta el " & dtpHasta.Text
            Dim strCabecera As String = Publicos.NombreEmpresa & Environment.NewLine _
                & Environment.NewLine & Me.Text _
                & Environment.NewLine & Environment.NewLine & subTitulo
            Dim mUltraPrintPreviewDialog As Infragistics.Win.Printing.UltraPrintPreviewDialog
            ' Passing Me.components ties the preview dialog to the form's component container.
            mUltraPrintPreviewDialog = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            mUltraPrintPreviewDialog.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            mUltraPrintPreviewDialog.Name = "UltraPrintPreviewDialog1"
            mUltraPrintPreviewDialog.Document = Me.UltraGridPrintDocument1
            ' This Name replaces the one set two lines above.
            mUltraPrintPreviewDialog.Name = Me.Text

            Me.UltraGridPrintDocument1.Header.TextCenter = strCabecera

            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            ' Margins are given in hundredths of an inch, and the bottom margin is twice the
            ' others to leave room for the footer.
            Me.UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            Me.UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " & Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre
            Me.UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")

            ' Shown as a non-modal MDI child, so the user can go back to the grid while the
            ' preview stays open.
            mUltraPrintPreviewDialog.MdiParent = Me.MdiParent
            mUltraPrintPreviewDialog.Show()
            mUltraPrintPreviewDialog.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Offers a file name based on the form's Name and writes the grid in the legacy .xls format
    ''' (Excel97To2003). The check on the trimmed name skips the export when the chosen name is
    ''' blank.
    ''' </summary>
    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            Me.sfdExportar.FileName = Me.Name & ".xls"
            Me.sfdExportar.Filter = "Archivos excel|*.xls"
            If Me.sfdExportar.ShowDialog = DialogResult.OK AndAlso Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim) Then
                Me.UltraGridExcelExporter1.Export(Me.ugDetalle, Me.sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the Excel export, but uses the document exporter to write a PDF of the grid.
    ''' </summary>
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


    ''' <summary>
    ''' Runs for each page before it is printed, so the right footer always shows that page's own
    ''' number.
    ''' </summary>
    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As System.Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        Me.UltraGridPrintDocument1.Footer.TextRight = "Página: " & Me.UltraGridPrintDocument1.PageNumber.ToString
    End Sub


    ''' <summary>
    ''' Fills the name lookup using the trimmed text as the search value. It uses the same grid
    ''' setup as the number lookup, so a selection from either one has the columns that
    ''' CargarDatosPersona reads.
    ''' </summary>
    Private Sub bscPersonaNombre_BuscadorClick() Handles bscPersonaNombre.BuscadorClick
        Try
            _publicos.PreparaGrillaPersonas2(Me.bscPersonaNombre)
            Dim mPer As New Brivitia.SiCAP.Reglas.Personas
            bscPersonaNombre.Datos = mPer.GetPorNombre(bscPersonaNombre.Text.Trim)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPersonaNombre_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPersonaNombre.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarDatosPersona(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


#End Region

#Region "Metodos Privados"

    ''' <summary>
    ''' Resets the dates to the current month of dtpDesde using the same steps as OnLoad, selects
    ''' the range query, unlocks and clears the person fields, and locks the edit buttons until the
    ''' next successful query.
    ''' </summary>
    Private Sub Refrescar()
        Dim start As New DateTime
        Dim ultimoDia As New DateTime

        With dtpDesde
            start = New DateTime(.Value.Year, .Value.Month, 1)
            .Value = start
        End With

        With dtpDesde
            ultimoDia = .Value.AddMonths(1)
            start = ultimoDia.AddSeconds(-1)
        End With
        dtpHasta.Value = start

        rbtRango.Checked = True
        bscPersonaNombre.Enabled = True
        bscNroDocPersona.Enabled = True
        cmbTipoDocPersona.Enabled = True

        cmbTipoDocPersona.Text = Publicos.TipoDocumentoPersona
        bscNroDocPersona.Text = ""
        bscPersonaNombre.Text = ""

        cmbTipoDocPersona.Text = Publicos.TipoDocumentoPersona
        bscNroDocPersona.Text = ""
        bscPersonaNombre.Text = ""

        tsbInsertar.Enabled = False
        tsbModificar.Enabled = False
        tsbEliminar.Enabled = False

        ' Clears the rows of the bound DataTable but keeps the binding and the column layout. The
        ' cast holds because CargaGrillaDetalle only ever binds a DataTable.
        If ugDetalle.DataSource IsNot Nothing Then
            CType(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

        chkExpandAll.Checked = False
        dtpDesde.Focus()
    End Sub

    ''' <summary>
    ''' When a document type is chosen and a number is entered, the search is limited to that
    ''' person; otherwise it is sent with an empty type and number 0. rbtRango chooses which of the
    ''' two queries supplies dtDetalle. Any error, including one from FormatearGrilla, is shown here
    ''' and leaves the edit buttons as they were.
    ''' </summary>
    Private Sub CargaGrillaDetalle()

        Dim mDoc As New Brivitia.SiCAP.Reglas.DocumentosPersonas()

        Dim tipoDocPer As String = String.Empty
        Dim nroDocPer As Long = 0
        Dim desde As DateTime = DateTime.MinValue
        Dim hasta As DateTime = DateTime.MinValue
        Try
            desde = Me.dtpDesde.Value
            hasta = Me.dtpHasta.Value

            If Me.cmbTipoDocPersona.SelectedIndex >= 0 And Me.bscNroDocPersona.Text.Length > 0 Then
                tipoDocPer = Me.cmbTipoDocPersona.Text
                nroDocPer = Long.Parse(Me.bscNroDocPersona.Text)
            End If

            If rbtRango.Checked Then
                Me.dtDetalle = mDoc.GetDocumentosPersonasRango(desde, hasta, tipoDocPer, nroDocPer)
            Else
                Me.dtDetalle = mDoc.GetDocumentosPersonas(desde, hasta, tipoDocPer, nroDocPer)
            End If

            ' Binding a new table replaces the grid's rows and brings back the default column
            ' layout, so FormatearGrilla has to run after every bind.
            ugDetalle.DataSource = dtDetalle

            FormatearGrilla()

            tsbInsertar.Enabled = True
            tsbModificar.Enabled = True
            tsbEliminar.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Changes the header of the key column and hides the person columns, which repeat the chosen
    ''' person on every row. Each named column must exist in the result, or the indexer throws.
    ''' </summary>
    Private Sub FormatearGrilla()

        Dim band As UltraGridBand = ugDetalle.DisplayLayout.Bands(0)

        With band
            .Columns("IdDocumentoPersona").Header.Caption = "Nro"
            .Columns("TipoDocPersona").Hidden = True
            .Columns("NroDocPersona").Hidden = True
        End With

    End Sub

    ''' <summary>
    ''' Copies the type, number and name from the selected lookup row and then locks all three
    ''' inputs, so later queries and inserts keep using this person until Refrescar unlocks them.
    ''' </summary>
    Private Sub CargarDatosPersona(ByVal dr As System.Windows.Forms.DataGridViewRow)
        cmbTipoDocPersona.Text = dr.Cells("TipoDocPersona").Value.ToString
        bscNroDocPersona.Text = dr.Cells("NroDocPersona").Value.ToString
        bscPersonaNombre.Text = dr.Cells("NombrePersona").Value.ToString
        cmbTipoDocPersona.Enabled = False
        bscNroDocPersona.Enabled = False
        bscPersonaNombre.Enabled = False
        btnConsultar.Focus()
    End Sub

    Private Sub tsbPreferencias_Click(sender As Object, e As System.EventArgs) Handles tsbPreferencias.Click
        ' The call to MyBase.PreferenciasCargar is wrapped in a lambda so it runs through the
        ' TryCatched helper instead of a local Try block.
        Brivitia.Win.Extensiones.FormExtensions.TryCatched(Me, Sub() MyBase.PreferenciasCargar(Me.ugDetalle, Me.tsbPreferencias))
    End Sub

#End Region


End Class
End Namespace

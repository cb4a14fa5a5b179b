' Lets an operator pick one person, list that person's identification cards within a date range,
' and add, change or remove cards. A person is found through either of two search boxes (by
' document number or by name). Both call CargarDatosPersona, which fills the person fields and
' locks them until Refrescar unlocks them. btnConsultar_Click checks the selection and dates,
' reloads ugDetalle through CargaGrillaDetalle, then reapplies the column titles captured once at
' load in _tit. Insert, modify and delete open AdministrarTarjetas or call the rules layer, then
' re-run the query by clicking btnConsultar in code; the grid can also be previewed for printing
' or exported to Excel or PDF.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.Entidades
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing

Namespace Brivitia.SiCAP.Win
Public Class AsociacionTarjetaTemporales
    Inherits BaseForm

#Region "Variables"
    Private _publicos As Publicos
    Private _publicosBrivitia As Brivitia.Win.Publicos
    Private dtsMaster_detalle As New DataSet
    Private dtDetalle, dtProduccionDetalle As DataTable
    Private primeraCarga As Boolean = True
    Private dt As New DataTable
    ''' <summary>
    ''' Column titles read from the grid's visible columns in OnLoad, before any query; they are
    ''' reapplied after every reload because each query binds a new DataTable.
    ''' </summary>
    Private _tit As Dictionary(Of String, String)
#End Region

#Region "Eventos del Formulario"

    ''' <summary>
    ''' The order matters: _publicos must exist before the combo is filled, and _tit must be filled
    ''' before FormatearGrillaEnviar uses it; any failure is shown in a message box and the form
    ''' stays open.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try

            ' Creo una nueva instancia de Publicos
            _publicos = New Publicos()
            _publicosBrivitia = New Brivitia.Win.Publicos

            'CARGA COMBO TIPO DE DOCUMENTO
            _publicos.CargaComboTipoDocumento(Me.cmbTipoDocPersona)

            ' Refresco la grilla
            Me.Refrescar()

            ' Obtengo titulos de columnas
            _tit = Me.GetColumnasVisiblesGrilla(Me.ugDetalle)
            Me.FormatearGrillaEnviar()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Eventos de CONSULTA"

#Region "Eventos de CONSULTA"

    ''' <summary>
    ''' Checks that a person is selected in either search box and that the range is not reversed,
    ''' then reloads the grid and sets the toolbar: insert is enabled either way, modify and delete
    ''' only when rows came back.
    ''' </summary>
    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            Me.chkExpandAll.Enabled = True
            ' Unchecking raises chkExpandAll_CheckedChanged, so the current rows are collapsed
            ' before the new data is bound.
            Me.chkExpandAll.Checked = False
            If (Not Me.bscNroDocPersona.Selecciono) And (Not Me.bscPersonaNombre.Selecciono) Then
                MessageBox.Show("ATENCION: Debe seleccionar una Persona.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.bscNroDocPersona.Focus()
                Return
            End If

            ' Full date-time values are compared, so equal from and to values pass.
            If Me.dtpDesde.Value > Me.dtpHasta.Value Then
                MessageBox.Show("ATENCION: La fecha hasta no puede ser menor a la fecha desde", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.bscNroDocPersona.Focus()
                Return
            End If


            Me.CargaGrillaDetalle()

            ' CargaGrillaDetalle binds a fresh table, which is why the saved titles are applied
            ' again right after it.
            Me.FormatearGrillaEnviar()
            If Me.ugDetalle.Rows.Count > 0 Then
                Me.tsbInsertar.Enabled = True
                Me.tsbModificar.Enabled = True
                Me.tsbEliminar.Enabled = True

                Me.btnConsultar.Focus()
            Else
                ' Restored before the message box so the box is not shown under a wait cursor;
                ' Finally sets it again anyway.
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.tsbInsertar.Enabled = True
                Me.tsbModificar.Enabled = False
                Me.tsbEliminar.Enabled = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region
#End Region

#Region "Accesorios CEDULA"

    ' Hace una búsqueda de Propietario por el criterio ingresado en el control de búsqueda (NÚMERO DE DOCUMENTO)
    Private Sub bscNroDocPersona_BuscadorClick() Handles bscNroDocPersona.BuscadorClick
        ' Stays -1 when the box is empty and is passed to the search that way; text that is not a
        ' whole number makes Int64.Parse throw, and the error is shown instead of searching.
        Dim nrodoc As Int64 = -1
        Try
            ' Preparo las columnas de la grilla del buscador
            _publicos.PreparaGrillaPersonas2(Me.bscNroDocPersona)

            Dim c As New Brivitia.SiCAP.Reglas.Personas()

            If Me.bscNroDocPersona.Text.Trim.Length > 0 Then nrodoc = Int64.Parse(Me.bscNroDocPersona.Text.Trim())

            ' Hago la Búsqueda
            Me.bscNroDocPersona.Datos = c.GetFiltradoPorTipoYNroDocumento(Me.cmbTipoDocPersona.Text, nrodoc, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ' Click de la grilla del buscador (se ha elegido una Persona)
    Private Sub bscNroDocPersona_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDocPersona.BuscadorSeleccion
        Try
            ' Recupero los datos de la persona
            If Not e.FilaDevuelta Is Nothing Then
                ' A null FilaDevuelta means no row came back, and the current selection is left as
                ' it was.
                CargarDatosPersona(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Métodos ABMC"

    ' Actualiza los datos de la Grilla del formulario de selección.
    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.Refrescar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Close()
    End Sub

    ' INSERT
    Private Sub tsbInsertar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbInsertar.Click
        Try
            ' Same person check as the query; the document number parsed below comes from
            ' bscNroDocPersona, which CargarDatosPersona fills even when the person was found by
            ' name.
            If (Not Me.bscNroDocPersona.Selecciono) And (Not Me.bscPersonaNombre.Selecciono) Then
                MessageBox.Show("ATENCION: Debe seleccionar una Persona.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.bscNroDocPersona.Focus()
                Return
            End If

            Me.Cursor = Cursors.WaitCursor

            ' The new card starts valid for today only: FechaValidaDesde is today at 00:00:00, and
            ' FechaValidaHasta is today plus one day minus one second, which is 23:59:59 of the
            ' same day.
            Dim objeto_insertar As New Brivitia.SiCAP.Entidades.PersonasTarjetas() With {
                    .TipoDocPersona = Me.cmbTipoDocPersona.Text,
                    .NroDocPersona = Int64.Parse(Me.bscNroDocPersona.Text.ToString),
                    .FechaValidaDesde = Today,
                    .FechaValidaHasta = Today.AddDays(1).AddSeconds(-1)
                }
            ' The dialog is modal and disposed by Using; the grid is queried again after it
            ' closes, whatever the user did in it.
            Using f As New AdministrarTarjetas(objeto_insertar)
                f.StateForm = StateForm.Insertar
                f.ShowDialog()
            End Using

            'Actualizo los datos de la grilla.
            Me.btnConsultar.PerformClick()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    'UPDATE
    Private Sub tsbModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbModificar.Click
        Try
            If Me.ugDetalle.Rows.Count = 0 Then Return
            Dim _selected As UltraGridRow = Me.ugDetalle.ActiveRow
            Me.Cursor = Cursors.WaitCursor
            ' The active row's four key cells (document type, number, card id, valid-from date)
            ' select the record, and GetUno reads it again so the dialog edits stored data rather
            ' than the grid copy.
            Dim _o As Brivitia.SiCAP.Entidades.PersonasTarjetas = (New Brivitia.SiCAP.Reglas.PersonasTarjetas()).GetUno( _
                                _selected.Cells("TipoDocPersona").Value.ToString, _
                                Int64.Parse(_selected.Cells("NroDocPersona").Value.ToString), _
                                _selected.Cells("IdTarjetaIdentificacion").Value.ToString, _
                                DateTime.Parse(_selected.Cells("FechaValidaDesde").Value.ToString))
            Using f As New AdministrarTarjetas(_o)
                f.StateForm = StateForm.Actualizar
                f.ShowDialog()
            End Using
            'Actualizo los datos de la grilla.
            Me.btnConsultar.PerformClick()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    'DELETE
    Private Sub tsbEliminar_Click(sender As Object, e As EventArgs) Handles tsbEliminar.Click
        ' The confirmation defaults to No (Button2), so pressing Enter cancels the delete.
        If Me.ugDetalle.Rows.Count = 0 Then Return
        Dim _selected As UltraGridRow = Me.ugDetalle.ActiveRow
        Try
            Dim msg = "¿ Está Seguro de Eliminar la Tarjeta Seleccionada ? "
            If MessageBox.Show(msg, Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Me.Cursor = Cursors.WaitCursor
                Dim _r As New Brivitia.SiCAP.Reglas.PersonasTarjetas
                ' _r performs the deletion while a separate instance loads the record; here the
                ' valid-from cell value is passed as it is, not parsed from its text as in the
                ' edit paths.
                Dim _o As Brivitia.SiCAP.Entidades.PersonasTarjetas = (New Brivitia.SiCAP.Reglas.PersonasTarjetas()).GetUno( _
                                    _selected.Cells("TipoDocPersona").Value.ToString, _
                                    Int64.Parse(_selected.Cells("NroDocPersona").Value.ToString), _
                                    _selected.Cells("IdTarjetaIdentificacion").Value.ToString, _
                                    _selected.Cells("FechaValidaDesde").Value)
                _r.Borrar(_o)
                ' Reached only when Borrar returns without throwing; on an exception the catch
                ' shows the error and the grid is not queried again.
                MessageBox.Show("¡¡¡ Tarjeta Eliminada Exitosamente !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                'Actualizo los datos de la grilla
                Me.btnConsultar.PerformClick()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ' Evento Click en la celda
    Private Sub dgvDetalle_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Try
            ' Acts only on the first column of a data row; RowIndex -1 is the header row.
            If e.ColumnIndex = 0 And Not e.RowIndex = -1 Then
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

#End Region

#Region "Grilla"

    ''' <summary>
    ''' Double-clicking a cell opens the same edit dialog as tsbModificar, keyed by the active row,
    ''' and queries again after it closes.
    ''' </summary>
    Private Sub ugDetalle_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles ugDetalle.DoubleClickCell
        Try
            Me.Cursor = Cursors.WaitCursor
            If Me.ugDetalle.Rows.Count = 0 Then Return
            Dim _selected As UltraGridRow = Me.ugDetalle.ActiveRow
            Me.Cursor = Cursors.WaitCursor
            Dim _o As Brivitia.SiCAP.Entidades.PersonasTarjetas = (New Brivitia.SiCAP.Reglas.PersonasTarjetas()).GetUno( _
                                _selected.Cells("TipoDocPersona").Value.ToString, _
                                Int64.Parse(_selected.Cells("NroDocPersona").Value.ToString), _
                                _selected.Cells("IdTarjetaIdentificacion").Value.ToString, _
                                DateTime.Parse(_selected.Cells("FechaValidaDesde").Value.ToString))
            Using f As New AdministrarTarjetas(_o)
                f.StateForm = StateForm.Actualizar
                f.ShowDialog()
            End Using
            'Actualizo los datos de la grilla.
            Me.btnConsultar.PerformClick()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ugDetalle_ClickCell(ByVal sender As Object, ByVal e As ClickCellEventArgs) Handles ugDetalle.ClickCell
        Dim aux = Me.ugDetalle.Rows.Count
    End Sub

    Private Sub chkExpandAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkExpandAll.CheckedChanged
        If Me.chkExpandAll.Checked Then
            ' Passing True makes expand and collapse recursive, so child bands are opened or
            ' closed too.
            Me.ugDetalle.Rows.ExpandAll(True)
        Else
            Me.ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

#Region "Impresión de la grilla"

    Private Sub tsbImprimir_Click(sender As Object, e As EventArgs) Handles tsbImprimir.Click
        Try
            If Me.ugDetalle.Rows.Count = 0 Then Return
            ' The header lists the selected person, if any, then the date range as shown in the
            ' pickers; with a person chosen it reads "Persona: <type> <number> - <name> - Rango de
            ' Fechas: desde el <from> hasta el <to>".
            Dim header As String = String.Empty
            If Me.bscNroDocPersona.Selecciono Or Me.bscPersonaNombre.Selecciono Then
                If header.Length > 0 Then header &= " - "
                header &= "Persona: " & Me.cmbTipoDocPersona.Text & " " & Me.bscNroDocPersona.Text & " - " & Me.bscPersonaNombre.Text
            End If
            If header.Length > 0 Then header &= " - "
            header += "Rango de Fechas: desde el " & Me.dtpDesde.Text & " hasta el " & Me.dtpHasta.Text

            ' The title is company name, form caption and the filter header, each separated by a
            ' blank line, centred in bold 12 pt at the top of each page.
            Dim title As String = Brivitia.SiCAP.Win.Publicos.NombreEmpresa & Environment.NewLine & Environment.NewLine & Me.Text & Environment.NewLine & Environment.NewLine & header
            Dim documentPreview As UltraPrintPreviewDialog
            With Me
                ' Passing components adds the preview to the form's component container, so it is
                ' disposed with the form.
                documentPreview = New UltraPrintPreviewDialog(.components)
                documentPreview.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
                documentPreview.Name = "UltraPrintPreviewDialog1"
            End With

            documentPreview.Document = Me.UltraGridPrintDocument1

            documentPreview.Name = Me.Text
            Me.UltraGridPrintDocument1.Header.TextCenter = title
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' Margins are in hundredths of an inch: 0.2 inch on the left, right and top, and 0.4
            ' inch at the bottom.
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            Me.UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            ' The left footer shows the current user's branch and the centre shows the print date;
            ' the right side is filled per page in UltraGridPrintDocument1_PagePrinting.
            Me.UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " & Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre
            Me.UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")

            ' Shown as a non-modal MDI child of the same parent, so the user can keep working
            ' while the preview is open.
            documentPreview.MdiParent = Me.MdiParent
            documentPreview.Show()
            documentPreview.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub tsmiAExcel_Click(sender As Object, e As EventArgs) Handles tsmiAExcel.Click
        Try
            ' The default file name is the form's Name; the Excel 97-2003 workbook format matches
            ' the .xls filter.
            sfdExportar.FileName = MyBase.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"
            If sfdExportar.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' A blank name is skipped even after OK.
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                    UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAPDF_Click(sender As Object, e As EventArgs) Handles tsmiAPDF.Click
        Try
            ' Same flow as the Excel export, writing the grid as a PDF document.
            sfdExportar.FileName = MyBase.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"
            If sfdExportar.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                    UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub UltraGridPrintDocument1_PagePrinting(sender As Object, e As PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        ' Runs before each page is printed, so the right footer shows that page's own number.
        Me.UltraGridPrintDocument1.Footer.TextRight = "Página: " & Me.UltraGridPrintDocument1.PageNumber.ToString()
    End Sub
#End Region

#End Region

#Region "Accesorios Cliente"
    ' Hace una búsqueda de Propietario por el criterio ingresado en el control de búsqueda (NOMBRE Y APELLIDO)
    Private Sub bscPersonaNombre_BuscadorClick() Handles bscPersonaNombre.BuscadorClick
        ' Searches by the trimmed name text; the result table becomes the search control's data
        ' for the user to pick from.
        Try
            ' Preparo las columnas de la grilla del buscador
            _publicos.PreparaGrillaPersonas2(Me.bscPersonaNombre)

            Dim c As New Brivitia.SiCAP.Reglas.Personas()

            ' Hago la Búsqueda
            Me.bscPersonaNombre.Datos = c.GetPorNombre(Me.bscPersonaNombre.Text.Trim())
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ' Click de la grilla del buscador (se ha elegido una Persona)
    Private Sub bscPersonaNombre_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPersonaNombre.BuscadorSeleccion
        Try
            ' Recupero los datos de la persona
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosPersona(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Métodos Auxiliares"

    ' Actualiza los datos de la Grilla del formulario de selección.
    Private Sub Refrescar()
        ' Resets the filter to the current month, from its first day to its last, with the range
        ' radio checked, which CargaGrillaDetalle passes on as aplicaPeriodoVencimiento.
        Me.dtpDesde.Value = DateTimeExtensions.PrimerDiaMes(Today)
        Me.dtpHasta.Value = DateTimeExtensions.UltimoDiaMes(Today, True)
        Me.rbtRango.Checked = True
        ' Unlocks the person fields that CargarDatosPersona disabled and clears them, and disables
        ' modify and delete because no person is selected any more.
        Me.bscPersonaNombre.Enabled = True
        Me.bscNroDocPersona.Enabled = True
        Me.cmbTipoDocPersona.Enabled = True
        Me.cmbTipoDocPersona.Text = Publicos.TipoDocumentoPersona
        Me.bscNroDocPersona.Text = ""
        Me.bscPersonaNombre.Text = ""
        Me.tsbInsertar.Enabled = True
        Me.tsbModificar.Enabled = False
        Me.tsbEliminar.Enabled = False
        ' Only the rows are cleared; the bound table keeps its columns, so the grid layout stays
        ' in place. Nothing is cleared when the source is not a DataTable.
        If TypeOf Me.ugDetalle.DataSource Is DataTable Then
            DirectCast(Me.ugDetalle.DataSource, DataTable).Rows.Clear()
        End If
        Me.chkExpandAll.Checked = False
        Me.dtpDesde.Focus()

    End Sub
    Private Sub CargaGrillaDetalle()
        Try
            ' The range radio's state is passed with the person and the two dates to the rules
            ' layer query.
            Dim aplicaPeriodoVencimiento As Boolean = Me.rbtRango.Checked
            Dim personaTipoDoc As String = Me.cmbTipoDocPersona.Text
            ' Int64.Parse throws on empty or non-numeric text. The error is shown here and the
            ' grid rows are cleared, so btnConsultar_Click finds no rows afterwards.
            Dim personaNumerodoc As Int64 = Int64.Parse(Me.bscNroDocPersona.Text.ToString)
            Dim dtp_desde As DateTime = Me.dtpDesde.Value
            Dim dtp_hasta As DateTime = Me.dtpHasta.Value
            Dim _dt As DataTable = New Brivitia.SiCAP.Reglas.PersonasTarjetas().PersonasTarjetas_GetAll(personaTipoDoc, personaNumerodoc, dtp_desde, dtp_hasta, aplicaPeriodoVencimiento)
            ' Each query binds a new table; the caller reapplies the column titles afterwards.
            Me.ugDetalle.DataSource = _dt
        Catch ex As Exception
            If TypeOf Me.ugDetalle.DataSource Is DataTable Then
                DirectCast(Me.ugDetalle.DataSource, DataTable).Rows.Clear()
            End If
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds an empty table with the column names the handlers read from grid rows: document type
    ''' and number, card id, validity dates, active flag and remarks.
    ''' </summary>
    Private Function CrearDT() As DataTable
        Dim dt As New DataTable
        With dt.Columns
            .Add("TipoDocPersona", Type.GetType("System.String"))
            .Add("NroDocPersona", Type.GetType("System.Int64"))
            .Add("IdTarjetaIdentificacion", Type.GetType("System.String"))
            .Add("FechaValidaDesde", Type.GetType("System.DateTime"))
            .Add("FechaValidaHasta", Type.GetType("System.DateTime"))
            .Add("Activa", Type.GetType("System.Boolean"))
            .Add("Observacion", Type.GetType("System.String"))
        End With
        Return dt
    End Function

    ''' <summary>
    ''' Applies the titles captured in _tit to ugDetalle through the base form's
    ''' AjustarColumnasGrilla; it has to be called again after each rebinding.
    ''' </summary>
    Public Sub FormatearGrillaEnviar()
        AjustarColumnasGrilla(Me.ugDetalle, _tit)
    End Sub

    ''' <summary>
    ''' Used by both search controls. Copies type, number and name from the chosen row into all
    ''' three fields, so either search leaves the same state. Then disables them, so the person
    ''' stays fixed until Refrescar.
    ''' </summary>
    Private Sub CargarDatosPersona(ByVal dr As DataGridViewRow)
        Me.cmbTipoDocPersona.Text = dr.Cells("TipoDocPersona").Value.ToString()
        Me.bscNroDocPersona.Text = dr.Cells("NroDocPersona").Value.ToString()
        Me.bscPersonaNombre.Text = dr.Cells("NombrePersona").Value.ToString()
        Me.cmbTipoDocPersona.Enabled = False
        Me.bscNroDocPersona.Enabled = False
        Me.bscPersonaNombre.Enabled = False
        Me.btnConsultar.Focus()
    End Sub

#End Region

End Class
End Namespace

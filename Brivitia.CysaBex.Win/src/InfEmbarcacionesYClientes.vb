Public Class InfEmbarcacionesYClientes
    Inherits BaseForm
    Dim _publicos As Publicos
    Public ConsultarAutomaticamente As Boolean = False
   
    ''' <summary>
    ''' Calls the base first so the Load event is raised, then fills the combos and sets up the
    ''' grid. Any exception stops the remaining setup and is only shown as a message, so the form
    ''' stays open with whatever had been loaded up to that point.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try

            ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            _publicos = New Publicos
            ' These combos supply the SelectedValue that CargaGrillaDetalle reads. The two
            ' category combos must hold numeric values, because their SelectedValue is parsed with
            ' Integer.Parse.
            _publicos.CargaComboCategorias(cmbCategoriasClientes)
            _publicos.CargaComboCategoriasEmbarcaciones(cmbCategoriasEmbarcaciones)
            _publicos.CargaComboSituacionEmbarcacion(cmbSituacionesEmbarcaciones)
            cmbClientesActivos.Items.Insert(0, "TODOS")
            cmbClientesActivos.Items.Insert(1, "SI")
            cmbClientesActivos.Items.Insert(2, "NO")
            cmbClientesActivos.SelectedIndex = 0
            cmbEmbarcacionesActivas.Items.Insert(0, "TODOS")
            cmbEmbarcacionesActivas.Items.Insert(1, "SI")
            cmbEmbarcacionesActivas.Items.Insert(2, "NO")
            cmbEmbarcacionesActivas.SelectedIndex = 0

            cmbRespDeCargos.Items.Insert(0, "TODOS")
            cmbRespDeCargos.Items.Insert(1, "SI")
            cmbRespDeCargos.Items.Insert(2, "NO")
            cmbRespDeCargos.SelectedIndex = 0

            ' This runs before LeerPreferencias, so a saved layout that is loaded afterwards is
            ' applied on top of this grid setup.
            Brivitia.Win.Ayudante.Grilla.AgregarFiltroEnLinea(ugDetalle,
                                                   New String() {"CodigoEmbarcacion",
                                                                 "NombreEmbarcacion",
                                                                 "Matricula",
                                                                 "NombreCliente",
                                                                 "NroDocCliente",
                                                                 "CUIT",
                                                                 "Telefono",
                                                                 "Celular",
                                                                 "CorreoElectronico"},
                                                   New String() {"Ver"})
            ' Runs last, so a saved layout file can replace settings made above, such as the
            ' hidden row selectors.
            LeerPreferencias()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' F5 calls the Refresh button handler directly and passes tsbRefrescar as sender. This clears
    ''' the filters and the grid. It does not run the query again.
    ''' </summary>
    Private Sub InfEmbarcacionesYClientes_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then Me.tsbRefrescar_Click(tsbRefrescar, New EventArgs)
    End Sub
    ''' <summary>
    ''' Although it is named Refresh, this resets the filters and empties the grid through
    ''' RefrescarDatosGrilla. The count is then read from the emptied grid: after a query that
    ''' showed 12 rows, the status reads "0 Registros".
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            RefrescarDatosGrilla()
            tssRegistros.Text = ugDetalle.Rows.Count.ToString & " Registros"
            btnConsultar.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing when the grid is empty. The header names only the client and vessel filters.
    ''' Categories, situation and the activity combos do not appear in the printed title.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            If ugDetalle.Rows.Count = 0 Then Exit Sub
            Dim Parametros As String = String.Empty

            If chbCliente.Checked Then
                ' With client code 15 and name "ALFA", this adds " / Cliente: 15 - ALFA". When
                ' both filters are on, the client segment comes before the vessel segment.
                Parametros &= " / Cliente: " & bscCodigoCliente.Text & " - " & bscNombreCliente.Text
            End If

            If chbEmbarcacion.Checked Then
                Parametros &= " / Embarcacion: " & bscCodigoEmbarcacion.Text & " - " & bscNombreEmbarcacion.Text
            End If

            ' The title has three parts: the company name, the form caption and the filter text.
            ' Blank lines separate them, and all three are centred in a bold 12-point header.
            Dim Titulo As String = Publicos.NombreEmpresa & Environment.NewLine & Environment.NewLine & Me.Text & Environment.NewLine & Environment.NewLine & Parametros
            UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1
            UltraGridPrintDocument1.Header.TextCenter = Titulo
            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
            ' Margins are in hundredths of an inch, so the value 20 gives 0.2 in on three sides
            ' and the value 40 gives 0.4 in at the bottom. Pages are printed in landscape.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            ' The centre of the footer holds the print date, set once here. The page number on the
            ' right is set for each page in UltraGridPrintDocument1_PagePrinting.
            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")
            UltraPrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unchecking also clears Tag, which holds the Id that CargaGrillaDetalle parses. Validation
    ''' checks both the code text and Tag.
    ''' </summary>
    Private Sub chbCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbCliente.CheckedChanged
        ' The two lookups are enabled only while the checkbox is on. After CargarCliente disables
        ' them, the only way to pick again is to uncheck the box, which clears them, and then
        ' check it again.
        bscCodigoCliente.Enabled = chbCliente.Checked
        bscNombreCliente.Enabled = chbCliente.Checked

        If chbCliente.Checked Then
            bscCodigoCliente.Focus()
        Else
            bscCodigoCliente.Text = String.Empty
            bscCodigoCliente.Tag = Nothing
            bscNombreCliente.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Fills the lookup's result grid with clients that match the typed code. Empty or non-numeric
    ''' text, such as "12A", makes TryParse fail and leaves cod at 0, so the query runs with 0. Text
    ''' "42" gives 42.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Try
            Dim daoCliente As New CysaBex.Cliente.Clientes
            _publicos.PreparaGrillaClientes(bscCodigoCliente)
            Dim cod As Long = 0
            Long.TryParse(bscCodigoCliente.Text, cod)
            bscCodigoCliente.Datos = daoCliente.GetFiltradoPorCodigo(cod, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing happens when no row comes back. Otherwise CargarCliente stores the code, the Id and
    ''' the name, and locks both client lookups.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarCliente(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the typed name text to the query exactly as entered, with no trimming or parsing.
    ''' </summary>
    Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
        Try
            Dim daoCliente As New CysaBex.Cliente.Clientes
            _publicos.PreparaGrillaClientes(bscNombreCliente)
            bscNombreCliente.Datos = daoCliente.GetFiltradoPorNombre(bscNombreCliente.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as the code lookup's selection, so picking by name or by code leaves Text and
    ''' Tag in the same state.
    ''' </summary>
    Private Sub bscNombreCliente_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreCliente.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarCliente(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Setting SelectedIndex to -1 on uncheck is what lets the validation in btnConsultar_Click
    ''' tell that no category is chosen.
    ''' </summary>
    Private Sub chbCategoriaCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbCategoriaCliente.CheckedChanged
        cmbCategoriasClientes.Enabled = chbCategoriaCliente.Checked

        If chbCategoriaCliente.Checked Then
            cmbCategoriasClientes.Focus()
        Else
            cmbCategoriasClientes.SelectedIndex = -1
        End If
    End Sub

    Private Sub chbEmbarcacion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbEmbarcacion.CheckedChanged
        bscCodigoEmbarcacion.Enabled = chbEmbarcacion.Checked
        bscNombreEmbarcacion.Enabled = chbEmbarcacion.Checked

        If chbEmbarcacion.Checked Then
            bscCodigoEmbarcacion.Focus()
        Else
            bscCodigoEmbarcacion.Text = String.Empty
            bscCodigoEmbarcacion.Tag = Nothing
            bscNombreEmbarcacion.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Unlike the client code lookup, this sends the vessel code text as it is, with no conversion
    ''' to a number.
    ''' </summary>
    Private Sub bscCodigoEmbarcacion_BuscadorClick() Handles bscCodigoEmbarcacion.BuscadorClick
        Try
            Dim daoEmbarcacion As New CysaBex.Cliente.Embarcaciones
            Dim entBuscar As New Brivitia.Entidades.Buscar
            _publicos.PreparaGrillaEmbarcaciones(bscCodigoEmbarcacion)
            entBuscar.Columna = ""
            bscCodigoEmbarcacion.Datos = daoEmbarcacion.GetPorCodigo(bscCodigoEmbarcacion.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Uses CargarEmbarcacion, which fills Tag with the vessel Id that CargaGrillaDetalle later
    ''' parses.
    ''' </summary>
    Private Sub bscCodigoEmbarcacion_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoEmbarcacion.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarEmbarcacion(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the typed vessel name to the query as it is.
    ''' </summary>
    Private Sub bscNombreEmbarcacion_BuscadorClick() Handles bscNombreEmbarcacion.BuscadorClick
        Try
            Dim daoEmbarcacion As New CysaBex.Cliente.Embarcaciones
            _publicos.PreparaGrillaEmbarcaciones(bscNombreEmbarcacion)
            bscNombreEmbarcacion.Datos = daoEmbarcacion.GetFiltradoPorNombre(bscNombreEmbarcacion.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Does the same as the vessel code selection, so either lookup produces the same Text and Tag.
    ''' </summary>
    Private Sub bscNombreEmbarcacion_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreEmbarcacion.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarEmbarcacion(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Unchecking resets the selection to -1, which matches the check made in btnConsultar_Click.
    ''' </summary>
    Private Sub chbCategoriaEmbarcacion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbCategoriaEmbarcacion.CheckedChanged
        cmbCategoriasEmbarcaciones.Enabled = chbCategoriaEmbarcacion.Checked

        If chbCategoriaEmbarcacion.Checked Then
            cmbCategoriasEmbarcaciones.Focus()
        Else
            cmbCategoriasEmbarcaciones.SelectedIndex = -1
        End If
    End Sub


    ''' <summary>
    ''' The checks run in a fixed order: client, client category, vessel, vessel category,
    ''' situation. Only the first missing value is reported, and focus goes to that control. A
    ''' client code typed but never picked from the lookup leaves Tag as Nothing, so it is rejected
    ''' here.
    ''' </summary>
    Public Sub btnConsultar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try
            'validaciones
            If chbCliente.Checked And
               (bscCodigoCliente.Text.Length = 0 OrElse bscCodigoCliente.Tag Is Nothing) Then
                MessageBox.Show("ATENCION: NO seleccionó un Cliente aunque activó ese Filtro",
                                Me.Text,
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
                bscCodigoCliente.Focus()

                Exit Sub
            End If

            ' A category counts as chosen only when SelectedIndex is not -1. Unchecking the box
            ' always sets it to -1.
            If chbCategoriaCliente.Checked And
               cmbCategoriasClientes.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: NO seleccionó una Categoría de Cliente aunque activó ese Filtro",
                                Me.Text,
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
                cmbCategoriasClientes.Focus()

                Exit Sub
            End If

            ' The same rule as for the client applies: both the code text and the Id in Tag must
            ' be present.
            If chbEmbarcacion.Checked And
               (bscCodigoEmbarcacion.Text.Length = 0 OrElse bscCodigoEmbarcacion.Tag Is Nothing) Then
                MessageBox.Show("ATENCION: NO seleccionó una Embarcación aunque activó ese Filtro",
                                Me.Text,
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
                bscCodigoEmbarcacion.Focus()

                Exit Sub
            End If

            If chbCategoriaEmbarcacion.Checked And
               cmbCategoriasEmbarcaciones.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: NO seleccionó una Categoría de Embarcación aunque activó ese Filtro",
                                Me.Text,
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
                cmbCategoriasEmbarcaciones.Focus()

                Exit Sub
            End If

            ' The situation combo is read as text in CargaGrillaDetalle, so any selected item
            ' passes both here and there.
            If chbSituacionEmbarcacion.Checked And
                cmbSituacionesEmbarcaciones.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: NO seleccionó una Situación de Embarcación aunque activó ese Filtro",
                                Me.Text,
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
                cmbSituacionesEmbarcaciones.Focus()

                Exit Sub
            End If

            ' CargaGrillaDetalle clears the grid on error and passes the error on, so a failed
            ' query is reported by the Catch below.
            Me.Cursor = Cursors.WaitCursor

            'genero informe
            CargaGrillaDetalle()

            'doy foco al primer elemento del informe
            If ugDetalle.Rows.Count > 0 Then
                ' With no rows, the cursor is reset before the message box so that the wait cursor
                ' is not shown while the message is open. Finally resets it again in every case.
                btnConsultar.Focus()
            Else
                Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la seleccion !!!",
                                Me.Text,
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' CargaGrillaDetalle has already emptied the bound table before passing the error on,
            ' so the status here matches the empty grid.
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message,
                            Me.Text,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The True argument makes the expand or collapse reach child rows at every level as well.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    ''' <summary>
    ''' The default file name comes from the form name, giving "InfEmbarcacionesYClientes.xls". The
    ''' Excel97To2003 format matches the .xls extension. A file name made only of spaces is ignored.
    ''' </summary>
    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"

            If sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                    UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The same flow as the Excel export, but it writes a PDF through the document exporter, with
    ''' the default name "InfEmbarcacionesYClientes.pdf".
    ''' </summary>
    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"

            If sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                    UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before each page is printed, so the third page shows "Página: 3".
    ''' </summary>
    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        UltraGridPrintDocument1.Footer.TextRight = "Página: " & UltraGridPrintDocument1.PageNumber.ToString()
    End Sub

    ''' <summary>
    ''' Hands the grid to the Preferencias dialog. Using disposes the dialog once it closes.
    ''' </summary>
    Private Sub tsbPreferencias_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPreferencias.Click
        Try
            Using _preferencias As New Preferencias(ugDetalle, True)
                _preferencias.ShowDialog()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message,
                            Me.Text,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Unchecking clears the selection, so the situation is sent to the query as an empty string.
    ''' </summary>
    Private Sub chbSituacionEmbarcacion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbSituacionEmbarcacion.CheckedChanged
        cmbSituacionesEmbarcaciones.Enabled = chbSituacionEmbarcacion.Checked

        If chbSituacionEmbarcacion.Checked Then
            cmbSituacionesEmbarcaciones.Focus()
        Else
            cmbSituacionesEmbarcaciones.SelectedIndex = -1
        End If
    End Sub

#Region "Metodos Privados"
    ''' <summary>
    ''' The row must have the columns CodigoEmbarcacion, IdEmbarcacion and NombreEmbarcacion. The Id
    ''' is stored in Tag as text, and CargaGrillaDetalle parses it with Long.Parse, so it must be an
    ''' integer value.
    ''' </summary>
    Private Sub CargarEmbarcacion(ByVal dr As DataGridViewRow)
        bscCodigoEmbarcacion.Text = dr.Cells("CodigoEmbarcacion").Value.ToString
        bscCodigoEmbarcacion.Tag = dr.Cells("IdEmbarcacion").Value.ToString
        bscNombreEmbarcacion.Text = dr.Cells("NombreEmbarcacion").Value.ToString

        bscCodigoEmbarcacion.Enabled = False
        bscNombreEmbarcacion.Enabled = False
    End Sub
    ''' <summary>
    ''' Works like CargarEmbarcacion, using the columns CodigoCliente, IdCliente and NombreCliente.
    ''' The query uses the Id in Tag, not the code that is shown.
    ''' </summary>
    Private Sub CargarCliente(ByVal dr As DataGridViewRow)
        bscCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString
        bscCodigoCliente.Tag = dr.Cells("IdCliente").Value.ToString
        bscNombreCliente.Text = dr.Cells("NombreCliente").Value.ToString

        bscCodigoCliente.Enabled = False
        bscNombreCliente.Enabled = False
    End Sub
    ''' <summary>
    ''' Unchecking each box fires its CheckedChanged handler, which clears the matching lookup or
    ''' combo, so this method only has to reset the flags and the three activity combos. The cast
    ''' assumes the data source is the DataTable bound in CargaGrillaDetalle.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        chbCliente.Checked = False
        chbCategoriaCliente.Checked = False
        chbEmbarcacion.Checked = False
        chbCategoriaEmbarcacion.Checked = False
        cmbClientesActivos.SelectedIndex = 0
        chbSituacionEmbarcacion.Checked = False
        cmbEmbarcacionesActivas.SelectedIndex = 0
        cmbRespDeCargos.SelectedIndex = 0
        ' DataSource stays Nothing until the first successful query. Clearing the rows keeps the
        ' table's columns, so the grid layout is kept.
        If ugDetalle.DataSource IsNot Nothing Then
            CType(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

    End Sub

    ''' <summary>
    ''' A filter that is unchecked is passed as 0 or an empty string. A filter that is checked is
    ''' read from the Tag or SelectedValue that btnConsultar_Click has already made sure is set.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Try
            Dim daoEmbarcacion As New CysaBex.Cliente.Embarcaciones
            Dim codigoCliente As Long = 0
            Dim categoriaCliente As Integer = 0
            Dim codigoEmbarcacion As Long = 0
            Dim categoriaEmbarcacion As Integer = 0
            Dim situacionEmbarcacion As String = ""

            If chbCliente.Checked Then
                ' Tag holds the Id, so a client shown with code "150" whose Tag is "7" is sent as
                ' 7.
                codigoCliente = Long.Parse(bscCodigoCliente.Tag.ToString)
            End If

            If chbCategoriaCliente.Checked Then
                ' SelectedValue must be numeric text; otherwise Integer.Parse throws, and the
                ' error is passed on by the Catch below.
                categoriaCliente = Integer.Parse(cmbCategoriasClientes.SelectedValue.ToString)
            End If

            If chbEmbarcacion.Checked Then
                codigoEmbarcacion = Long.Parse(bscCodigoEmbarcacion.Tag.ToString)
            End If

            If chbCategoriaEmbarcacion.Checked Then
                categoriaEmbarcacion = Integer.Parse(cmbCategoriasEmbarcaciones.SelectedValue.ToString)
            End If

            If chbSituacionEmbarcacion.Checked Then
                ' Unlike the categories, the situation is passed as text and is not parsed.
                situacionEmbarcacion = cmbSituacionesEmbarcaciones.SelectedValue.ToString
            End If

            Dim dt As DataTable = daoEmbarcacion.GetInformeEmbarcacionesYClientes(codigoCliente,
                                                                                  codigoEmbarcacion,
                                                                                  cmbClientesActivos.Text,
                                                                                  categoriaCliente,
                                                                                  categoriaEmbarcacion,
                                                                                  cmbEmbarcacionesActivas.Text,
                                                                                  situacionEmbarcacion,
                                                                                  cmbRespDeCargos.Text)
            ' Binding the new table replaces the previous result. The status count is read after
            ' binding, from the grid's rows.
            ugDetalle.DataSource = dt
            tssRegistros.Text = ugDetalle.Rows.Count.ToString & " Registros"
        Catch ex As Exception
            ' Empties the previous table so that old rows are not left on screen after a failed
            ' query. Throw then passes the original exception, with its stack trace, on to
            ' btnConsultar_Click.
            If ugDetalle.DataSource IsNot Nothing Then
                CType(ugDetalle.DataSource, DataTable).Rows.Clear()
            End If
            Throw
        Finally
            ' Runs on success as well, so the cursor is already back to default when control
            ' returns to btnConsultar_Click.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The path is relative and built from the form name, for example
    ''' "InfEmbarcacionesYClientesGrid.xml", so it is resolved against the current working
    ''' directory. If the file is missing, the layout is left as it is. Errors are shown as a
    ''' message and not thrown, so OnLoad does not reach its own Catch for them.
    ''' </summary>
    Protected Overridable Sub LeerPreferencias()
        Try
            Dim preferenciasGrilla As String = ugDetalle.FindForm.Name & "Grid.xml"
            If System.IO.File.Exists(preferenciasGrilla) Then
                ugDetalle.DisplayLayout.LoadFromXml(preferenciasGrilla)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message,
                            Me.Text,
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

End Class

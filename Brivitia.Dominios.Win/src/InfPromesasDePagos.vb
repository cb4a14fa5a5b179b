' A report window lists payment promises for a date range and optional filters, totals their
' amounts, and lets the user print, export or drill into a row. OnLoad must run first: it creates
' the shared Publicos helper that every lookup and combo loader uses, sets today's range and adds
' the amount summary. Each filter checkbox enables its inputs, and a lookup selection copies the
' chosen values and locks them. The titular and tenedor filters exclude each other and share
' _idDato. Consultar checks the enabled filters in order and then hands their values to
' PromesasDePagos.GetInforme, whose DataTable becomes the grid source that printing and both
' exports read.
Namespace Brivitia.Dominios.Win
Public Class InfPromesasDePagos
    Inherits Brivitia.Win.BaseForm

    Private _publicos As Publicos
    Public ConsultarAutomaticamente As Boolean = False
    Public _docTitular As String = ""
    ''' <summary>
    ''' Holds the IdDato of the last titular or tenedor picked through a lookup, and -1 when none is
    ''' chosen. Unchecking either of those filters resets it, and CargaGrillaDetalle always passes
    ''' it to GetInforme.
    ''' </summary>
    Public _idDato As Long = -1
    Public _docTenedor As String = ""

    ''' <summary>
    ''' The base OnLoad runs before any filter setup. Any exception is only shown, so the form stays
    ''' open even if a combo fails to load.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            Me._publicos = New Publicos()

            'Preparo los filtros
            dtpDesde.Value = DateTime.Today
            ' Desde is midnight and Hasta is 23:59:59 of the same day, so the default range covers
            ' all of today.
            dtpHasta.Value = DateTime.Today.AddHours(23).AddMinutes(59).AddSeconds(59)

            'Cargo valores a los combos
            _publicos.CargaComboEstadosPromesasDePagos(cmbEstados)
            _publicos.CargaComboUsuarios(cmbUsuarios)

            'Cargo columnas que se van a sumar
            CargarColumnasASumar()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    Private Sub InfPromesasDePagos_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' F5 calls the refresh handler, which resets the filters and empties the grid. It does not
        ' run the query again.
        If e.KeyCode = Keys.F5 Then tsbRefrescar_Click(tsbRefrescar, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Permite Refrescar la Informacion Visualizada 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' RefrescarDatosGrilla clears the bound table's rows, so the count written next shows
            ' the emptied grid.
            Me.RefrescarDatosGrilla()
            Me.tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString + " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click

        Try
            ' With an empty grid there is nothing to print, and the method returns without a
            ' message.
            If Me.ugDetalle.Rows.Count = 0 Then Exit Sub

            Dim strFiltros As String = String.Empty

            strFiltros = "Filtros: Rango de Fechas: desde el " + dtpDesde.Text + " hasta el " + dtpHasta.Text

            ' IIf returns Object, hence ToString. The labels here are only for the printout; the
            ' query uses its own keywords in CargaGrillaDetalle.
            strFiltros = strFiltros + ",  Tipo de Fecha: " + IIf((rbCuota.Checked), "PrimerVto", "Creacion").ToString

            ' Each active filter is appended after a " / " separator, in the same order as the
            ' form's checkboxes.
            If chbLocalidad.Checked Then
                strFiltros += " / Localidad: " + bscNombreLocalidad.Text
            End If

            If chbTitular.Checked Then
                strFiltros += " / Titular: " + bscDocTitular.Text + " - " + bscNombreTitular.Text
            End If

            If chbTenedor.Checked Then
                strFiltros += " / Tenedor: " + bscNombreTenedor.Text
            End If

            If chbEstado.Checked Then
                strFiltros += " / Estado Promesa: " + cmbEstados.Text
            End If

            ' The centred header has the company name, a blank line, the window caption, a blank
            ' line, and then the filter summary line.
            Dim titulo As String = Brivitia.Win.Publicos.NombreEmpresa + Environment.NewLine + Environment.NewLine + Me.Text + Environment.NewLine + Environment.NewLine + strFiltros

            UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1
            UltraGridPrintDocument1.Header.TextCenter = titulo
            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' Printing Margins are in hundredths of an inch, so 20 is 0.2 inch and the bottom
            ' margin is 0.4 inch. The page is printed in landscape.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            UltraGridPrintDocument1.DefaultPageSettings.Landscape = True

            ' The centre footer shows only the print date. The right footer gets the page number
            ' per page in the PagePrinting handler.
            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " + DateTime.Today.ToString("dd/MM/yyyy")

            UltraPrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            ' The suggested file name is the form's Name plus the extension, and the filter limits
            ' the dialog to that file type.
            sfdExportar.FileName = Me.Name + ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"
            If sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' A name that is only blanks after trimming skips the export.
                If (Not String.IsNullOrEmpty(sfdExportar.FileName.Trim)) Then
                    ' The Excel97To2003 workbook format matches the .xls extension offered in the
                    ' dialog.
                    UltraGridExcelExporter1.Export(Me.ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Me.Name + ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"
            If sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If (Not String.IsNullOrEmpty(sfdExportar.FileName.Trim)) Then
                    ' Writes the grid's current rows, layout and summary as a PDF to the chosen
                    ' path.
                    UltraGridDocumentExporter1.Export(Me.ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        ' Runs before each page is printed, so the right footer always shows the page being
        ' printed. For example, the third page reads "Página: 3".
        UltraGridPrintDocument1.Footer.TextRight = "Página: " + UltraGridPrintDocument1.PageNumber.ToString
    End Sub

    Private Sub chkMesCompleto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMesCompleto.CheckedChanged
        Try

            If chkMesCompleto.Checked = True Then
                ' The string is built day first and read as es-AR, day first. The time part is
                ' midnight. Example: Desde 15/03/2024 gives "01/03/2024", parsed as 1 March 2024
                ' 00:00.
                dtpDesde.Value = DateTime.Parse("01/" + dtpDesde.Value.Month.ToString("00") + "/" + dtpDesde.Value.Year.ToString("0000"), New Globalization.CultureInfo("es-AR"))
                ' Hasta becomes the last day of Desde's month at 23:59:59. For example, 1 March
                ' plus one month is 1 April, minus one day is 31 March. For February 2024: 1 Feb,
                ' then 1 Mar, then 29 Feb.
                dtpHasta.Value = dtpDesde.Value.AddMonths(1).AddDays(-1).AddHours(23).AddMinutes(59).AddSeconds(59)
            End If

            ' The comparison is evaluated first, so both pickers are disabled while whole-month
            ' mode is on. When it is turned off they keep the month's dates but become editable
            ' again.
            dtpDesde.Enabled = chkMesCompleto.Checked = False
            dtpHasta.Enabled = chkMesCompleto.Checked = False
        Catch ex As Exception
            ' Unchecking fires this handler again, which re-enables both pickers before the error
            ' is shown.
            chkMesCompleto.Checked = False
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub chbLocalidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbLocalidad.CheckedChanged
        ' Unchecking clears both boxes, so the locality code that CargaGrillaDetalle would parse
        ' is never left over.
        bscCodigoLocalidad.Enabled = chbLocalidad.Checked
        bscNombreLocalidad.Enabled = chbLocalidad.Checked
        If chbLocalidad.Checked = True Then
            bscCodigoLocalidad.Focus()
        Else
            bscCodigoLocalidad.Text = ""
            bscNombreLocalidad.Text = ""
        End If
    End Sub

#Region " bscLocalidad "

    ''' <summary>
    ''' Grid columns are set up before the data is assigned. The "0" prefix turns empty text into
    ''' code 0, and "12" becomes "012", which is 12. Non-numeric text throws and is reported.
    ''' </summary>
    Private Sub bscCodigoLocalidad_BuscadorClick() Handles bscCodigoLocalidad.BuscadorClick
        Try
            Dim cnt As New Brivitia.Reglas.Localidades

            _publicos.PreparaGrillaLocalidades(bscCodigoLocalidad)
            bscCodigoLocalidad.Datos = cnt.GetPorCodigo(Int32.Parse("0" + bscCodigoLocalidad.Text))
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoLocalidad_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoLocalidad.BuscadorSeleccion
        Try
            ' A null row means the search closed without a choice, and nothing changes.
            If e.FilaDevuelta IsNot Nothing Then
                ' The code and name lookups both end in CargarLocalidad, so both boxes are filled
                ' and locked whichever one was used.
                Me.CargarLocalidad(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreLocalidad_BuscadorClick() Handles bscNombreLocalidad.BuscadorClick
        Try
            Dim cnt As New Brivitia.Reglas.Localidades

            _publicos.PreparaGrillaLocalidades(bscNombreLocalidad)
            ' Searches by the trimmed name text.
            bscNombreLocalidad.Datos = cnt.GetPorNombre(bscNombreLocalidad.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreLocalidad_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreLocalidad.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarLocalidad(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region " bscNombreTitular "

    Private Sub chbTitular_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTitular.CheckedChanged
        Me.bscDocTitular.Enabled = Me.chbTitular.Checked
        Me.bscNombreTitular.Enabled = Me.chbTitular.Checked
        If Me.chbTitular.Checked = True Then
            Me.bscDocTitular.Focus()
            ' Titular and tenedor exclude each other. Unchecking chbTenedor runs its handler,
            ' which clears the tenedor name and resets _idDato to -1.
            Me.chbTenedor.Checked = False
        Else
            Me.bscDocTitular.Text = String.Empty
            Me.bscNombreTitular.Text = String.Empty
            ' Without this reset, an unchecked titular filter would still restrict the report
            ' through _idDato.
            _idDato = -1
        End If
    End Sub

    Private Sub bscDocTitular_BuscadorClick() Handles bscDocTitular.BuscadorClick
        Try
            Dim cnt As New Brivitia.Dominios.Reglas.Datos
            _publicos.PreparaGrillaDocTitular(Me.bscDocTitular)
            ' Searches records by the document text as typed, without trimming.
            Me.bscDocTitular.Datos = cnt.GetFiltradoPorDocTitular(Me.bscDocTitular.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscDocTitular_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscDocTitular.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarDocTitular(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreTitular_BuscadorClick() Handles bscNombreTitular.BuscadorClick
        Try
            Dim cnt As New Brivitia.Dominios.Reglas.Datos
            _publicos.PreparaGrillaNombreTitular(Me.bscNombreTitular)
            Me.bscNombreTitular.Datos = cnt.GetFiltradoPorNombreTitular(Me.bscNombreTitular.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreTitular_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreTitular.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                ' The name lookup loads the same row fields as the document lookup, so both boxes
                ' and _idDato end up the same either way.
                Me.CargarDocTitular(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region " bscNombreTenedor "

    Private Sub chbTenedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTenedor.CheckedChanged
        Me.bscNombreTenedor.Enabled = Me.chbTenedor.Checked
        If Me.chbTenedor.Checked = True Then
            ' Unchecking chbTitular clears its boxes and _idDato through its handler. This happens
            ' before a tenedor is picked, so the id from CargarNombreTenedor is the one that
            ' remains.
            Me.chbTitular.Checked = False
            Me.bscNombreTenedor.Focus()
        Else
            Me.bscNombreTenedor.Text = String.Empty
            _idDato = -1
        End If
    End Sub

    Private Sub bscNombreTenedor_BuscadorClick() Handles bscNombreTenedor.BuscadorClick
        Try
            Dim cnt As New Brivitia.Dominios.Reglas.Datos
            _publicos.PreparaGrillaNombreTenedor(Me.bscNombreTenedor)
            Me.bscNombreTenedor.Datos = cnt.GetFiltradoPorNombreTenedor(Me.bscNombreTenedor.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreTenedor_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreTenedor.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                ' CargarNombreTenedor also writes _idDato, so the report gets both that id and the
                ' tenedor name text.
                Me.CargarNombreTenedor(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

    Private Sub chbEstado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbEstado.CheckedChanged
        Try

            cmbEstados.Enabled = chbEstado.Checked
            If chbEstado.Checked = True Then
                ' Preselects the first state when the list has items, so enabling the filter alone
                ' passes the check in Consultar.
                If cmbEstados.Items.Count > 0 Then
                    cmbEstados.SelectedIndex = 0
                End If
                cmbEstados.Focus()
            Else
                ' Index -1 clears the selection, which is also what Consultar tests to reject an
                ' enabled but empty state filter.
                cmbEstados.SelectedIndex = -1
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


#Region "Filtros"
    Public Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try

            ' The checks run in order, and the first failing filter shows its message and gets
            ' focus; no query runs then. Locality and titular count as chosen when either of their
            ' two lookups reports Selecciono. Tenedor only needs non-empty text.
            If (chbNombreUsuario.Checked = True And cmbUsuarios.SelectedIndex = -1) Then
                MessageBox.Show("ATENCION: NO seleccionó un Usuario aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.cmbUsuarios.Focus()

            ElseIf (chbLocalidad.Checked = True And (Not bscCodigoLocalidad.Selecciono And Not bscNombreLocalidad.Selecciono)) Then
                MessageBox.Show("ATENCION: NO seleccionó una Localidad aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.bscCodigoLocalidad.Focus()

            ElseIf (chbTitular.Checked = True And (Not bscDocTitular.Selecciono And Not bscNombreTitular.Selecciono)) Then
                MessageBox.Show("ATENCION: NO seleccionó un Titular aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.bscDocTitular.Focus()

            ElseIf (chbTenedor.Checked = True And bscNombreTenedor.Text.Length = 0) Then
                MessageBox.Show("ATENCION: NO seleccionó un Tenedor de Vehiculo aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.bscNombreTenedor.Focus()

            ElseIf (chbEstado.Checked = True And cmbEstados.SelectedIndex = -1) Then
                MessageBox.Show("ATENCION: NO seleccionó un Estado de Promesa de Pago, aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.cmbEstados.Focus()

            Else
                ' Setting Checked to False fires the expand handler, so rows start collapsed after
                ' each query.
                Me.chkExpandAll.Enabled = True
                Me.chkExpandAll.Checked = False
                Me.Cursor = Cursors.WaitCursor
                Me.CargaGrillaDetalle()
                If Me.ugDetalle.Rows.Count > 0 Then
                    Me.btnConsultar.Focus()
                Else
                    ' The cursor is reset before the message box so the dialog does not show a
                    ' wait cursor. Finally resets it again.
                    Me.Cursor = Cursors.Default
                    MessageBox.Show("ATENCION: NO hay registros que cumplan con la seleccion !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            ' CargaGrillaDetalle handles its own errors, so this branch only covers failures
            ' raised elsewhere in this handler.
            Me.tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub chkExpandAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged

        If (Me.chkExpandAll.Checked) Then
            ' Passing True expands or collapses descendant rows as well as the top-level rows.
            Me.ugDetalle.Rows.ExpandAll(True)
        Else
            Me.ugDetalle.Rows.CollapseAll(True)
        End If

    End Sub

    Private Sub ugDetalle_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugDetalle.DoubleClick
    End Sub
    ''' <summary>
    ''' Double-clicking any cell loads that row's Dato by its IdDato column, together with its
    ''' payments, gestiones and alertas. It then opens DatosDetalle in query state.
    ''' </summary>
    Private Sub ugDetalle_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles ugDetalle.DoubleClickCell
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim idDeta As Long = Long.Parse(e.Cell.Row.Cells("IdDato").Value.ToString)
            Dim ent As Brivitia.Dominios.Entidades.Dato = New Brivitia.Dominios.Reglas.Datos().GetUno(Long.Parse(e.Cell.Row.Cells("IdDato").Value.ToString))
            ent.Pagos = New Brivitia.Dominios.Reglas.Pagos().GetDeUnDato(idDeta)
            ent.Gestiones = New Brivitia.Dominios.Reglas.Gestiones().GetDeUnDato(idDeta)
            ent.Alertas = New Brivitia.Dominios.Reglas.Alertas().GetDeUnDato(idDeta)

            ' The cursor is restored before the detail form opens, because Show returns at once
            ' and does not wait for the window.
            Me.Cursor = Cursors.Default
            Dim frmConsultas As New DatosDetalle(ent)
            frmConsultas.StateForm = Brivitia.Win.StateForm.Consultar
            ' The detail opens as a non-modal child of the same MDI parent, so the report stays
            ' usable.
            frmConsultas.MdiParent = Me.MdiParent
            frmConsultas.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ugdDetalle_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        e.Layout.Override.SpecialRowSeparator = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.Headers
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = Color.FromArgb(218, 217, 241)
        e.Layout.Override.SpecialRowSeparatorHeight = 6
        e.Layout.Override.BorderStyleSpecialRowSeparator = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        ' Only the top band is displayed, and that is also the band the ImporteTotal summary is
        ' attached to.
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand

        Me.ugDetalle.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ColumnChooserButton
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
        ' A click on a cell selects the whole row. The row selector header shows a column chooser
        ' button.
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

    End Sub

    Private Sub ugdDetalle_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles ugDetalle.ClickCellButton
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Acts only on real rows (index -1 is excluded) and only on the button column whose
            ' caption is "Ver".
            If Not e.Cell.Row.Index = -1 And e.Cell.Column.Header.Caption = "Ver" Then
                'Cargo promesas de ese dato y visualizo
                Dim ent As Brivitia.Dominios.Entidades.PromesaDePago = New Brivitia.Dominios.Reglas.PromesasDePagos().GetUno(Long.Parse(e.Cell.Row.Cells("IdPromesaDePago").Value.ToString))
                Dim dato As Brivitia.Dominios.Entidades.Dato = New Brivitia.Dominios.Reglas.Datos().GetUno(Long.Parse(e.Cell.Row.Cells("IdDato").Value.ToString))
                dato.Pagos = New Brivitia.Dominios.Reglas.Pagos().GetDeUnDato(dato.IdDato)
                ent.Dato = dato

                Dim _promesasDePagosDetalle As New PromesasDePagosDetalle(ent)
                _promesasDePagosDetalle.StateForm = Brivitia.Win.StateForm.Consultar
                ' The promise detail opens modally in query state, so this handler waits until it
                ' is closed.
                _promesasDePagosDetalle.ShowDialog()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub chbNombreUsuario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbNombreUsuario.CheckedChanged
        cmbUsuarios.Enabled = chbNombreUsuario.Checked
        If chbNombreUsuario.Checked = True Then
            cmbUsuarios.Focus()
        Else
            ' Index -1 means CargaGrillaDetalle sends an empty user id when this filter is off.
            cmbUsuarios.SelectedIndex = -1
        End If
    End Sub

#End Region

#Region " Metodos "

    Private Sub CargarColumnasASumar()
        ' The summary is added only when band 0 has none, which keeps it from being duplicated. It
        ' looks up the ImporteTotal column by key in band 0 at form load, before any query has
        ' bound data.
        If (ugDetalle.DisplayLayout.Bands(0).Summaries.Count = 0) Then
            Me.ugDetalle.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
            Me.ugDetalle.DisplayLayout.Override.SummaryValueAppearance.BackColor = Color.DarkSeaGreen

            Dim oColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn
            oColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("ImporteTotal")
            Dim oSumm As Infragistics.Win.UltraWinGrid.SummarySettings
            oSumm = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteTotal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, oColumn)
            ' "{0:c}" formats the sum as currency in the current culture, right-aligned in a
            ' footer fixed to the bottom of the grid.
            oSumm.DisplayFormat = "{0:c}"
            oSumm.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Importe Total:"
        End If

    End Sub

    ''' <summary>
    ''' Fills code and name from the returned row and locks both boxes. The only way to change the
    ''' locality is to uncheck the filter (which clears them) and check it again.
    ''' </summary>
    Private Sub CargarLocalidad(ByVal dr As DataGridViewRow)
        bscCodigoLocalidad.Text = dr.Cells("IdLocalidad").Value.ToString
        bscNombreLocalidad.Text = dr.Cells("NombreLocalidad").Value.ToString
        bscCodigoLocalidad.Enabled = False
        bscNombreLocalidad.Enabled = False
    End Sub

    Private Sub CargarNombreTenedor(ByVal dr As DataGridViewRow)
        ' The tenedor's name comes from the row's Titular2 column, and its idDato becomes the
        ' shared _idDato.
        bscNombreTenedor.Text = dr.Cells("Titular2").Value.ToString
        _idDato = Long.Parse(dr.Cells("idDato").Value.ToString)
        bscNombreTenedor.Enabled = False
    End Sub

    Private Sub CargarDocTitular(ByVal dr As DataGridViewRow)
        bscDocTitular.Text = dr.Cells("Documento").Value.ToString
        bscNombreTitular.Text = dr.Cells("Titular").Value.ToString
        ' Both titular boxes are locked after loading, like the locality lookup.
        _idDato = Long.Parse(dr.Cells("idDato").Value.ToString)
        bscDocTitular.Enabled = False
        bscNombreTitular.Enabled = False
    End Sub

    ''' <summary>
    ''' Resets every filter to its default and empties the grid. Unchecking whole-month mode first
    ''' re-enables the pickers, and unchecking each filter runs its handler, which clears its inputs
    ''' and, for titular and tenedor, resets _idDato.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        'Pongo los filtros a sus valores po defecto
        chkMesCompleto.Checked = False
        dtpDesde.Value = DateTime.Today
        dtpHasta.Value = DateTime.Today.AddHours(23).AddMinutes(59).AddSeconds(59)
        ' Selecting rbPromesa turns off rbCuota, so the report again filters by creation date.
        rbPromesa.Checked = True
        Me.chbLocalidad.Checked = False
        Me.chbTitular.Checked = False
        Me.chbTenedor.Checked = False
        Me.chbEstado.Checked = False
        chkExpandAll.Checked = False
        ' Expand-all stays disabled until the next successful query enables it.
        chkExpandAll.Enabled = False
        'Limpio las grillas
        If Not Me.ugDetalle.DataSource Is Nothing Then CType(Me.ugDetalle.DataSource, DataTable).Rows.Clear()
        'me posiciono
        dtpDesde.Focus()
    End Sub


    ''' <summary>
    ''' Turns the filter controls into GetInforme arguments. A filter that is off sends its neutral
    ''' value: empty string, locality 0 or _idDato -1. Errors are shown here and not rethrown, and
    ''' the grid then keeps its previous source.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Try
            Dim cnt As New Brivitia.Dominios.Reglas.PromesasDePagos
            Dim dtSource As DataTable

            Dim Tipofecha As String = String.Empty
            Dim Localidad As Int32 = 0
            Dim Estado As String = String.Empty
            Dim idUsuario As String = String.Empty

            ' Cuota queries by "VENCIMIENTO" and any other choice by "CREACION".
            Tipofecha = IIf((rbCuota.Checked), "VENCIMIENTO", "CREACION").ToString

            'Usuario
            If chbNombreUsuario.Checked = True Then
                ' Consultar has already rejected this filter with no selection, so SelectedValue
                ' is set here.
                idUsuario = cmbUsuarios.SelectedValue.ToString
            End If

            'Localidad
            If chbLocalidad.Checked = True Then Localidad = Int32.Parse(bscCodigoLocalidad.Text)

            'Estado de la promesa
            If chbEstado.Checked = True Then Estado = cmbEstados.SelectedValue.ToString

            ' The tenedor name is passed as its text even when the filter is off; its handler has
            ' then cleared it to an empty string.
            dtSource = cnt.GetInforme(dtpDesde.Value, dtpHasta.Value, Tipofecha, Localidad, Me._idDato, bscNombreTenedor.Text, Estado, idUsuario)

            Me.ugDetalle.DataSource = dtSource
            ' Rows.Count is the number of rows in the newly bound table.
            Me.tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString + " Registros"

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region


End Class
End Namespace

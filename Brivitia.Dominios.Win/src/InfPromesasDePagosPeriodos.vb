' A Windows Forms report that lists payment promises within a date range, narrowed by optional
' filters that are each switched on by a checkbox. OnLoad fills the combos and sets today's range.
' btnConsultar_Click checks that every enabled filter has a value, then CargaGrillaDetalle passes
' those values, or empty and -1 defaults, to PromesasDePagos.GetInformePeriodo and binds the
' returned DataTable to ugDetalle. The bound rows then feed printing and the Excel and PDF
' exports, and a double-click or the "Ver" button opens detail forms from the row's IdDato and
' IdPromesaDePago. Refresh (toolbar or F5) resets the filters and empties the grid instead of
' querying again.
Imports Brivitia.Win
Imports Brivitia.Dominios.Entidades
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Brivitia.Dominios.Reglas


Namespace Brivitia.Dominios.Win
Public Class InfPromesasDePagosPeriodos
#Region "   Propiedades, Instancias y Variables privadas   "
    ''' <summary>
    ''' Created in OnLoad, where it fills the combos. Any use before OnLoad would find it Nothing.
    ''' </summary>
    Private _publicos As Publicos    'Para poder usar las funciones de Publicos.vb
    Public ConsultarAutomaticamente As Boolean = False
    Public _docTitular As String = ""
    Public _idDato As Int64 = -1
    Public _docTenedor As String = ""
#End Region

#Region "   Constructor   "
    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

#End Region

#Region "   Sobrecargas   "
    ''' <summary>
    ''' MyBase.OnLoad runs first so the Load event is raised before the combos are filled. Any
    ''' failure while loading is shown in a message, and the form stays open with whatever was
    ''' filled before the error.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicos = New Publicos()

            dtpDesde.Value = DateTime.Today
            ' The end of the range is set to 23:59:59, so the default range takes in the whole
            ' current day, from today 00:00:00 through today 23:59:59.
            dtpHasta.Value = DateTime.Today.Date.AddHours(23).AddMinutes(59).AddSeconds(59)
            _publicos.CargaComboUsuarios(cmbUsuarios)
            _publicos.CargaComboTipoDePromesa(cmbTipoDePromesa)
            _publicos.CargaComboEstadosCuotas(cmbEstadoCuota)
            _publicos.CargarComboLocalidadesImpicadas(cmbLocalidad)
            ' No locality is preselected, so btnConsultar rejects a checked locality filter until
            ' the user picks one.
            cmbLocalidad.SelectedIndex = -1
            CargarColumnasASumar()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "   Eventos    "
    ''' <summary>
    ''' F5 does the same as the refresh button, which clears filters and rows; it does not repeat
    ''' the last query.
    ''' </summary>
    Private Sub InfPromesasDePagosPeriodos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' RefrescarDatosGrilla empties the bound table, so the status text that follows normally reads
    ''' "0 Registros".
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Cursor = Cursors.WaitCursor
            RefrescarDatosGrilla()
            tssRegistros.Text = ugDetalle.Rows.Count.ToString & " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Printing does nothing on an empty grid. The header stacks the company name, the form title
    ''' and a summary of the active filters, read from the controls at print time.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            If ugDetalle.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim strFiltros As String = String.Empty
            strFiltros = "Filtros: Rango de Fechas: desde el " & dtpDesde.Text & " hasta el " & dtpHasta.Text
            ' "Pago" when rbCuota is checked and "Promesa" otherwise, the same choice that
            ' CargaGrillaDetalle sends as PAGO or PROMESA.
            strFiltros = strFiltros & ",  Tipo de Fecha: " & IIf(rbCuota.Checked = True, "Pago", "Promesa").ToString
            If chbNombreUsuario.Checked Then
                strFiltros = strFiltros & " / Usuario: " & cmbUsuarios.Text
            End If
            If chbNroCuota.Checked Then
                strFiltros = strFiltros & " / NroCuota: " & txtNroCuota.Text
            End If
            If chbPeriodo.Checked Then
                strFiltros = strFiltros & " / Periodo: " & txtPeriodo.Text
            End If
            If chbCuota.Checked Then
                strFiltros = strFiltros & " / Estado Cuota: " & cmbEstadoCuota.Text
            End If
            If chbLocalidad.Checked Then
                strFiltros = strFiltros & " / Localidad: " & cmbLocalidad.Text
            End If
            If chbTipoDePromesa.Checked Then
                strFiltros = strFiltros & " / Tipo de Promesa: " & cmbTipoDePromesa.Text
            End If
            Dim strHeader As String = Brivitia.Win.Publicos.NombreEmpresa & Environment.NewLine _
                & Environment.NewLine & Me.Text & Environment.NewLine & Environment.NewLine & strFiltros

            ' The document is attached to the preview dialog on every print, before its header,
            ' margins and footer are set.
            UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1

            Me.UltraGridPrintDocument1.Header.TextCenter = strHeader
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' Page margins are in hundredths of an inch. The bottom margin is twice the others,
            ' and the layout is landscape so the wide grid fits.
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            Me.UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            ' The center of the footer holds the print date, and PagePrinting fills in the page
            ' number on the right.
            Me.UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & DateTime.Today.ToString("dd/MM/yyyy")
            Me.UltraPrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' The suggested file name comes from the form's Name. The export runs only when the dialog
    ''' returns OK with a non-blank path, and the Excel97To2003 format matches the .xls filter.
    ''' </summary>
    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"
            If (sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso String.IsNullOrEmpty(sfdExportar.FileName.Trim) = False) Then
                UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Works the same way as the Excel export but writes PDF; the shared sfdExportar gets its file
    ''' name and filter reset on each use.
    ''' </summary>
    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"
            If (sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso String.IsNullOrEmpty(sfdExportar.FileName.Trim) = False) Then
                UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Raised once for each page, so the right side of the footer is rewritten with the current
    ''' page number before that page is drawn.
    ''' </summary>
    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        Me.UltraGridPrintDocument1.Footer.TextRight = "Página: " & UltraGridPrintDocument1.PageNumber.ToString
    End Sub

    ''' <summary>
    ''' When checked, the range is widened to the whole month that dtpDesde is in. For example, day
    ''' 17 of month 3 becomes day 1 of month 3 at midnight, and the end becomes day 1 of month 4
    ''' minus one day, the last day of month 3, at 23:59:59.
    ''' </summary>
    Private Sub chkMesCompleto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMesCompleto.CheckedChanged
        Try
            If chkMesCompleto.Checked Then
                'Fecha Desde
                Dim fecha As New DateTime
                ' The string is built day/month/year and read as es-AR, day first. If it fails,
                ' the catch unchecks the box, which fires this handler again and re-enables both
                ' pickers.
                fecha = DateTime.Parse("01/" & dtpDesde.Value.Month.ToString("00") & "/" & dtpDesde.Value.Year.ToString("0000"), New Globalization.CultureInfo("es-AR"))
                ' The end date is calculated from this updated first-of-month value. Adding one
                ' month and subtracting one day then gives the right last day for months of 28 to
                ' 31 days.
                dtpDesde.Value = fecha

                'Fecha hasta
                Dim fechaHasta As New DateTime
                fechaHasta = dtpDesde.Value.AddMonths(1)
                fechaHasta = fechaHasta.AddDays(-1).AddHours(23).AddMinutes(59).AddSeconds(59)
                dtpHasta.Value = fechaHasta
            End If
            ' Both pickers stay locked while the box is checked so the range stays a full month.
            ' Unchecking unlocks them but keeps the month range.
            dtpDesde.Enabled = Not chkMesCompleto.Checked
            dtpHasta.Enabled = Not chkMesCompleto.Checked
        Catch ex As Exception
            chkMesCompleto.Checked = False
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Filters are checked in a fixed order, and the first one that is enabled but empty stops the
    ''' query and takes focus. The locality, estado and tipo checkboxes preselect the first item
    ''' when checked, so for those a rejection mostly means an empty combo. The usuario combo has no
    ''' preselection and must be picked by hand.
    ''' </summary>
    Public Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try

            If (chbLocalidad.Checked And cmbLocalidad.SelectedIndex = -1) Then
                MessageBox.Show("ATENCION: NO seleccionó una Localidad aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbLocalidad.Focus()
                Exit Sub
            End If

            If (chbNombreUsuario.Checked And cmbUsuarios.SelectedIndex = -1) Then
                MessageBox.Show("ATENCION: NO seleccionó un Usuario aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbUsuarios.Focus()
                Exit Sub
            End If

            If (chbNroCuota.Checked And txtNroCuota.Text.Length = 0) Then
                MessageBox.Show("ATENCION: NO seleccionó una Cuota aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtNroCuota.Focus()
                Exit Sub
            End If

            If (chbCuota.Checked And cmbEstadoCuota.SelectedIndex = -1) Then
                MessageBox.Show("ATENCION: NO seleccionó un filtro de Cuota, aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbEstadoCuota.Focus()
                Exit Sub
            End If

            If (chbPeriodo.Checked And txtPeriodo.Text.Length = 0) Then
                MessageBox.Show("ATENCION: NO seleccionó un Periodo aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtPeriodo.Focus()
                Exit Sub
            End If

            If (chbTipoDePromesa.Checked And cmbTipoDePromesa.SelectedIndex = -1) Then
                MessageBox.Show("ATENCION: NO seleccionó un Tipo de Promesa aunque activó ese Filtro", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbTipoDePromesa.Focus()
                Exit Sub
            End If

            ' Unchecking expand-all collapses the current rows and leaves the new result
            ' collapsed. The checkbox is enabled here because RefrescarDatosGrilla disables it.
            chkExpandAll.Enabled = True
            chkExpandAll.Checked = False
            Cursor = Cursors.WaitCursor
            CargaGrillaDetalle()

            If ugDetalle.Rows.Count > 0 Then
                btnConsultar.Focus()
            Else
                ' The cursor is restored before the message box so the wait cursor is not shown
                ' while the dialog is open.
                Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la seleccion !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' On any failure, including one rethrown by CargaGrillaDetalle, the status shows zero
            ' records.
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub chkExpandAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    ''' <summary>
    ''' Needs an IdDato column in the bound table. Builds the full Dato with its pagos, gestiones
    ''' and alertas, then opens DatosDetalle without blocking, as a child of this form's MDI parent.
    ''' </summary>
    Private Sub ugDetalle_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles ugDetalle.DoubleClickCell
        Try
            Dim idd As Int64
            Dim unDato As Dato
            Cursor = Cursors.WaitCursor
            idd = e.Cell.Row.Cells("IdDato").Value

            unDato = New Reglas.Datos().GetUno(e.Cell.Row.Cells("IdDato").Value)
            unDato.Pagos = New Reglas.Pagos().GetDeUnDato(IdDato:=idd)
            unDato.Gestiones = New Reglas.Gestiones().GetDeUnDato(IdDato:=idd)
            unDato.Alertas = New Reglas.Alertas().GetDeUnDato(IdDato:=idd)
            Cursor = Cursors.Default

            Dim f As New DatosDetalle(unDato)
            f.StateForm = Brivitia.Win.StateForm.Load
            f.MdiParent = Me.MdiParent
            f.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Runs when a data source is bound. It forces a flat single-band view, adds row selectors with
    ''' a column-chooser button in their header, and makes a cell click select the whole row.
    ''' </summary>
    Private Sub ugdDetalle_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        e.Layout.Override.SpecialRowSeparator = SpecialRowSeparator.GroupByRow
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = Color.FromArgb(218, 217, 241)
        e.Layout.Override.SpecialRowSeparatorHeight = 6
        e.Layout.Override.BorderStyleSpecialRowSeparator = UIElementBorderStyle.RaisedSoft
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        ugDetalle.DisplayLayout.Override.RowSelectorHeaderStyle = RowSelectorHeaderStyle.ColumnChooserButton
        ugDetalle.DisplayLayout.Override.RowSelectors = DefaultableBoolean.True
        ugDetalle.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect

    End Sub

    ''' <summary>
    ''' Only reacts to buttons in the column captioned "Ver" on real rows (index other than -1). It
    ''' loads the promise by IdPromesaDePago and attaches its Dato with only the pagos, unlike the
    ''' double-click, and shows the detail form modally.
    ''' </summary>
    Private Sub ugdDetalle_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles ugDetalle.ClickCellButton
        Dim pdep As PromesasDePagosDetalle
        Try
            If e.Cell.Row.Index <> -1 Then
                If Not e.Cell.Column.Header.Caption Is Nothing Then
                    If e.Cell.Column.Header.Caption = "Ver" Then
                        Dim promesa As PromesaDePago = New Reglas.PromesasDePagos().GetUno(e.Cell.Row.Cells("IdPromesaDePago").Value)
                        Dim d As Dato = New Reglas.Datos().GetUno(e.Cell.Row.Cells("IdDato").Value)
                        d.Pagos = New Reglas.Pagos().GetDeUnDato(IdDato:=d.IdDato)
                        promesa.Dato = d

                        pdep = New PromesasDePagosDetalle(promesa)
                        pdep.StateForm = Brivitia.Win.StateForm.Load
                        pdep.ShowDialog()
                    End If
                End If
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    ''' <summary>
    ''' Unchecking clears the text, so the box is empty the next time it is enabled.
    ''' CargaGrillaDetalle and the print header read the text only while the box is checked.
    ''' </summary>
    Private Sub chbNroCuota_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbNroCuota.CheckedChanged
        txtNroCuota.Enabled = chbNroCuota.Checked
        If chbNroCuota.Checked Then
            txtNroCuota.Focus()
        Else
            txtNroCuota.Text = String.Empty
        End If
    End Sub
    Private Sub chbPeriodo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbPeriodo.CheckedChanged
        txtPeriodo.Enabled = chbPeriodo.Checked
        If chbPeriodo.Checked Then
            txtPeriodo.Focus()
        Else
            txtPeriodo.Text = String.Empty
        End If
    End Sub
    ''' <summary>
    ''' Unlike the other combos, checking this filter does not preselect a user, so the validation
    ''' in btnConsultar asks for an explicit choice.
    ''' </summary>
    Private Sub chbUsuario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbNombreUsuario.CheckedChanged
        cmbUsuarios.Enabled = chbNombreUsuario.Checked
        If chbNombreUsuario.Checked Then
            cmbUsuarios.Focus()
        Else
            cmbUsuarios.SelectedIndex = -1
        End If
    End Sub
#End Region

#Region "   Metodos privados   "
    Private Sub CargarColumnasASumar()
    End Sub

    ''' <summary>
    ''' Puts every filter back to its default, with the range set to today and the promise date
    ''' type. Each uncheck runs its own handler, which disables and clears that control. Rows are
    ''' removed from the bound DataTable itself, so the grid keeps its columns and layout.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        chkMesCompleto.Checked = False
        dtpDesde.Value = DateTime.Today
        dtpHasta.Value = DateTime.Today.AddHours(23).AddMinutes(59).AddSeconds(59)
        rbPromesa.Checked = True
        chbNombreUsuario.Checked = False
        chbNroCuota.Checked = False
        chbPeriodo.Checked = False
        chbCuota.Checked = False
        chbLocalidad.Checked = False
        chbTipoDePromesa.Checked = False
        chkExpandAll.Checked = False
        chkExpandAll.Enabled = False

        If Not ugDetalle.DataSource Is Nothing Then
            ' The cast matches how CargaGrillaDetalle binds: the data source is always set to a
            ' DataTable.
            DirectCast(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

        dtpDesde.Focus()
    End Sub

    ''' <summary>
    ''' Each filter starts out as "off" (an empty string, or -1 for the locality) and takes a value
    ''' only while its checkbox is on. The query gets the combos' SelectedValue keys, while the
    ''' print header shows their Text. Errors are rethrown with Throw, which keeps the stack trace,
    ''' so btnConsultar_Click can report them. The cursor is reset here and again by the caller.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Try
            Dim p As Reglas.PromesasDePagos = New Reglas.PromesasDePagos()
            Dim tipoFecha As String = String.Empty
            Dim usuario As String = String.Empty
            Dim nroCuota As String = String.Empty
            Dim periodo As String = String.Empty
            Dim idLocalidad As Int64 = -1
            Dim tipoPromesa As String = String.Empty

            ' Upper-case PAGO or PROMESA tells GetInformePeriodo which date the range applies to.
            tipoFecha = IIf(rbCuota.Checked = True, "PAGO", "PROMESA").ToString
            If chbLocalidad.Checked Then
                ' The locality key is passed through its string form into Int64. A value that is
                ' not numeric throws, and the error reaches btnConsultar_Click.
                idLocalidad = Int64.Parse(cmbLocalidad.SelectedValue.ToString)
            End If
            If chbNombreUsuario.Checked = True Then
                usuario = cmbUsuarios.SelectedValue.ToString
            End If
            If chbNroCuota.Checked = True Then
                nroCuota = txtNroCuota.Text
            End If
            If chbPeriodo.Checked = True Then
                periodo = txtPeriodo.Text
            End If
            Dim cuotaEstado As String = String.Empty
            If chbCuota.Checked = True Then
                cuotaEstado = cmbEstadoCuota.SelectedValue.ToString
            End If
            If chbTipoDePromesa.Checked Then
                tipoPromesa = cmbTipoDePromesa.SelectedValue.ToString
            End If
            Dim dt As DataTable
            dt = p.GetInformePeriodo(dtpDesde.Value, dtpHasta.Value, tipoFecha, usuario, nroCuota, periodo, cuotaEstado, idLocalidad, tipoPromesa)
            ugDetalle.DataSource = dt
            ' Binding the new table fires InitializeLayout again, after which the status shows the
            ' new row count.
            tssRegistros.Text = ugDetalle.Rows.Count.ToString & " Registros"
        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Checking the filter selects the first estado right away, so the filter has a value without a
    ''' manual choice. Unchecking clears the selection.
    ''' </summary>
    Private Sub chbCuota_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbCuota.CheckedChanged
        Try
            cmbEstadoCuota.Enabled = chbCuota.Checked
            If chbCuota.Checked Then
                If cmbEstadoCuota.Items.Count > 0 Then
                    cmbEstadoCuota.SelectedIndex = 0
                End If
                cmbEstadoCuota.Focus()
            Else
                cmbEstadoCuota.SelectedIndex = -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Hides the grid's Localidad column while this filter is on and shows it again when the filter
    ''' is off. It also preselects the first locality and clears the selection when unchecked.
    ''' Errors here are reported rather than propagated.
    ''' </summary>
    Private Sub chbLocalidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbLocalidad.CheckedChanged
        Try
            cmbLocalidad.Enabled = chbLocalidad.Checked
            ugDetalle.DisplayLayout.Bands(0).Columns("Localidad").Hidden = chbLocalidad.Checked
            If chbLocalidad.Checked Then
                If cmbLocalidad.Items.Count > 0 Then
                    cmbLocalidad.SelectedIndex = 0
                End If
                cmbLocalidad.Focus()
            Else
                cmbLocalidad.SelectedIndex = -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Behaves like the estado filter: checking preselects the first promise type and gives focus,
    ''' and unchecking clears the selection so CargaGrillaDetalle sends an empty type.
    ''' </summary>
    Private Sub chbTipoDePromesa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTipoDePromesa.CheckedChanged
        cmbTipoDePromesa.Enabled = chbTipoDePromesa.Checked
        If chbTipoDePromesa.Checked Then
            If cmbTipoDePromesa.Items.Count > 0 Then
                cmbTipoDePromesa.SelectedIndex = 0
            End If
            cmbTipoDePromesa.Focus()
        Else
            cmbTipoDePromesa.SelectedIndex = -1
        End If
    End Sub
#End Region

End Class
End Namespace

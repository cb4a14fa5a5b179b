' Implements a Windows Forms report of the hours each person spent inside, filtered by a date
' range and, optionally, by provider, person and access type. OnLoad fills the combos and creates
' _publicos, which the search-box handlers need later. btnConsultar_Click validates the filters,
' then CargaGrillaDetalle queries Reglas.IngresosEgresos, adds a computed duration to each row and
' binds the table to ugDetalle. Binding raises InitializeLayout, which adds the hour total once,
' and FormatearGrilla then groups and formats the columns. The bound grid is also the source for
' printing and for the Excel and PDF exports.
Imports Brivitia.Win.Extensiones.FormExtensions
Imports Brivitia.Win.Extensiones.ControlExtensions

Namespace Brivitia.SiCAP.Win
Public Class InformeHoras
    ''' <summary>
    ''' Created in OnLoad; the search-box click handlers call it to set up their pick lists, so they
    ''' depend on OnLoad having run first.
    ''' </summary>
    Private _publicos As Publicos
    Private _estaCargando As Boolean = True

    ''' <summary>
    ''' Holds the table from the last query; it is the grid's DataSource until RefrescarDatosGrilla
    ''' clears and unbinds it.
    ''' </summary>
    Dim dtDetalle As DataTable
    Private primeraCarga As Boolean = True

    Public Sub New()
        ' Llamada necesaria para el Diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

    ''' <summary>
    ''' Calls the base first so the Load event runs before the combos are filled. Any failure while
    ''' loading the combos only shows a message and the form stays open.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            _publicos = New Publicos
            _publicos.CargaComboTipoDocumento(Me.cmbTipoDocPersona)
            _publicos.CargaComboTipoDocumento(Me.cmbTipoDoc)
            _publicos.CargaComboTiposAccesos(Me.cmbTipoAcceso)

            'Deselecciona la primera selección del cmbTipoAcceso
            Me.cmbTipoAcceso.SelectedIndex = -1

            'Setea el value del combo de Tipodoc con el valor del parámetro configurado
            If Me.cmbTipoDoc.Items.Count > 0 Then
                ' Preselects the document type configured for providers, but only when the combo
                ' has items to choose from.
                Me.cmbTipoDoc.Text = Publicos.TipoDocumentoProveedor
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#Region "Metodos/Funciones"
    ''' <summary>
    ''' Builds the query filters from the controls, runs the query, then adds two columns to each
    ''' returned row: "Horas", the egress minus ingress time, and "HorasMostrar", that time as hh:mm
    ''' text. It binds the result and formats the grid. Any error, such as a non-numeric document
    ''' number or a row whose dates can't be parsed, stops the whole load and is shown in a message
    ''' box. The exception is not passed up to the caller.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Dim regla As New Reglas.IngresosEgresos
        Dim oFechaDesde As New DateTime
        Dim oFechaHasta As New DateTime
        Dim tipoDocProveedor As String = String.Empty
        Dim nroDocProveedor As Long = 0
        Dim tipoDocPersona As String = String.Empty
        Dim nroDocPersona As Long = 0
        Dim autorizadoPor As String = String.Empty
        Dim codigoAcceso As String = String.Empty
        Try
            oFechaDesde = dtpDesde.Value
            oFechaHasta = dtpHasta.Value


            ' A provider filter is applied only when a document type is selected and a number is
            ' typed. Otherwise an empty type and 0 are sent, for example when chbProveedor has
            ' been unchecked and its fields cleared.
            If cmbTipoDoc.SelectedIndex >= 0 And bscCodigo.Text.Length > 0 Then
                tipoDocProveedor = cmbTipoDoc.Text
                nroDocProveedor = Int64.Parse(bscCodigo.Text)
            End If
            If cmbTipoDocPersona.SelectedIndex >= 0 And bscNroDocPersona.Text.Length > 0 Then
                tipoDocPersona = cmbTipoDocPersona.Text
                nroDocPersona = Int64.Parse(bscNroDocPersona.Text)
            End If
            ' This relies on chbTipoAcceso_CheckedChanged having selected the first item when the
            ' box was checked. SelectedValue is Nothing while no item is selected.
            If chbTipoAcceso.Checked Then
                codigoAcceso = cmbTipoAcceso.SelectedValue.ToString
            End If

            ' Every optional filter that is not active reaches the rule as an empty string or 0.
            ' Only the date range is always applied.
            dtDetalle = regla.GetHorasIngresosEgresos(oFechaDesde, oFechaHasta,
                                                      tipoDocProveedor, nroDocProveedor,
                                                      tipoDocPersona, nroDocPersona, codigoAcceso)
            'Se agrega una columna de de tipo Timespan y de tipo string 
            dtDetalle.Columns.Add("Horas", System.Type.GetType("System.TimeSpan"))
            dtDetalle.Columns.Add("HorasMostrar", System.Type.GetType("System.String"))

            'Se recorre la tabla y se calcula el TimeSpan de horas
            Dim fechaIn As New DateTime
            Dim fechaEgreso As New DateTime
            Dim diferencia As Int64
            Dim horas As TimeSpan
            For Each dr As DataRow In dtDetalle.Rows
                fechaIn = DateTime.Parse(dr.Item("FechaIngreso").ToString)
                fechaEgreso = DateTime.Parse(dr.Item("FechaEgreso").ToString)
                ' The duration comes from the tick difference between the two parsed dates. For
                ' example, an ingress at 08:15 and an egress at 17:45 give 9 hours 30 minutes.
                diferencia = fechaEgreso.Ticks - fechaIn.Ticks
                horas = New TimeSpan(diferencia)
                dr.Item("Horas") = horas
                ' TotalHours is truncated rather than Hours, so stays past 24 hours still read
                ' correctly. For example, 26 h 5 min gives "26:05", and 9 h 30 min gives "09:30".
                dr.Item("HorasMostrar") = String.Format("{0:00}:{1:00}", Math.Truncate(horas.TotalHours), horas.Minutes)
            Next

            ' Setting DataSource raises ugDetalle_InitializeLayout, so the summary exists before
            ' FormatearGrilla runs.
            Me.ugDetalle.DataSource = dtDetalle
            Me.primeraCarga = False
            FormatearGrilla()

            ' Uses the singular label only for exactly one row. Zero rows show "0 Registros".
            If dtDetalle.Rows.Count = 1 Then
                Me.tssRegistros.Text = dtDetalle.Rows.Count.ToString() & " Registro"
            Else
                Me.tssRegistros.Text = dtDetalle.Rows.Count.ToString() & " Registros"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Makes every cell read-only, groups the rows by provider and then by person, hides the key
    ''' and helper columns, and sets the captions, widths and date formats. Every column key named
    ''' here must exist in the bound table, or the lookup throws and CargaGrillaDetalle reports the
    ''' error.
    ''' </summary>
    Private Sub FormatearGrilla()

        With Me.ugDetalle.DisplayLayout.Bands(0)
            Dim dce As Infragistics.Win.UltraWinGrid.ColumnEnumerator = .Columns.GetEnumerator
            While dce.MoveNext
                dce.Current.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End While

            ' The grouping is added only when nothing is sorted yet, so a grouping the user
            ' changed, or one restored by PreferenciasLeer, is kept on later queries. The third
            ' argument makes each column a group-by column rather than a plain sort.
            If .SortedColumns.Count = 0 Then
                .SortedColumns.Add(.Columns("NombreProveedor"), False, True)
                .SortedColumns.Add(.Columns("NombrePersona"), False, True)
            End If

            .Columns("TipoDocProveedor").Hidden = True
            .Columns("NroDocProveedor").Hidden = True
            .Columns("TipoDocPersona").Hidden = True
            .Columns("NroDocPersona").Hidden = True
            .Columns("Tiempo").Hidden = True
            .Columns("FechaVtoInduccSeguridad").Hidden = True

            .Columns("NombreProveedor").Header.Caption = "Proveedor"
            .Columns("NombreProveedor").Width = 170

            .Columns("NombrePersona").Header.Caption = "Persona"
            .Columns("NombrePersona").Width = 200

            .Columns("FechaIngreso").Header.Caption = "Ingreso"
            .Columns("FechaIngreso").Width = 80
            .Columns("FechaIngreso").Format = "dd/MM/yyyy HH:mm"

            .Columns("FechaEgreso").Header.Caption = "Egreso"
            .Columns("FechaEgreso").Width = 80
            .Columns("FechaEgreso").Format = "dd/MM/yyyy HH:mm"

            .Columns("HorasMostrar").Header.Caption = "Horas"
            .Columns("HorasMostrar").Width = 40
            .Columns("HorasMostrar").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            'Se oculatan porque se usan solo para los calculos
            .Columns("Horas").Hidden = True
            .Override.HeaderAppearance.BackColor = Color.Aquamarine
        End With

    End Sub

    ''' <summary>
    ''' Restores the form's default filter state and empties the grid.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        Me.dtpDesde.Value = Date.Today
        ' Sets the end of the range to 23:59:59 today, so the default range covers the whole day.
        Me.dtpHasta.Value = DateTime.Today.Date.AddHours(23).AddMinutes(59).AddSeconds(59)
        ' Unchecking these boxes runs their CheckedChanged handlers, which disable and clear the
        ' provider and person search fields and collapse the grid.
        Me.chbProveedor.Checked = False
        Me.chbPersona.Checked = False
        Me.chkExpandAll.Checked = False
        Me.btnConsultar.Enabled = True
        'Limpia el control y desasigna la grilla
        If Me.ugDetalle.Rows.Count > 0 Then
            ' Empties the bound table before unbinding it. After this the grid has no rows, and
            ' tsbRefrescar_Click reports 0.
            DirectCast(Me.ugDetalle.DataSource, DataTable).Rows.Clear()
        End If
        Me.ugDetalle.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Copies the chosen provider's name, number and document type into the filter controls and
    ''' locks them. The selection stays fixed until chbProveedor is toggled, because that re-enables
    ''' and clears the fields.
    ''' </summary>
    Private Sub CargarDatosProveedor(ByVal dr As System.Windows.Forms.DataGridViewRow)
        Me.bscProveedor.Text = dr.Cells("NombreProveedor").Value.ToString
        Me.bscCodigo.Text = dr.Cells("NroDocProveedor").Value.ToString
        Me.cmbTipoDoc.Text = dr.Cells("TipoDocProveedor").Value.ToString
        Me.bscProveedor.Enabled = False
        Me.bscCodigo.Enabled = False
        Me.cmbTipoDoc.Enabled = False
    End Sub

    ''' <summary>
    ''' Does the same for a person: it fills the type, number and name and locks them until
    ''' chbPersona is toggled.
    ''' </summary>
    Private Sub CargarDatosPersona(ByVal dr As System.Windows.Forms.DataGridViewRow)
        Me.cmbTipoDocPersona.Text = dr.Cells("TipoDocPersona").Value.ToString
        Me.bscNroDocPersona.Text = dr.Cells("NroDocPersona").Value.ToString
        Me.bscPersonaNombre.Text = dr.Cells("NombrePersona").Value.ToString
        Me.bscPersonaNombre.Enabled = False
        Me.bscNroDocPersona.Enabled = False
        Me.cmbTipoDocPersona.Enabled = False

    End Sub
#End Region
#Region "Eventos del Formulario"
    ''' <summary>
    ''' Lets F5 run the same reset as the refresh toolbar button.
    ''' </summary>
    Private Sub InformeVisitasTrabajos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New System.EventArgs())

        End If
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks the filters in order: the date range first, then the provider, then the person. It
    ''' stops at the first failure and moves focus to the control that needs correcting. Only after
    ''' all checks pass does it load the data, with a wait cursor.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try
            If Me.dtpDesde.Value > Me.dtpHasta.Value Then
                MessageBox.Show("La Fecha Desde es Mayor que Hasta, debe corregir el Rango.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.dtpDesde.Focus()
                Exit Sub
            End If

            ' An active provider filter needs a row chosen from either provider search box,
            ' whether searched by number or by name. Typed text alone does not count.
            If Me.chbProveedor.Checked And Me.bscCodigo.Selecciono = False And Me.bscProveedor.Selecciono = False Then
                MessageBox.Show("Activo el filtro de Proveedor, debe seleccionar uno.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.bscCodigo.Focus()
                Exit Sub
            End If

            If Me.chbPersona.Checked And Me.bscNroDocPersona.Selecciono = False And Me.bscPersonaNombre.Selecciono = False Then
                MessageBox.Show("Activo el filtro de Persona, debe seleccionar una.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.bscNroDocPersona.Focus()
                Exit Sub
            End If


            Me.Cursor = Cursors.WaitCursor
            ' CargaGrillaDetalle handles its own errors. The Catch below therefore only sees
            ' failures from the steps that follow it.
            CargaGrillaDetalle()
            ' Runs after the grid is bound, so the saved grid preferences are applied to the new
            ' columns.
            PreferenciasLeer(Me.ugDetalle, Me.tsbPreferencias)
            If Me.ugDetalle.Rows.Count > 0 Then
                ' Expands every group level. Checking chkExpandAll afterwards keeps the box in
                ' step with the grid; its handler expands the groups again.
                Me.ugDetalle.Rows.ExpandAll(True)
                Me.chkExpandAll.Checked = True
                Me.btnConsultar.Focus()
            Else
                ' Restores the cursor before the message box appears, so the dialog is not shown
                ' under a wait cursor.
                Me.Cursor = Cursors.Default
                MessageBox.Show("NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            Me.tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Runs whenever the grid's layout is initialized, including each time a table is bound. The
    ''' count check means the hour total is added only once per layout.
    ''' </summary>
    Private Sub ugDetalle_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        If e.Layout.Bands(0).Summaries.Count = 0 Then
            Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn = e.Layout.Bands(0).Columns("Horas")
            Dim columnMostrar As Infragistics.Win.UltraWinGrid.UltraGridColumn = e.Layout.Bands(0).Columns("HorasMostrar")
            Dim summary As Infragistics.Win.UltraWinGrid.SummarySettings

            ' Adds a custom summary computed by TimeSummary over the hidden TimeSpan column
            ' "Horas". The summary is displayed under the visible "HorasMostrar" column.
            summary = e.Layout.Bands(0).Summaries.Add(Infragistics.Win.UltraWinGrid.SummaryType.Custom, _
                                                                New TimeSummary(column.ToString()), _
                                                                column, _
                                        Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, columnMostrar)
            ' Shows the total in each group-by row, giving subtotals per provider and per person,
            ' and in the footer at the bottom of the grid.
            e.Layout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows Or _
                                                    Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.Bottom

            e.Layout.Bands(0).SummaryFooterCaption = "Total Horas:"
            summary.DisplayFormat = "Total: = {0}"
            summary.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        End If
    End Sub

    Private Sub ugDetalle_InitializeGroupByRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeGroupByRowEventArgs) Handles ugDetalle.InitializeGroupByRow

    End Sub

    Private Sub chkExpandAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If Me.chkExpandAll.Checked Then
            Me.ugDetalle.Rows.ExpandAll(True)
        Else
            Me.ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    ''' <summary>
    ''' Opens a print preview of the grid. The header shows the company name, the form title and the
    ''' date range; the footer shows the branch and the print date. The page number is filled in per
    ''' page by UltraGridPrintDocument1_PagePrinting. If the grid has no rows, nothing is printed.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            If Me.ugDetalle.Rows.Count = 0 Then Exit Sub

            'Construye el encabezado del informe
            Dim sFiltros As String = String.Empty

            ' Uses the pickers' displayed text, so the header shows the range as it appears on
            ' screen.
            sFiltros += "Rango de Fechas: desde el " + Me.dtpDesde.Text + " hasta el " + Me.dtpHasta.Text

            Dim encabezado As String = Publicos.NombreEmpresa & Environment.NewLine & Environment.NewLine _
                         & Me.Text & Environment.NewLine & Environment.NewLine _
                         & sFiltros

            ' Passing components ties the dialog's lifetime to the form's component container.
            Dim c As New Infragistics.Win.Printing.UltraPrintPreviewDialog(components)
            c.AutoSizeMode = AutoSizeMode.GrowAndShrink
            c.Name = "UltraPrintPreviewDialog1"
            c.Document = Me.UltraGridPrintDocument1
            c.Name = Me.Text
            Me.UltraGridPrintDocument1.Header.TextCenter = encabezado
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' These margins are in hundredths of an inch, as in System.Drawing.Printing.
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            Me.UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            ' Reads the branch of the current user, so the footer needs a logged-in user with a
            ' branch.
            Me.UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " + Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre
            Me.UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")
            ' The preview opens as a modeless window inside the same MDI parent as this form.
            c.MdiParent = Me.MdiParent
            c.Show()
            c.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            ' Suggests the form's name as the file name. The Excel 97-2003 format matches the .xls
            ' filter.
            sfdExportar.FileName = Me.Name + ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"
            If sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                ' Exports only after the user confirms a non-blank file name. Cancelling the
                ' dialog does nothing.
                Me.UltraGridExcelExporter1.Export(Me.ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            ' Uses the same dialog and checks as the Excel export, with a PDF filter and format.
            sfdExportar.FileName = Me.Name + ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"
            If sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                Me.UltraGridDocumentExporter1.Export(Me.ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        ' Sets the right footer just before each page prints, so every page shows its own number.
        UltraGridPrintDocument1.Footer.TextRight = "Página: " & (UltraGridPrintDocument1.PageNumber).ToString()
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            RefrescarDatosGrilla()
            ' Always shows "0 Registros", since RefrescarDatosGrilla has just unbound the grid.
            Me.tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString() & " Registros"

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Enables the three provider search controls only while the filter is checked. Unchecking also
    ''' clears them, which is what makes CargaGrillaDetalle skip the provider filter.
    ''' </summary>
    Private Sub chbProveedor_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbProveedor.CheckedChanged
        Try
            Me.cmbTipoDoc.Enabled = Me.chbProveedor.Checked
            Me.bscCodigo.Enabled = Me.chbProveedor.Checked
            Me.bscProveedor.Enabled = Me.chbProveedor.Checked
            'Limpia los controles del Buscador
            If Me.chbProveedor.Checked = False Then
                ' Restores the configured provider document type instead of leaving the combo
                ' empty.
                Me.cmbTipoDoc.Text = Publicos.TipoDocumentoProveedor
                Me.bscCodigo.Text = ""
                Me.bscProveedor.Text = ""
            Else
                Me.bscCodigo.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the provider pick list filtered by the typed number. When the box is empty, -1 is
    ''' passed as the number. Text that is not a number throws and is reported in a message box.
    ''' </summary>
    Private Sub bscNroDoc_BuscadorClick() Handles bscCodigo.BuscadorClick
        Dim nroDocumento As Long = -1
        Try

            _publicos.PreparaGrillaProveedores(Me.bscCodigo)
            Dim reglas As New Brivitia.Reglas.Proveedores()
            If Me.bscCodigo.Text.Trim.Length > 0 Then
                nroDocumento = Int64.Parse(Me.bscCodigo.Text.Trim)
            End If

            Me.bscCodigo.Datos = reglas.GetFiltradoPorCodigoTodos(nroDocumento, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' FilaDevuelta is Nothing when no row was picked. In that case the filter fields are left
    ''' unchanged.
    ''' </summary>
    Private Sub bscNroDoc_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigo.BuscadorSeleccion
        Try

            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosProveedor(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the provider pick list filtered by the trimmed name text.
    ''' </summary>
    Private Sub bscProveedor_BuscadorClick() Handles bscProveedor.BuscadorClick
        Try
            _publicos.PreparaGrillaProveedores(Me.bscProveedor)
            Dim reglas As New Brivitia.Reglas.Proveedores()
            Me.bscProveedor.Datos = reglas.GetFiltradoPorNombre(Me.bscProveedor.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscProveedor_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscProveedor.BuscadorSeleccion
        Try

            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosProveedor(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors chbProveedor_CheckedChanged for the person filter, resetting to the configured
    ''' person document type.
    ''' </summary>
    Private Sub chbPersona_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbPersona.CheckedChanged
        Try
            Me.cmbTipoDocPersona.Enabled = Me.chbPersona.Checked
            Me.bscNroDocPersona.Enabled = Me.chbPersona.Checked
            Me.bscPersonaNombre.Enabled = Me.chbPersona.Checked
            'Limpia los controles del Buscador
            If Me.chbPersona.Checked = False Then
                Me.cmbTipoDocPersona.Text = Publicos.TipoDocumentoPersona
                Me.bscNroDocPersona.Text = ""
                Me.bscPersonaNombre.Text = ""
            Else
                Me.bscNroDocPersona.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up persons by document type and number. When the number box is empty, -1 is passed.
    ''' </summary>
    Private Sub bscNroDocPersona_BuscadorClick() Handles bscNroDocPersona.BuscadorClick
        Try
            Dim nrDocumento As Long = -1
            Dim reglas As New Reglas.Personas()

            _publicos.PreparaGrillaPersonas2(Me.bscNroDocPersona)
            If Me.bscNroDocPersona.Text.Trim.Length > 0 Then
                nrDocumento = Int64.Parse(Me.bscNroDocPersona.Text.Trim)
            End If

            ' Sends the combo's SelectedValue rather than its Text, so a document type must be
            ' selected in the combo for the lookup to work.
            Me.bscNroDocPersona.Datos = reglas.GetFiltradoPorTipoYNroDocumento((Me.cmbTipoDocPersona.SelectedValue.ToString), nrDocumento, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNroDocPersona_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDocPersona.BuscadorSeleccion
        Try

            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosPersona(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the person pick list filtered by the trimmed name text.
    ''' </summary>
    Private Sub bscPersonaNombre_BuscadorClick() Handles bscPersonaNombre.BuscadorClick
        Try
            _publicos.PreparaGrillaPersonas2(Me.bscPersonaNombre)
            Dim reglas As New Reglas.Personas()
            Me.bscPersonaNombre.Datos = reglas.GetPorNombre(Me.bscPersonaNombre.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPersonaNombre_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscPersonaNombre.BuscadorSeleccion
        Try

            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosPersona(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Enables the access-type combo only while its box is checked. Unchecking clears the
    ''' selection; checking selects the first item, if there is one.
    ''' </summary>
    Private Sub chbTipoAcceso_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbTipoAcceso.CheckedChanged
        Try
            Me.cmbTipoAcceso.Enabled = Me.chbTipoAcceso.Checked
            'Limpia los controles del Buscador
            If Me.chbTipoAcceso.Checked = False Then
                Me.cmbTipoAcceso.SelectedIndex = -1
            Else
                'Setea por defecto la primera posición del combo
                If Me.cmbTipoAcceso.Items.Count > 0 Then
                    Me.cmbTipoAcceso.SelectedIndex = 0
                End If
            End If
            Me.cmbTipoAcceso.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' When checked, expands the start date to the whole month it falls in and locks both pickers.
    ''' When unchecked, it only unlocks them and keeps the dates as they are.
    ''' </summary>
    Private Sub chkMesCompleto_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkMesCompleto.CheckedChanged
        Try
            If Me.chkMesCompleto.Checked Then
                Me.dtpDesde.Value = New Date(Me.dtpDesde.Value.Year, Me.dtpDesde.Value.Month, 1)
                ' New Date drops the time of day, and one second before the next month's first day
                ' is the month's last second. For example, a start in mid-March gives 1 March
                ' 00:00:00 to 31 March 23:59:59.
                Me.dtpHasta.Value = Me.dtpDesde.Value.AddMonths(1).AddSeconds(-1)
            End If
            Me.dtpDesde.Enabled = Not Me.chkMesCompleto.Checked
            Me.dtpHasta.Enabled = Not Me.chkMesCompleto.Checked

        Catch ex As Exception
            ' Unchecking here re-enters this handler with Checked False, which unlocks the pickers
            ' again.
            Me.chkMesCompleto.Checked = False
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the grid-preferences editor. Errors are handled by the TryCatched extension instead of
    ''' a local Try block.
    ''' </summary>
    Private Sub tsbPreferencias_Click(sender As Object, e As System.EventArgs) Handles tsbPreferencias.Click
        Me.TryCatched(
            Sub()
                Me.PreferenciasCargar(Me.ugDetalle, Me.tsbPreferencias)
            End Sub)
    End Sub

End Class
End Namespace

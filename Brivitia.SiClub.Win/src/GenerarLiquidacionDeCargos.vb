' Windows form that previews, generates, deletes, exports and prints a branch's monthly charge
' liquidation, always for the current user's branch. A period is an Integer in yyyyMM form, and
' the last period comes from Liquidaciones.GetUltimaLiquidacion. Consulting fills _conceptos with
' either the pending movements for the next period or the stored rows of the last liquidation, and
' binds its tables to the summary and detail grids. Generating saves that same _conceptos, so
' Consultar must run first in the pending mode. Refresh, generate and delete all end in
' RefrescarDatosGrilla, which empties the bound tables and disables generation until the next
' query.
Imports System.Windows.Forms
Imports Brivitia.Win
Imports Brivitia.Entidades
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win


Public Class GenerarLiquidacionDeCargos
    Private _publicos As Brivitia.Reglas.Publicos
    ''' <summary>
    ''' Filled by CargaGrillaDetalle and read by GeneracionLiquidacion; its tables are the grids'
    ''' data sources, so clearing grid rows also empties these tables.
    ''' </summary>
    Private _conceptos As DataSet
    Private _inmuebsinprop As DataTable
    Private _propexpensas As DataTable
    ''' <summary>
    ''' Sets the period picker before any query, then hides the observations tab; nothing in this
    ''' class adds that tab back.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            ' Any failure here, such as a lookup error in FechaLiquidacion, is shown as a message
            ' and the form still opens.
            FechaLiquidacion()

            _publicos = New Brivitia.Reglas.Publicos
            Dim oUsuarios As New Brivitia.Reglas.Usuarios

            ' With this page removed, tpObservaciones cannot be the selected tab, so the
            ' observation branches in export and print are not reached.
            Me.tbcDetalle.TabPages.Remove(tpObservaciones)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub

#Region "Funciones Generales"


    Private Sub GenerarLiquidacionDeCargos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' F5 reuses the toolbar refresh handler, so both paths reset the form the same way.
        If e.KeyCode = Windows.Forms.Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New System.EventArgs())
        End If
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            ' The Finally block restores the cursor even when the reset throws.
            Me.Cursor = Cursors.WaitCursor

            RefrescarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub btnConsultar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try
            ' Generation is disabled before loading; CargaGrillaDetalle re-enables it only when
            ' the pending-period rules allow it.
            tsbGeneracion.Enabled = False
            chkExpandAll.Enabled = True
            ' Unchecking here fires CheckedChanged, which collapses the detail grid before new
            ' data is bound.
            chkExpandAll.Checked = False


            Me.Cursor = Cursors.WaitCursor
            CargaGrillaDetalle()
            If ugCargos.Rows.Count > 0 Then
                btnConsultar.Focus()
            Else
                ' The cursor is reset before the message box so the warning is not shown under a
                ' wait cursor.
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsmiAExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try

            ' Exports are skipped silently when the grid of the active tab has no rows.
            If Me.tbcDetalle.SelectedTab Is Me.tpResumen Then
                If Me.ugCargos.Rows.Count = 0 Then Exit Sub
            ElseIf Me.tbcDetalle.SelectedTab Is Me.tpDetalles Then
                If Me.ugCargosDetalle.Rows.Count = 0 Then Exit Sub
            ElseIf Me.tbcDetalle.SelectedTab Is Me.tpObservaciones Then
                If Me.ugObservaciones.Rows.Count = 0 Then Exit Sub
            End If

            Dim ogrdExportar As New UltraGrid
            Dim strNombre As String = String.Empty

            If Me.tbcDetalle.SelectedTab Is Me.tpResumen Then
                ogrdExportar = ugCargos
            ElseIf Me.tbcDetalle.SelectedTab Is Me.tpDetalles Then
                ogrdExportar = ugCargosDetalle
                strNombre = "_Detalle"
            ElseIf Me.tbcDetalle.SelectedTab Is Me.tpObservaciones Then
                ogrdExportar = ugObservaciones
                strNombre = "_Observaciones"

            End If

            ' The suggested file name is the form's Name plus a tab suffix, for example
            ' Name_Detalle.xls for the Detalles tab and Name.xls for the summary.
            sfdExportar.FileName = Me.Name & strNombre & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"
            If sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                Me.Cursor = Cursors.WaitCursor
                ' The Excel97To2003 workbook format matches the .xls extension offered in the
                ' dialog.
                UltraGridExcelExporter1.Export(ogrdExportar, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsmiAPDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try

            ' Same tab checks and naming as the Excel export, but writes a PDF through the
            ' document exporter.
            If Me.tbcDetalle.SelectedTab Is Me.tpResumen Then
                If Me.ugCargos.Rows.Count = 0 Then Exit Sub
            ElseIf Me.tbcDetalle.SelectedTab Is Me.tpDetalles Then
                If Me.ugCargosDetalle.Rows.Count = 0 Then Exit Sub
            ElseIf Me.tbcDetalle.SelectedTab Is Me.tpObservaciones Then
                If Me.ugObservaciones.Rows.Count = 0 Then Exit Sub
            End If

            Dim ogrdExportar As New UltraGrid
            Dim strNombre As String = String.Empty

            If Me.tbcDetalle.SelectedTab Is Me.tpResumen Then
                ogrdExportar = ugCargos
            ElseIf Me.tbcDetalle.SelectedTab Is Me.tpDetalles Then
                ogrdExportar = ugCargosDetalle
                strNombre = "_Detalle"
            ElseIf Me.tbcDetalle.SelectedTab Is Me.tpObservaciones Then
                ogrdExportar = ugObservaciones
                strNombre = "_Observaciones"
            End If

            sfdExportar.FileName = Me.Name & strNombre & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"
            If sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                Me.Cursor = Cursors.WaitCursor
                UltraGridDocumentExporter1.Export(ogrdExportar, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try

            ' Printing also stops when the active tab's grid is empty, before the wait cursor is
            ' set.
            If Me.tbcDetalle.SelectedTab Is Me.tpResumen Then
                If Me.ugCargos.Rows.Count = 0 Then Exit Sub
            ElseIf Me.tbcDetalle.SelectedTab Is Me.tpDetalles Then
                If Me.ugCargosDetalle.Rows.Count = 0 Then Exit Sub
            ElseIf Me.tbcDetalle.SelectedTab Is Me.tpObservaciones Then
                If Me.ugObservaciones.Rows.Count = 0 Then Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor


            Dim strFechas As String = String.Empty
            ' Only month and year of the picker are printed, for example "Periodo: 03/2024".
            strFechas = "Periodo: " & dtpPeriodo.Value.ToString("MM/yyyy")


            ' The header has three parts separated by blank lines: company name, form caption and
            ' period.
            Dim strTextTitulo As String = Brivitia.Reglas.Publicos.NombreEmpresa & Environment.NewLine & Environment.NewLine & Me.Text & Environment.NewLine & Environment.NewLine & strFechas

            If Me.tbcDetalle.SelectedTab Is Me.tpResumen Then
                ' The print document is re-pointed to the grid of the active tab on every print,
                ' so header and page settings below apply to whichever grid is shown.
                UltraGridPrintDocument1.Grid = ugCargos
            ElseIf Me.tbcDetalle.SelectedTab Is Me.tpDetalles Then
                UltraGridPrintDocument1.Grid = ugCargosDetalle
            ElseIf Me.tbcDetalle.SelectedTab Is Me.tpObservaciones Then
                UltraGridPrintDocument1.Grid = ugObservaciones
            End If


            UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1

            Me.UltraGridPrintDocument1.Header.TextCenter = strTextTitulo

            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' con left, top, right, bottom
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            ' Margins are in hundredths of an inch, so these are 0.2 inch on the sides and top and
            ' 0.4 inch at the bottom.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            UltraGridPrintDocument1.DefaultPageSettings.Landscape = True

            ' The footer identifies the current user's branch and today's date in dd/MM/yyyy.
            UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " & Usuario.Actual.Sucursal.Nombre
            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")


            UltraPrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub chkExpandAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked = True Then
            ' The True argument expands or collapses nested rows too, which covers the group-by
            ' rows of the detail grid.
            Me.ugCargosDetalle.Rows.ExpandAll(True)
        Else
            Me.ugCargosDetalle.Rows.CollapseAll(True)
        End If


    End Sub

    Private Sub ugCargosDetalle_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugCargosDetalle.InitializeLayout
        ' Draws a raised, tinted 6-pixel separator above the summary row so the totals stand apart
        ' from the data.
        e.Layout.Override.SpecialRowSeparator = SpecialRowSeparator.SummaryRow
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = Color.FromArgb(218, 217, 241)
        e.Layout.Override.SpecialRowSeparatorHeight = 6
        e.Layout.Override.BorderStyleSpecialRowSeparator = UIElementBorderStyle.RaisedSoft
        e.Layout.ViewStyle = ViewStyle.SingleBand
        ' OutlookGroupBy lets the user drag columns into the group-by box; the expand-all checkbox
        ' then opens or closes those groups.
        e.Layout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
    End Sub

#End Region

#Region "Detalle"


    Private Sub tsbGeneracion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbGeneracion.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            ' The cursor is reset here and in GeneracionLiquidacion's Finally, so it returns to
            ' default whether or not the save fails.
            GeneracionLiquidacion(Usuario.Actual.Sucursal.IdSucursal)

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub tsbEliminarLiquidacion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbEliminarLiquidacion.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Deletion targets the current user's branch and the period shown in the picker.
            EliminarLiquidacion(Usuario.Actual.Sucursal.IdSucursal)

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

#End Region

#Region "Funciones Particulares"

    ''' <summary>
    ''' Refresca los datos en grilla
    ''' </summary>
    ''' 
    Private Sub RefrescarDatosGrilla()
        ' Forces the pending mode and recomputes the period, so after any refresh the next query
        ' previews the period after the last liquidation.
        rbSinLiquidar.Checked = True
        FechaLiquidacion()
        chkExpandAll.Checked = False
        chkExpandAll.Enabled = False
        tsbGeneracion.Enabled = False
        ' Rows are cleared but the tables stay bound, so the grids keep their columns and
        ' summaries; this also empties _conceptos, and generation stays disabled until a new
        ' query.
        If Not ugCargos.DataSource Is Nothing Then DirectCast(ugCargos.DataSource, DataTable).Rows.Clear()
        If Not ugCargosDetalle.DataSource Is Nothing Then DirectCast(ugCargosDetalle.DataSource, DataTable).Rows.Clear()
        If Not ugObservaciones.DataSource Is Nothing Then DirectCast(ugObservaciones.DataSource, DataTable).Rows.Clear()
    End Sub
    Private Sub CargaGrillaDetalle()
        Dim olis As New Brivitia.SiClub.Reglas.Liquidaciones
        ' The returned value is read as a yyyyMM period; 1 or less is treated as "no liquidation
        ' yet".
        Dim intIdLiq As Integer = olis.GetUltimaLiquidacion(Usuario.Actual.Sucursal.IdSucursal)
        If rbSinLiquidar.Checked = True Then
            Dim datFecha As Date
            If intIdLiq > 1 Then
                ' The Substring calls require at least six digits: 202312 parses to 2023-12-01,
                ' and AddMonths below gives January 2024, crossing the year correctly.
                datFecha = Date.Parse(intIdLiq.ToString.Substring(0, 4) & "-" & intIdLiq.ToString.Substring(4, 2) & "-01")
            Else
                ' Without a previous liquidation, one month back then one forward yields the
                ' current month; only the month and year matter because the period is later
                ' formatted as yyyyMM.
                datFecha = Date.Now.AddMonths(-1)
            End If
            dtpPeriodo.Value = datFecha.AddMonths(1)

            tsbEliminarLiquidacion.Enabled = False
            ' Loads the pending movements of the next period, with the summary table
            ' CargosClientes and the detail table CargosClientesDetalle.
            _conceptos = olis.GetMovimientosLiquidacionPorCliente(Usuario.Actual.Sucursal.IdSucursal, Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM")))
            Me.ugCargos.DataSource = _conceptos.Tables("CargosClientes")
            Me.ugCargosDetalle.DataSource = _conceptos.Tables("CargosClientesDetalle")
            ' A FechaFacturado later than 1900-01-01 marks the last liquidation as invoiced; a new
            ' period can be generated only then or when none exists.
            If intIdLiq <= 1 OrElse olis.GetUno(intIdLiq, Usuario.Actual.Sucursal.IdSucursal).FechaFacturado > Date.Parse("1900-01-01") Then
                Me.tsbGeneracion.Enabled = True
            Else
                Me.tsbGeneracion.Enabled = False
            End If

        Else
            ' In the last-liquidation mode there must be a stored liquidation, and the grids are
            ' unbound before the error is raised so stale rows are not left on screen.
            If intIdLiq <= 1 Then
                Me.tsbGeneracion.Enabled = False
                Me.tsbEliminarLiquidacion.Enabled = False
                Me.ugCargos.DataSource = Nothing
                Me.ugCargosDetalle.DataSource = Nothing
                Throw New Exception("Indico Ultima Liquidacion pero Nunca se Liquido por Primera Vez.")
            End If

            ' Deleting is allowed only while the last liquidation has not been invoiced.
            If olis.GetUno(intIdLiq, Usuario.Actual.Sucursal.IdSucursal).FechaFacturado > Date.Parse("1900-01-01") Then
                Me.tsbEliminarLiquidacion.Enabled = False
            Else
                Me.tsbEliminarLiquidacion.Enabled = True
            End If

            Me.tsbGeneracion.Enabled = False
            ' Reads the stored rows of the last liquidation, including its observations table, and
            ' generation stays disabled because these rows are already saved.
            _conceptos = olis.GetUltimaLiquidacionPorCliente(Usuario.Actual.Sucursal.IdSucursal, intIdLiq)
            Me.ugCargos.DataSource = _conceptos.Tables("CargosClientes")
            Me.ugCargosDetalle.DataSource = _conceptos.Tables("CargosClientesDetalle")
            Me.ugObservaciones.DataSource = _conceptos.Tables("LiquidacionObservacion")
            ' The picker shows the liquidation's own period, not the next one, and
            ' EliminarLiquidacion reads this value as the period to delete.
            dtpPeriodo.Value = Date.Parse(intIdLiq.ToString.Substring(0, 4) & "-" & intIdLiq.ToString.Substring(4, 2) & "-01")
        End If


        ' Passes the summary grid and its NombreCliente column to the shared grid helper.
        Brivitia.Win.Ayudante.Grilla.AgregarFiltroEnLinea(ugCargos, "NombreCliente")

        Me.tssRegistros.Text = ugCargos.Rows.Count.ToString & " Registros"


        ' Formatting runs after binding because the band's columns only exist once a data source
        ' is set.
        FormatearGrillaCliente()
        FormatearGrillaAdicionales()


    End Sub
    Private Sub FormatearGrillaAdicionales()
        ' Every column is hidden first, so only the columns named below are shown; any new column
        ' in the detail table stays hidden unless it is added here.
        With Me.ugCargosDetalle.DisplayLayout.Bands(0)
            'COLUMNAS INVISIBLES
            For Each oColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn In .Columns
                oColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                oColumn.Hidden = True
            Next

            .Columns(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString).Hidden = False
            .Columns(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString).Header.Caption = "#"
            .Columns(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString).Width = 30
            .Columns(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString).MinWidth = 30
            .Columns(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns(SocioFamiliar.Columnas.CodigoSocio.ToString).Hidden = False
            .Columns(SocioFamiliar.Columnas.CodigoSocio.ToString).Header.Caption = "Codigo"
            .Columns(SocioFamiliar.Columnas.CodigoSocio.ToString).Width = 60
            .Columns(SocioFamiliar.Columnas.CodigoSocio.ToString).MinWidth = 60
            ' VisiblePosition values only need to be in increasing order; gaps such as 3, 8 and 11
            ' still produce this left-to-right order.
            .Columns(SocioFamiliar.Columnas.CodigoSocio.ToString).Header.VisiblePosition = 1

            .Columns(SocioFamiliar.Columnas.NombreSocio.ToString).Hidden = False
            .Columns(SocioFamiliar.Columnas.NombreSocio.ToString).Header.Caption = "Nombre"
            .Columns(SocioFamiliar.Columnas.NombreSocio.ToString).Width = 150
            ' Keeps the member name visible when the user groups by it, so grouped rows still show
            ' who they belong to.
            .Columns(SocioFamiliar.Columnas.NombreSocio.ToString).HiddenWhenGroupBy = Infragistics.Win.DefaultableBoolean.False
            .Columns(SocioFamiliar.Columnas.NombreSocio.ToString).Header.VisiblePosition = 2
            .Columns(SocioFamiliar.Columnas.NombreSocio.ToString).FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains

            .Columns(LiquidacionDetalleCliente.Columnas.Actividad.ToString).Hidden = False
            .Columns(LiquidacionDetalleCliente.Columnas.Actividad.ToString).Header.Caption = "Actividad"
            .Columns(LiquidacionDetalleCliente.Columnas.Actividad.ToString).Width = 80
            .Columns(LiquidacionDetalleCliente.Columnas.Actividad.ToString).Header.VisiblePosition = 3

            .Columns(LiquidacionDetalleCliente.Columnas.CategoriaActividad.ToString).Hidden = False
            .Columns(LiquidacionDetalleCliente.Columnas.CategoriaActividad.ToString).Header.Caption = "Categoría"
            .Columns(LiquidacionDetalleCliente.Columnas.CategoriaActividad.ToString).Width = 80
            .Columns(LiquidacionDetalleCliente.Columnas.CategoriaActividad.ToString).Header.VisiblePosition = 8

            ' CantidadPersonas and Precio stay hidden but keep their numeric format in case they
            ' are shown or exported.
            .Columns(LiquidacionDetalleCliente.Columnas.CantidadPersonas.ToString).Hidden = True
            .Columns(LiquidacionDetalleCliente.Columnas.CantidadPersonas.ToString).Header.Caption = "Cantidad"
            .Columns(LiquidacionDetalleCliente.Columnas.CantidadPersonas.ToString).Width = 80
            .Columns(LiquidacionDetalleCliente.Columnas.CantidadPersonas.ToString).Format = "N2"
            .Columns(LiquidacionDetalleCliente.Columnas.CantidadPersonas.ToString).MaskInput = "{double:-9.2}"
            .Columns(LiquidacionDetalleCliente.Columnas.CantidadPersonas.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns(LiquidacionDetalleCliente.Columnas.Precio.ToString).Hidden = True
            .Columns(LiquidacionDetalleCliente.Columnas.Precio.ToString).Header.Caption = "Precio"
            .Columns(LiquidacionDetalleCliente.Columnas.Precio.ToString).Width = 80
            .Columns(LiquidacionDetalleCliente.Columnas.Precio.ToString).Format = "N2"
            .Columns(LiquidacionDetalleCliente.Columnas.Precio.ToString).MaskInput = "{double:-9.2}"
            .Columns(LiquidacionDetalleCliente.Columnas.Precio.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' importe is addressed by a literal name rather than a Columnas enum, so it must match
            ' the column name in the returned table exactly.
            .Columns("importe").Hidden = False
            .Columns("importe").Header.Caption = "Importe"
            .Columns("importe").Width = 80
            .Columns("importe").Format = "N2"
            .Columns("importe").MaskInput = "{double:-9.2}"
            .Columns("importe").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("importe").Header.VisiblePosition = 11

            .Columns(LiquidacionDetalleCliente.Columnas.Observacion.ToString).Hidden = True
            .Columns(LiquidacionDetalleCliente.Columnas.Observacion.ToString).Header.Caption = "Observaciones"
            .Columns(LiquidacionDetalleCliente.Columnas.Observacion.ToString).Width = 80
            .Columns(LiquidacionDetalleCliente.Columnas.Observacion.ToString).FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains

            ' Summaries are cleared on each call, so the following Count check always passes and
            ' the total is rebuilt once per query rather than stacked.
            .Summaries.Clear()

            If .Summaries.Count = 0 Then

                Me.ugCargosDetalle.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
                Dim _col As UltraGridColumn = Me.ugCargosDetalle.DisplayLayout.Bands(0).Columns("importe")
                ' A single sum of importe is fixed at the bottom, for example rows of 100.00 and
                ' 50.50 show "Totales:" 150.50, formatted N2.
                Dim o_summary As SummarySettings = Me.ugCargosDetalle.DisplayLayout.Bands(0).Summaries.Add("importe", Infragistics.Win.UltraWinGrid.SummaryType.Sum, _col)

                o_summary.DisplayFormat = "{0:N2}"
                o_summary.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

                Me.ugCargosDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
            End If

        End With

        Me.ugCargosDetalle.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.ugCargosDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        ' Adds a filter row above the data whose operators default to Contains, so typing part of
        ' a name matches anywhere in the text.
        Me.ugCargosDetalle.DisplayLayout.Override.FilterUIType = FilterUIType.FilterRow
        Me.ugCargosDetalle.DisplayLayout.Override.FilterOperatorDefaultValue = FilterOperatorDefaultValue.Contains
        Me.ugCargosDetalle.DisplayLayout.Override.FilterOperatorLocation = FilterOperatorLocation.AboveOperand
        Me.ugCargosDetalle.DisplayLayout.Override.FilterRowAppearance.BackColor = Color.AntiqueWhite

    End Sub
    Private Sub FormatearGrillaObservaciones()
        ' Same hide-all-then-show pattern for the observations grid, showing only member code and
        ' name.
        With Me.ugObservaciones.DisplayLayout.Bands(0)
            'COLUMNAS INVISIBLES
            For Each oColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn In .Columns
                oColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                oColumn.Hidden = True
            Next

            ' IdCliente stays hidden but gets a caption and position so it lines up if it is made
            ' visible or exported.
            .Columns(Socio.Columnas.IdCliente.ToString).Hidden = True
            .Columns(Socio.Columnas.IdCliente.ToString).Header.Caption = "Id Cliente"
            .Columns(Socio.Columnas.IdCliente.ToString).Width = 60
            .Columns(Socio.Columnas.IdCliente.ToString).MinWidth = 60
            .Columns(Socio.Columnas.IdCliente.ToString).Header.VisiblePosition = 0

            .Columns(SocioFamiliar.Columnas.CodigoSocio.ToString).Hidden = False
            .Columns(SocioFamiliar.Columnas.CodigoSocio.ToString).Header.Caption = "Codigo"
            .Columns(SocioFamiliar.Columnas.CodigoSocio.ToString).Width = 60
            .Columns(SocioFamiliar.Columnas.CodigoSocio.ToString).MinWidth = 60
            .Columns(SocioFamiliar.Columnas.CodigoSocio.ToString).Header.VisiblePosition = 1

            .Columns(SocioFamiliar.Columnas.NombreSocio.ToString).Hidden = False
            .Columns(SocioFamiliar.Columnas.NombreSocio.ToString).Header.Caption = "Nombre"
            .Columns(SocioFamiliar.Columnas.NombreSocio.ToString).Width = 200
            .Columns(SocioFamiliar.Columnas.NombreSocio.ToString).HiddenWhenGroupBy = Infragistics.Win.DefaultableBoolean.False
            .Columns(SocioFamiliar.Columnas.NombreSocio.ToString).Header.VisiblePosition = 2

        End With

        Me.ugCargosDetalle.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.ugCargosDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

    End Sub
    Private Sub FormatearGrillaCliente()
        ' Summary grid with one row per member: code, name, fee, extras and total, all others
        ' hidden.
        With Me.ugCargos.DisplayLayout.Bands(0)

            'COLUMNAS INVISIBLES
            For Each oColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn In .Columns
                oColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                oColumn.Hidden = True
            Next

            .Columns(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString).Hidden = False
            .Columns(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString).Header.Caption = "#"
            .Columns(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString).Width = 30
            .Columns(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString).MinWidth = 30
            .Columns(LiquidacionCargo.Columnas.IdLiquidacionCargo.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns(SocioFamiliar.Columnas.CodigoSocio.ToString).Hidden = False
            .Columns(SocioFamiliar.Columnas.CodigoSocio.ToString).Header.Caption = "Código"
            .Columns(SocioFamiliar.Columnas.CodigoSocio.ToString).Width = 60
            .Columns(SocioFamiliar.Columnas.CodigoSocio.ToString).MinWidth = 60
            .Columns(SocioFamiliar.Columnas.CodigoSocio.ToString).Header.VisiblePosition = 1
            .Columns(SocioFamiliar.Columnas.CodigoSocio.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            'COLUMNAS VISIBLES
            .Columns(SocioFamiliar.Columnas.NombreSocio.ToString).Hidden = False
            .Columns(SocioFamiliar.Columnas.NombreSocio.ToString).Header.Caption = "Socio"
            .Columns(SocioFamiliar.Columnas.NombreSocio.ToString).Width = 230
            .Columns(SocioFamiliar.Columnas.NombreSocio.ToString).Header.VisiblePosition = 2

            ' Cuota, Adicionales and importeTotal are literal column names and must match the
            ' CargosClientes table returned by the rules layer.
            .Columns("Cuota").Hidden = False
            .Columns("Cuota").Header.Caption = "Cuota"
            .Columns("Cuota").Width = 80
            .Columns("Cuota").Format = "N2"
            .Columns("Cuota").MaskInput = "{double:-9.2}"
            .Columns("Cuota").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Cuota").Header.VisiblePosition = 3

            .Columns("Adicionales").Hidden = False
            .Columns("Adicionales").Header.Caption = "Adicionales"
            .Columns("Adicionales").Width = 80
            .Columns("Adicionales").Format = "N2"
            .Columns("Adicionales").MaskInput = "{double:-9.2}"
            .Columns("Adicionales").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Adicionales").Header.VisiblePosition = 4

            .Columns("importeTotal").Hidden = False
            .Columns("importeTotal").Header.Caption = "Total"
            .Columns("importeTotal").Width = 80
            .Columns("importeTotal").Format = "N2"
            .Columns("importeTotal").MaskInput = "{double:-9.2}"
            .Columns("importeTotal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("importeTotal").Header.VisiblePosition = 7

            ' Unlike the detail grid, summaries are not cleared here, so this guard keeps repeated
            ' queries from adding duplicate totals while the band keeps the existing ones.
            If .Summaries.Count = 0 Then

                Me.ugCargos.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
                Dim _col As UltraGridColumn = Me.ugCargos.DisplayLayout.Bands(0).Columns("Cuota")
                Dim o_summary As SummarySettings = Me.ugCargos.DisplayLayout.Bands(0).Summaries.Add("Cuota", Infragistics.Win.UltraWinGrid.SummaryType.Sum, _col)

                o_summary.DisplayFormat = "{0:N2}"
                o_summary.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

                _col = Me.ugCargos.DisplayLayout.Bands(0).Columns("Adicionales")
                Dim o_summary2 As SummarySettings = Me.ugCargos.DisplayLayout.Bands(0).Summaries.Add("Adicionales", Infragistics.Win.UltraWinGrid.SummaryType.Sum, _col)
                o_summary2.DisplayFormat = "{0:N2}"
                o_summary2.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

                _col = Me.ugCargos.DisplayLayout.Bands(0).Columns("importeTotal")
                ' Each of the three money columns gets its own fixed-bottom sum, all shown with
                ' two decimals.
                Dim o_summary3 As SummarySettings = Me.ugCargos.DisplayLayout.Bands(0).Summaries.Add("importeTotal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, _col)
                o_summary3.DisplayFormat = "{0:N2}"
                o_summary3.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

                Me.ugCargos.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
            End If

        End With

        Me.ugCargos.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.ugCargos.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

    End Sub


    Private Sub GeneracionLiquidacion(ByVal IdSucursal As Integer)
        Try

            Dim olis As New Brivitia.SiClub.Reglas.Liquidaciones
            ' Saves the data last loaded by Consultar for the picker's period, for example 202404;
            ' the button is only enabled in pending mode, so _conceptos holds the pending
            ' movements.
            olis.GuardarLiquidacionCliente(_conceptos, Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM")), IdSucursal)

            ' After a successful save the grids are emptied and generation disabled, so the same
            ' data cannot be saved twice without a new query.
            RefrescarDatosGrilla()
            MessageBox.Show("La liquidación se generó existosamente.", Me.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Finally
            Me.Cursor = Cursors.Default
        End Try


    End Sub
    Private Sub EliminarLiquidacion(ByVal IdSucursal As Integer)
        Try
            Dim intPeriodoDestino As Integer

            ' The default button is No, so pressing Enter does not delete; choosing No raises an
            ' exception whose message the Catch shows, ending the method without deleting.
            If MessageBox.Show("¿Está seguro que desea eliminar la liquidación seleccionada?", "Confirmar", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Throw New Exception("Cancelado por el usuario")
            End If

            intPeriodoDestino = Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM"))

            Dim olis As New Brivitia.SiClub.Reglas.Liquidaciones
            ' The period comes from the picker, which the last-liquidation query set to that
            ' liquidation's own period.
            olis.EliminarLiquidacion(Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM")), IdSucursal)

            MessageBox.Show("La eliminación se realizó con éxito!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            ' Refresh runs only after the delete and the success message, so a failed delete
            ' leaves the grids as they were.
            RefrescarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Function ExisteEnColeccionPropietarios(ByVal colProp As List(Of Socio), ByVal Propietario As Socio) As Boolean
        ' Linear scan by IdCliente; an empty list returns False, and duplicates in the list do not
        ' change the result.
        For Each Prop As Socio In colProp
            If Prop.IdCliente = Propietario.IdCliente Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Sets the period picker to the month after the last liquidation and locks it; the user can
    ''' choose a period only before the first liquidation.
    ''' </summary>
    Private Sub FechaLiquidacion()

        Dim olis As New Brivitia.SiClub.Reglas.Liquidaciones
        Dim intIdLiq As Integer = olis.GetUltimaLiquidacion(Usuario.Actual.Sucursal.IdSucursal)

        Dim datFechaAux As Date
        If intIdLiq > 1 Then
            ' Same yyyyMM decoding as in CargaGrillaDetalle, for example 202405 gives 2024-05-01
            ' and the picker shows June 2024.
            datFechaAux = Date.Parse(intIdLiq.ToString.Substring(0, 4) & "-" & intIdLiq.ToString.Substring(4, 2) & "-01")
        Else
            datFechaAux = Date.Now.AddMonths(-1)
        End If
        dtpPeriodo.Value = datFechaAux.AddMonths(1)
        ' A value of 1 or less means no prior liquidation, and only then is the picker editable.
        dtpPeriodo.Enabled = (intIdLiq <= 1)

    End Sub

#End Region


End Class

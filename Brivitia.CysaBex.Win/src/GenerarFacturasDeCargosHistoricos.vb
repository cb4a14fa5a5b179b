' Windows form that loads the charges of one liquidation period into a grid, splits the period's
' expenses into a non-taxed part and IVA-rated parts at 10.5, 21 and 27 percent, and saves or
' deletes that period's invoices through Brivitia.CysaBex.Cliente.Liquidaciones. The period is
' always the dtpPeriodo value turned into a yyyyMM integer. OnLoad seeds the period from the last
' liquidated period and prepares the grid. btnConsultar, through CargaGrillaDetalle, fills the
' grid and the expense boxes, and CalcularTotalGastos then derives the non-taxed residual and the
' percentage labels. The expense text boxes are the shared state: they hold N2-formatted decimals
' that the LostFocus handlers, CalcularTotalGastos and GenerarFacturas all re-parse, so every path
' that writes them must leave a parseable number.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Entidades.Embarcacion
Imports Brivitia.CysaBex.Entidades.Cliente
Imports Brivitia.CysaBex.Entidades.Categoria
Imports Brivitia.Entidades.CategoriaEmbarcacion
Imports Brivitia.CysaBex.Entidades.Liquidacion
Imports Brivitia.CysaBex.Entidades.Sucursal
Imports Brivitia.CysaBex.Entidades.Cargo
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.ComponentModel

Public Class GenerarFacturasDeCargosHistoricos
    Inherits Brivitia.Win.BaseForm

    Private _publicos As Publicos

#Region "Propiedades"
#End Region

#Region "Constructores"

#End Region

#Region "Metodos Heredados del Formulario"

    ''' <summary>
    ''' Order matters: the period is set before anything can consult it, and the summaries must
    ''' exist before CalcularTotalGastos reads the ImporteExpensas summary value. Any exception,
    ''' such as a missing column key in the CAMA block, is shown as a message and leaves the rest of
    ''' the setup undone.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try

            PeriodoLiquidacion()

            _publicos = New Publicos

            CargarColumnasASumar()

            ' In CAMA mode the boat columns and the expense invoice columns are hidden, and the
            ' investor invoice columns get short captions. AjustarColumnasGrilla only ever hides
            ' columns, so it does not undo these settings.
            If Publicos.CargosCalcularPor = "CAMA" Then
                Me.ugDetalle.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
                With Me.ugDetalle.DisplayLayout.Bands(0)

                    .Columns("NombreEmbarcacion").Hidden = True
                    .Columns("NombreCategoriaEmbarcacion").Hidden = True

                    .Columns("IdTipoComprobanteExpensa").Hidden = True
                    .Columns("LetraExpensa").Hidden = True
                    .Columns("CentroEmisorExpensa").Hidden = True
                    .Columns("NumeroComprobanteExpensa").Hidden = True
                    .Columns("ImporteTotalExpensas").Hidden = True

                    .Columns("IdTipoComprobanteInversionista").Header.Caption = "Tipo"
                    .Columns("LetraInversionista").Header.Caption = "Letra"
                    .Columns("CentroEmisorInversionista").Header.Caption = "Emisor"
                    .Columns("NumeroComprobanteInversionista").Header.Caption = "Número"
                    .Columns("ImporteTotalInversionista").Header.Caption = "Importe factura"

                End With
            End If

            ' Without tax-inclusive purchases only the 21 percent pair and the non-taxed total
            ' stay visible, and all three are read-only, so the user cannot type the split in this
            ' mode; only CargaGrillaDetalle fills them.
            If Not Brivitia.Win.Publicos.PasajeComprasIncluyeImpuestos Then
                Me.lblIVA2.Visible = False
                Me.lblNeto2.Visible = False
                Me.lblEtiquetaPorcIVA105.Visible = False
                Me.lblPorcGastosIVA105.Visible = False
                Me.lblTotalGastosIVA105.Visible = False
                Me.txtTotalGastosIVA105.Visible = False
                Me.txtTotalGastosNeto105.Visible = False
                Me.lblEtiquetaPorcIVA270.Visible = False
                Me.lblPorcGastosIVA270.Visible = False
                Me.lblTotalGastosIVA270.Visible = False
                Me.txtTotalGastosIVA270.Visible = False
                Me.txtTotalGastosNeto270.Visible = False
                Me.txtTotalGastosIVA210.ReadOnly = True
                Me.txtTotalGastosNeto210.ReadOnly = True
                Me.txtTotalGastosNoGravados.ReadOnly = True
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#End Region

#Region "Metodos Generador"

#End Region

#Region "Metodos INICIO"

    ' Cuando se presiona una tecla
    Private Sub GenerarFacturasDeCargos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' F5 is routed through the refresh button handler, so keyboard and toolbar refresh share
        ' the same cursor and error handling.
        Select Case e.KeyCode
            Case Keys.F5
                tsbRefrescar_Click(Me.tsbRefrescar, New System.EventArgs())
        End Select
    End Sub

#End Region

#Region "Metodos FIN"
    ''' <summary>
    ''' Refresh only resets the period and empties the grid. The generate, print and export buttons
    ''' stay disabled until btnConsultar loads data again.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click

        Try
            Me.Cursor = Cursors.WaitCursor

            RefrescarDatosGrilla()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbEliminarFacturas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbEliminarFacturas.Click
        Try

            ' Any answer other than Yes returns before anything is deleted.
            If Windows.Forms.MessageBox.Show("¿Está Seguro de Eliminar las FACTURAS?", Me.Text, Windows.Forms.MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            Me.EliminarFacturas()

            Me.Cursor = Cursors.Default

            Windows.Forms.MessageBox.Show("La eliminación se realizó con éxito!!", Me.Text, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)

            Me.btnConsultar.PerformClick()

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' The Finally reloads the grid on failure too, so the toolbar buttons again reflect
            ' whether the period is still invoiced.
            Me.btnConsultar.PerformClick()
        End Try
    End Sub

    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click

        Try

            ' An empty grid prints nothing; btnConsultar also disables this button in that case.
            If Me.ugDetalle.Rows.Count = 0 Then Exit Sub

            Dim parametros As String = String.Empty
            parametros = "Periodo: " & dtpPeriodo.Value.ToString("MM/yyyy")

            ' The header stacks company name, form title and period, separated by blank lines.
            Dim txtEncabezado As String = Publicos.NombreEmpresa & Environment.NewLine & Environment.NewLine & Me.Text & Environment.NewLine & Environment.NewLine & parametros

            UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1
            UltraGridPrintDocument1.Header.TextCenter = txtEncabezado
            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = DefaultableBoolean.True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' These margins are in hundredths of an inch, as for any PrintDocument page settings.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40

            UltraGridPrintDocument1.DefaultPageSettings.Landscape = True

            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")

            Me.UltraPrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub tsbGenerarFacturas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbGenerarFacturas.Click
        ' Start time is taken before the work so that both the success message and the error
        ' message can report the elapsed time.
        Dim _inicio As DateTime = Now

        Try
            Me.Cursor = Cursors.WaitCursor

            ' GenerarFacturas rethrows its errors, so this caller's catch shows them and the
            ' success message below is skipped.
            Me.GenerarFacturas()

            Me.Cursor = Cursors.Default

            Dim _totalProceso As TimeSpan = Now.Subtract(_inicio)

            ' The colons in hh\:mm\:ss are escaped because TimeSpan custom formats require literal
            ' characters to be escaped.
            MessageBox.Show("La Generación de FACTURAS se Realizó con EXITO!!" & Environment.NewLine & Environment.NewLine & _
                            "Tiempo de proceso: " & _totalProceso.ToString("hh\:mm\:ss"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)


        Catch ex As Exception
            Dim _totalProceso As TimeSpan = Now.Subtract(_inicio)

            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message & Environment.NewLine & Environment.NewLine & _
                            "Tiempo de proceso: " & _totalProceso.ToString("hh\:mm\:ss"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Reloading afterwards lets CargaGrillaDetalle re-read the period's invoiced state and
            ' set the generate and delete buttons to match, whatever the outcome.
            Me.btnConsultar.PerformClick()
        End Try


    End Sub

    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            ' The default file name is the form's Name, and the Excel97To2003 format matches the
            ' .xls filter.
            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"

            If Me.sfdExportar.ShowDialog = DialogResult.OK Then

                ' Guards against a blank name even after the dialog returns OK.
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                    Me.UltraGridExcelExporter1.Export(Me.ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            ' Same flow as the Excel export, using the document exporter in PDF format.
            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"

            If Me.sfdExportar.ShowDialog = DialogResult.OK Then

                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                    Me.UltraGridDocumentExporter1.Export(Me.ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' An empty box or a lone minus sign is reset to 0.00 so the Decimal.Parse calls in
    ''' CalcularTotalGastos do not throw. In tax-inclusive mode CalcularTotalGastos then overwrites
    ''' this box with the computed residual, so a typed value does not survive.
    ''' </summary>
    Private Sub txtTotalGastosNoGravados_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalGastosNoGravados.LostFocus

        Try
            If Me.txtTotalGastosNoGravados.Text = "" Or Me.txtTotalGastosNoGravados.Text = "-" Then
                txtTotalGastosNoGravados.Text = "0.00"
            End If

            CalcularTotalGastos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Derives the net amount from the 10.5 percent IVA amount as IVA × 100 / 105 × 10, which
    ''' equals IVA / 0.105. For example, 10.50 gives 1050, then 10, then 100.00. Non-numeric text
    ''' makes Decimal.Parse throw; the error is shown and the net is left unchanged.
    ''' </summary>
    Private Sub txtTotalGastosIVA105_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalGastosIVA105.LostFocus

        Try
            If Me.txtTotalGastosIVA105.Text = "" Or Me.txtTotalGastosIVA105.Text = "-" Then
                txtTotalGastosIVA105.Text = "0.00"
            End If

            Me.txtTotalGastosNeto105.Text = Decimal.Round(Decimal.Parse(Me.txtTotalGastosIVA105.Text) * 100 / 105 * 10, 2).ToString("N2")

            CalcularTotalGastos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' The net for 21 percent is IVA × 100 / 21, so 42.00 gives 200.00. CargaGrillaDetalle also
    ''' calls this handler directly, passing null EventArgs, which are never read.
    ''' </summary>
    Private Sub txtTotalGastosIVA210_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalGastosIVA210.LostFocus

        Try
            If Me.txtTotalGastosIVA210.Text = "" Or Me.txtTotalGastosIVA210.Text = "-" Then
                txtTotalGastosIVA210.Text = "0.00"
            End If

            Me.txtTotalGastosNeto210.Text = Decimal.Round(Decimal.Parse(Me.txtTotalGastosIVA210.Text) * 100 / 21, 2).ToString("N2")

            CalcularTotalGastos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' The net for 27 percent is IVA × 100 / 27, so 27.00 gives 100.00, rounded to two places
    ''' before N2 formatting.
    ''' </summary>
    Private Sub txtTotalGastosIVA270_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalGastosIVA270.LostFocus

        Try
            If Me.txtTotalGastosIVA270.Text = "" Or Me.txtTotalGastosIVA270.Text = "-" Then
                txtTotalGastosIVA270.Text = "0.00"
            End If

            Me.txtTotalGastosNeto270.Text = Decimal.Round(Decimal.Parse(Me.txtTotalGastosIVA270.Text) * 100 / 27, 2).ToString("N2")

            CalcularTotalGastos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' CargaGrillaDetalle throws when the period cannot be loaded, including when nothing was ever
    ''' liquidated. That lands in the catch below, and toolbar buttons keep their state except for
    ''' what CargaGrillaDetalle changed before throwing.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConsultar.Click

        Try
            Me.Cursor = Cursors.WaitCursor

            CargaGrillaDetalle()

            ' Print, export and expand are enabled only when there are rows, and the expand box is
            ' always reset to collapsed after a load.
            If Me.ugDetalle.Rows.Count > 0 Then
                Me.tsbImprimir.Enabled = True
                Me.tsddExportar.Enabled = True
                Me.chkExpandAll.Enabled = True
                Me.chkExpandAll.Checked = False
                Me.ugDetalle.Focus()
            Else
                Me.tsbImprimir.Enabled = False
                Me.tsddExportar.Enabled = False
                Me.chkExpandAll.Enabled = False
                Me.chkExpandAll.Checked = False
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' The True argument applies the expand or collapse to child rows at every level.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If Me.chkExpandAll.Checked Then
            Me.ugDetalle.Rows.ExpandAll(True)
        Else
            Me.ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub
#End Region

#Region "Metodos Privados"

    ''' <summary>
    ''' The last liquidated period comes back as a yyyyMM integer: the first four digits become the
    ''' year and the next two the month, with the day fixed at 1. A value of 1 or less is treated as
    ''' no liquidation yet, as CargaGrillaDetalle also does, and the picker falls back to one month
    ''' before today.
    ''' </summary>
    Private Sub PeriodoLiquidacion()
        Dim _IdPeriodoLiquidacion As Integer = New Brivitia.CysaBex.Cliente.Liquidaciones().GetUltimoPeriodoLiquidacion()
        Dim _fechaAMostrar As DateTime
        If _IdPeriodoLiquidacion > 1 Then
            _fechaAMostrar = Date.Parse(_IdPeriodoLiquidacion.ToString.Substring(0, 4) & "-" & _IdPeriodoLiquidacion.ToString.Substring(4, 2) & "-01")
        Else
            _fechaAMostrar = Date.Now.AddMonths(-1)
        End If
        dtpPeriodo.Value = _fechaAMostrar
    End Sub

    ''' <summary>
    ''' Adds bottom-fixed sum rows for the money columns. The Count check stops duplicate summaries
    ''' if this runs again. Each summary key equals its column key, and CalcularTotalGastos reads
    ''' the ImporteExpensas total by that key, so renaming either breaks that lookup.
    ''' </summary>
    Private Sub CargarColumnasASumar()
        If Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Count = 0 Then
            Me.ugDetalle.DisplayLayout.Override.SummaryDisplayArea = SummaryDisplayAreas.BottomFixed

            Dim _columnaImporteExpensas As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("ImporteExpensas")
            Dim _sumarColumnaImporteExpensas As SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteExpensas", SummaryType.Sum, _columnaImporteExpensas)
            _sumarColumnaImporteExpensas.DisplayFormat = "{0:N2}"
            _sumarColumnaImporteExpensas.Appearance.TextHAlign = HAlign.Right

            Dim _columnaImporteVarios As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("ImporteVarios")
            Dim _sumarColumnaImporteVarios As SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteVarios", SummaryType.Sum, _columnaImporteVarios)
            _sumarColumnaImporteVarios.DisplayFormat = "{0:N2}"
            _sumarColumnaImporteVarios.Appearance.TextHAlign = HAlign.Right

            Dim _columnaImporteAlquiler As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("ImporteAlquiler")
            Dim _sumarColumnaImporteAlquiler As SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteAlquiler", SummaryType.Sum, _columnaImporteAlquiler)
            _sumarColumnaImporteAlquiler.DisplayFormat = "{0:N2}"
            _sumarColumnaImporteAlquiler.Appearance.TextHAlign = HAlign.Right

            Dim _columnaImporteTotal As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("ImporteTotal")
            Dim _sumarColumnaImporteTotal As SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteTotal", SummaryType.Sum, _columnaImporteTotal)
            _sumarColumnaImporteTotal.DisplayFormat = "{0:N2}"
            _sumarColumnaImporteTotal.Appearance.TextHAlign = HAlign.Right

            Dim _columnaImporteTotalExpensas As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("ImporteTotalExpensas")
            Dim _sumarColumnaImporteTotalExpensas As SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteTotalExpensas", SummaryType.Sum, _columnaImporteTotalExpensas)
            _sumarColumnaImporteTotalExpensas.DisplayFormat = "{0:N2}"
            _sumarColumnaImporteTotalExpensas.Appearance.TextHAlign = HAlign.Right

            Dim _columnaImporteTotalAlquiler As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("ImporteTotalAlquiler")
            Dim _sumarColumnaImporteTotalAlquiler As SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteTotalAlquiler", SummaryType.Sum, _columnaImporteTotalAlquiler)
            _sumarColumnaImporteTotalAlquiler.DisplayFormat = "{0:N2}"
            _sumarColumnaImporteTotalAlquiler.Appearance.TextHAlign = HAlign.Right

            Dim _columnaImporteTotalInversionista As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("ImporteTotalInversionista")
            Dim _sumarColumnaImporteTotalInversionista As SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteTotalInversionista", SummaryType.Sum, _columnaImporteTotalInversionista)
            _sumarColumnaImporteTotalInversionista.DisplayFormat = "{0:N2}"
            _sumarColumnaImporteTotalInversionista.Appearance.TextHAlign = HAlign.Right

            Me.ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
        End If
    End Sub

    ''' <summary>
    ''' Clearing the rows keeps the DataTable and its columns bound, so the layout, hidden columns
    ''' and summaries stay in place while the grid shows nothing. This method and GenerarFacturas
    ''' both cast the data source to DataTable, so whatever CargaGrillaDetalle binds must be one.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()

        PeriodoLiquidacion()

        Me.chkExpandAll.Checked = False
        Me.chkExpandAll.Enabled = False

        Me.tsbGenerarFacturas.Enabled = False
        Me.tsbImprimir.Enabled = False
        Me.tsddExportar.Enabled = False

        If Not ugDetalle.DataSource Is Nothing Then
            DirectCast(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If


        Me.btnConsultar.Focus()

    End Sub

    Private Sub CargaGrillaDetalle()

        Dim _lista As New Brivitia.CysaBex.Cliente.Liquidaciones
        Dim _idPeriodo As Integer

        Dim periodo As Date = dtpPeriodo.Value()
        ' The picker's date becomes a yyyyMM integer, so any day within a month selects the same
        ' period.
        _idPeriodo = Integer.Parse(periodo.ToString("yyyyMM"))

        Dim ultimoPeriodo As Integer = _lista.GetUltimoPeriodoLiquidacion()

        ' A last period of 1 or less means the first liquidation never happened. Both action
        ' buttons are disabled and the grid is unbound before the throw, and btnConsultar shows
        ' the message.
        If ultimoPeriodo <= 1 Then
            tsbGenerarFacturas.Enabled = False
            Me.tsbEliminarFacturas.Enabled = False
            ugDetalle.DataSource = Nothing
            Throw New Exception("Nunca se Liquido por Primera Vez.")
        End If

        Dim liquidacion As New Brivitia.CysaBex.Entidades.Liquidacion
        liquidacion = _lista.GetUno(_idPeriodo)
        Me.txtTotalGastosOperativos.Text = liquidacion.TotalGastosOperativos.ToString("N2")


        ' A FechaFacturado after 1900-01-01 marks the period as already invoiced; an earlier date
        ' means it is not invoiced yet. An invoiced period shows the stored split and locks the
        ' IVA boxes; the lock on the non-taxed box is not changed here.
        If liquidacion.FechaFacturado > Date.Parse("1900-01-01") Then
            tsbGenerarFacturas.Enabled = False
            Me.tsbEliminarFacturas.Enabled = True

            Me.txtTotalGastosNoGravados.Text = liquidacion.TotalGastosNoGravado.ToString("N2")

            Me.txtTotalGastosIVA105.Text = liquidacion.TotalGastosIVA105.ToString("N2")
            Me.txtTotalGastosNeto105.Text = liquidacion.TotalGastosNeto105.ToString("N2")
            Me.txtTotalGastosIVA210.Text = liquidacion.TotalGastosIVA210.ToString("N2")
            Me.txtTotalGastosNeto210.Text = liquidacion.TotalGastosNeto210.ToString("N2")
            Me.txtTotalGastosIVA270.Text = liquidacion.TotalGastosIVA270.ToString("N2")
            Me.txtTotalGastosNeto270.Text = liquidacion.TotalGastosNeto270.ToString("N2")

            Me.txtTotalGastosIVA105.ReadOnly = True
            Me.txtTotalGastosIVA210.ReadOnly = True
            Me.txtTotalGastosIVA270.ReadOnly = True
        Else
            ' For a period not yet invoiced, generate is allowed. With tax-inclusive purchases the
            ' IVA amounts also become editable, so their LostFocus handlers can recompute the
            ' nets.
            tsbGenerarFacturas.Enabled = True
            Me.tsbEliminarFacturas.Enabled = False
            If Brivitia.Win.Publicos.PasajeComprasIncluyeImpuestos Then
                Me.txtTotalGastosIVA105.ReadOnly = False
                Me.txtTotalGastosIVA210.ReadOnly = False
                Me.txtTotalGastosIVA270.ReadOnly = False
            End If
        End If


        ' The grid is bound before the totals code below because CalcularTotalGastos reads the row
        ' count and the ImporteExpensas summary.
        ugDetalle.DataSource = _lista.GetLiquidacionParaFacturar(_idPeriodo)

        ' In CAMA mode the split is rebuilt from the period's data and replaces any values loaded
        ' from the stored liquidation above, whether the period is invoiced or not.
        If Publicos.CargosCalcularPor = "CAMA" Then
            If Brivitia.Win.Publicos.PasajeComprasIncluyeImpuestos Then
                ' Each TotalesIVAs row pairs a rate in IVA with an amount in ImporteIva. Rows with
                ' any other rate or a non-numeric rate are ignored, and if a rate appears twice
                ' the last row wins.
                Dim lineas As DataTable = _lista.TotalesIVAs(_idPeriodo)
                Me.txtTotalGastosIVA210.Text = "0.00"
                Me.txtTotalGastosIVA270.Text = "0.00"
                Me.txtTotalGastosIVA105.Text = "0.00"
                For Each fila As DataRow In lineas.Rows
                    If IsNumeric(fila("IVA")) AndAlso CDec(fila("IVA")) = 21D Then
                        Me.txtTotalGastosIVA210.Text = CDec(fila("ImporteIva")).ToString("N2")
                    ElseIf IsNumeric(fila("IVA")) AndAlso CDec(fila("IVA")) = 27D Then
                        Me.txtTotalGastosIVA270.Text = CDec(fila("ImporteIva")).ToString("N2")
                    ElseIf IsNumeric(fila("IVA")) AndAlso CDec(fila("IVA")) = 10.5 Then
                        Me.txtTotalGastosIVA105.Text = CDec(fila("ImporteIva")).ToString("N2")
                    End If
                Next
                ' Calling the LostFocus handlers derives each net from its IVA and reruns
                ' CalcularTotalGastos. Each handler catches and shows its own errors instead of
                ' stopping this load.
                txtTotalGastosIVA210_LostFocus(Me, Nothing)
                txtTotalGastosIVA270_LostFocus(Me, Nothing)
                txtTotalGastosIVA105_LostFocus(Me, Nothing)
            Else
                ' Without tax-inclusive purchases the nets come from TotalesNetos, and each IVA is
                ' net × rate computed in Double, so a 21 percent net of 1000.00 gives IVA 210.00.
                ' Any row with another rate or a non-numeric rate becomes the non-taxed total,
                ' with the last such row overwriting earlier ones.
                Dim lineas As DataTable = _lista.TotalesNetos(_idPeriodo)
                Me.txtTotalGastosNeto210.Text = "0.00"
                Me.txtTotalGastosIVA210.Text = "0.00"
                Me.txtTotalGastosNeto270.Text = "0.00"
                Me.txtTotalGastosIVA270.Text = "0.00"
                Me.txtTotalGastosNeto105.Text = "0.00"
                Me.txtTotalGastosIVA105.Text = "0.00"
                Me.txtTotalGastosNoGravados.Text = "0.00"
                For Each fila As DataRow In lineas.Rows
                    If IsNumeric(fila("IVA")) AndAlso CDec(fila("IVA")) = 21D Then
                        Me.txtTotalGastosNeto210.Text = CDec(fila("ImporteNeto")).ToString("N2")
                        Me.txtTotalGastosIVA210.Text = (CDbl(CDec(fila("ImporteNeto"))) * 0.21).ToString("N2")
                    ElseIf IsNumeric(fila("IVA")) AndAlso CDec(fila("IVA")) = 27D Then
                        Me.txtTotalGastosNeto270.Text = CDec(fila("ImporteNeto")).ToString("N2")
                        Me.txtTotalGastosIVA270.Text = (CDbl(CDec(fila("ImporteNeto"))) * 0.27).ToString("N2")
                    ElseIf IsNumeric(fila("IVA")) AndAlso CDec(fila("IVA")) = 10.5 Then
                        Me.txtTotalGastosNeto105.Text = CDec(fila("ImporteNeto")).ToString("N2")
                        Me.txtTotalGastosIVA105.Text = (CDbl(CDec(fila("ImporteNeto"))) * 0.105).ToString("N2")
                    Else
                        Me.txtTotalGastosNoGravados.Text = CDec(fila("ImporteNeto")).ToString("N2")
                    End If
                Next
            End If
        End If

        ' Outside tax-inclusive mode CalcularTotalGastos does nothing, so the buttons keep the
        ' state set above.
        CalcularTotalGastos()

        ' Columns are trimmed after binding, so columns that arrive from the data source outside
        ' the list below are hidden.
        AjustarColumnasGrilla()

        tssRegistros.Text = ugDetalle.Rows.Count.ToString & " Registros"


    End Sub

    ''' <summary>
    ''' Builds a whitelist of column keys that may stay visible. Every other band-0 column is
    ''' hidden, and listed columns keep whatever Hidden state they already have. Dictionary.Add
    ''' throws on a repeated key, so each key may appear only once.
    ''' </summary>
    Private Sub AjustarColumnasGrilla()
        Dim _colAMostrar As New Dictionary(Of String, String)

        _colAMostrar.Add(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString, "")
        _colAMostrar.Add(Brivitia.CysaBex.Entidades.Categoria.Columnas.NombreCategoria.ToString, "")
        _colAMostrar.Add(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.IdEmbarcacion.ToString, "")
        _colAMostrar.Add(Global.Brivitia.Entidades.CategoriaEmbarcacion.Columnas.NombreCategoriaEmbarcacion.ToString, "")

        _colAMostrar.Add(Cargo.Columnas.ImporteExpensas.ToString, "")
        _colAMostrar.Add(Brivitia.CysaBex.Entidades.Cargo.Columnas.ImporteVarios.ToString, "")
        _colAMostrar.Add(Brivitia.CysaBex.Entidades.Cargo.Columnas.ImporteAlquiler.ToString, "")
        _colAMostrar.Add(Cargo.Columnas.ImporteTotal.ToString, "")

        _colAMostrar.Add(Cargo.Columnas.IdTipoComprobanteExpensa.ToString, "")
        _colAMostrar.Add(Cargo.Columnas.LetraExpensa.ToString, "")
        _colAMostrar.Add(Cargo.Columnas.CentroEmisorExpensa.ToString, "")
        _colAMostrar.Add(Cargo.Columnas.NumeroComprobanteExpensa.ToString, "")
        ' These literal keys must match the data source's column names exactly, as the summary
        ' keys in CargarColumnasASumar also do.
        _colAMostrar.Add("ImporteTotalExpensas", "")

        _colAMostrar.Add(Cargo.Columnas.IdTipoComprobanteAlquiler.ToString, "")
        _colAMostrar.Add(Cargo.Columnas.LetraAlquiler.ToString, "")
        _colAMostrar.Add(Cargo.Columnas.CentroEmisorAlquiler.ToString, "")
        _colAMostrar.Add(Cargo.Columnas.NumeroComprobanteAlquiler.ToString, "")
        _colAMostrar.Add("ImporteTotalAlquiler", "")

        _colAMostrar.Add(Cargo.Columnas.IdTipoComprobanteInversionista.ToString, "")
        _colAMostrar.Add(Cargo.Columnas.LetraInversionista.ToString, "")
        _colAMostrar.Add(Cargo.Columnas.CentroEmisorInversionista.ToString, "")
        _colAMostrar.Add(Cargo.Columnas.NumeroComprobanteInversionista.ToString, "")
        _colAMostrar.Add("ImporteTotalInversionista", "")

        Dim _col As UltraGridColumn
        Dim _enum As Infragistics.Win.UltraWinGrid.ColumnEnumerator
        _enum = Me.ugDetalle.DisplayLayout.Bands(0).Columns.GetEnumerator()

        While _enum.MoveNext()
            _col = _enum.Current
            If Not _colAMostrar.ContainsKey(_col.Key) Then
                _col.Hidden = True
            End If
        End While

    End Sub

    ''' <summary>
    ''' Runs only with tax-inclusive purchases and a loaded grid. The non-taxed total is the
    ''' residual: the ImporteExpensas column sum minus every taxed net and IVA. For example, an
    ''' expense sum of 1000.00 with 21 percent IVA 21.00 and net 100.00 leaves 879.00.
    ''' </summary>
    Private Sub CalcularTotalGastos()
        If Brivitia.Win.Publicos.PasajeComprasIncluyeImpuestos Then
            If Me.ugDetalle.Rows.Count = 0 Then Exit Sub
            Me.txtTotalGastosNoGravados.Text = (Decimal.Parse(Me.ugDetalle.Rows.SummaryValues.Item("ImporteExpensas").Value.ToString) - _
                                               (Decimal.Parse(Me.txtTotalGastosNeto105.Text) + Decimal.Parse(Me.txtTotalGastosIVA105.Text) + _
                                                Decimal.Parse(Me.txtTotalGastosNeto210.Text) + Decimal.Parse(Me.txtTotalGastosIVA210.Text) + _
                                                Decimal.Parse(Me.txtTotalGastosNeto270.Text) + Decimal.Parse(Me.txtTotalGastosIVA270.Text))).ToString("N2")


            ' Because the non-taxed box was just set to the residual, this total equals the
            ' ImporteExpensas sum, so each percentage is that part's share of the expenses.
            Dim _totalGastos As Decimal = Decimal.Zero

            _totalGastos = Decimal.Parse(Me.txtTotalGastosNoGravados.Text) _
                         + Decimal.Parse(Me.txtTotalGastosIVA105.Text) _
                         + Decimal.Parse(Me.txtTotalGastosNeto105.Text) _
                         + Decimal.Parse(Me.txtTotalGastosIVA210.Text) _
                         + Decimal.Parse(Me.txtTotalGastosNeto210.Text) _
                         + Decimal.Parse(Me.txtTotalGastosIVA270.Text) _
                         + Decimal.Parse(Me.txtTotalGastosNeto270.Text)

            ' A share is computed only when its amount is positive; otherwise its label shows
            ' 0.00. Continuing the example, the non-taxed share is 879 / 1000 × 100 = 87.90 and
            ' the 21 percent share is (21 + 100) / 1000 × 100 = 12.10.
            If Decimal.Parse(Me.txtTotalGastosNoGravados.Text) > Decimal.Zero Then
                Me.lblPorcGastosNoGravado.Text = Decimal.Round(Decimal.Parse(Me.txtTotalGastosNoGravados.Text) / _totalGastos * 100, 2).ToString("N2")
            Else
                Me.lblPorcGastosNoGravado.Text = "0.00"
            End If
            If Decimal.Parse(Me.txtTotalGastosIVA105.Text) > Decimal.Zero Then
                Me.lblPorcGastosIVA105.Text = Decimal.Round((Decimal.Parse(Me.txtTotalGastosIVA105.Text) + Decimal.Parse(Me.txtTotalGastosNeto105.Text)) / _totalGastos * 100, 2).ToString("N2")
            Else
                Me.lblPorcGastosIVA105.Text = "0.00"
            End If
            If Decimal.Parse(Me.txtTotalGastosIVA210.Text) > Decimal.Zero Then
                Me.lblPorcGastosIVA210.Text = Decimal.Round((Decimal.Parse(Me.txtTotalGastosIVA210.Text) + Decimal.Parse(Me.txtTotalGastosNeto210.Text)) / _totalGastos * 100, 2).ToString("N2")
            Else
                Me.lblPorcGastosIVA210.Text = "0.00"
            End If
            If Decimal.Parse(Me.txtTotalGastosIVA270.Text) > Decimal.Zero Then
                Me.lblPorcGastosIVA270.Text = Decimal.Round((Decimal.Parse(Me.txtTotalGastosIVA270.Text) + Decimal.Parse(Me.txtTotalGastosNeto270.Text)) / _totalGastos * 100, 2).ToString("N2")
            Else
                Me.lblPorcGastosIVA270.Text = "0.00"
            End If


            ' Generate is enabled only when the period is not invoiced, shown by delete being
            ' disabled, and the residual is not negative, meaning the taxed amounts do not exceed
            ' the expense sum.
            Me.tsbGenerarFacturas.Enabled = Not Me.tsbEliminarFacturas.Enabled And Decimal.Parse(Me.txtTotalGastosNoGravados.Text) >= Decimal.Zero

        End If


    End Sub

    ''' <summary>
    ''' Sends the period, the seven expense totals parsed from the text boxes and the grid's
    ''' DataTable to GrabarFacturasDeCargos in one call. The period is read again from the picker,
    ''' so it must still be the period that was consulted. Errors are rethrown to
    ''' tsbGenerarFacturas_Click, which shows them; the Finally only restores the cursor.
    ''' </summary>
    Private Sub GenerarFacturas()
        Try

            If ValidarGrabacion() Then
                Dim _liquidaciones As New Brivitia.CysaBex.Cliente.Liquidaciones
                Dim periodo As Date = dtpPeriodo.Value()
                Dim _idPeriodo As Integer = Integer.Parse(periodo.ToString("yyyyMM"))
                Dim _liquidacionesCollections As New Brivitia.CysaBex.Cliente.Liquidaciones

                _liquidacionesCollections.GrabarFacturasDeCargos(_idPeriodo, Decimal.Parse(Me.txtTotalGastosNoGravados.Text), _
                                                          Decimal.Parse(Me.txtTotalGastosIVA105.Text), _
                                                          Decimal.Parse(Me.txtTotalGastosNeto105.Text), _
                                                          Decimal.Parse(Me.txtTotalGastosIVA210.Text), _
                                                          Decimal.Parse(Me.txtTotalGastosNeto210.Text), _
                                                          Decimal.Parse(Me.txtTotalGastosIVA270.Text), _
                                                          Decimal.Parse(Me.txtTotalGastosNeto270.Text), _
                                                          DirectCast(ugDetalle.DataSource, DataTable), _
                                                          Brivitia.Entidades.Entidad.MetodoGrabacion.Manual, IdFuncion)
            End If
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Returns True unconditionally, so GenerarFacturas always goes on to the save call.
    ''' </summary>
    Private Function ValidarGrabacion() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Deletes the invoices of the picker's yyyyMM period through EliminarFacturasDeCargos. As with
    ''' generation, the picker must still hold the consulted period. Errors are rethrown to
    ''' tsbEliminarFacturas_Click, which shows them and reloads the grid.
    ''' </summary>
    Private Sub EliminarFacturas()

        Try

            Dim _periodoAGrabar As Integer

            Dim periodo As Date = dtpPeriodo.Value()
            _periodoAGrabar = Integer.Parse(periodo.ToString("yyyyMM"))

            Dim _liquidaciones As New Brivitia.CysaBex.Cliente.Liquidaciones

            _liquidaciones.EliminarFacturasDeCargos(_periodoAGrabar, Brivitia.Entidades.Entidad.MetodoGrabacion.Manual, IdFuncion)

        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region


End Class

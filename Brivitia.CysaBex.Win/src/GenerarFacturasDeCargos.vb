' Loads the stored liquidation for the month in dtpPeriodo, with its rows ready to invoice, and
' then generates or deletes the charge invoices for that month. It also shows the expenses to
' recover, split into a not-taxed amount and net plus IVA amounts at 10.5, 21 and 27 percent.
' OnLoad sets the period, and btnConsultar then runs CargaGrillaDetalle, which fills the grid and
' the expense boxes by one of three paths chosen from Publicos settings and decides whether
' generating or deleting is enabled. The expense boxes' focus handlers keep net and IVA in step,
' and each ends in CalcularTotalGastos, which recomputes the percentages and the recovery total.
' GenerarFacturas and EliminarFacturas act on the period in dtpPeriodo and then re-run the query,
' so the grid and buttons match what was stored.
Imports Brivitia.Reglas
Imports Brivitia.Win
Imports Brivitia.Win.Ayudante
Imports Brivitia.Win.Extensiones
Imports Brivitia.Entidades
Imports System.Linq
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Cliente

Public Class GenerarFacturasDeCargos

#Region " Variables "

    Private _publicos As Publicos
    ''' <summary>
    ''' Copied from the liquidation's rental total at the end of CargaGrillaDetalle, and replaced on
    ''' every query.
    ''' </summary>
    Private decTotalAlquileres As Decimal = 0
    ''' <summary>
    ''' Copied from the liquidation's expensas total at the end of CargaGrillaDetalle, and replaced
    ''' on every query.
    ''' </summary>
    Private decTotalExpensas As Decimal = 0
    ''' <summary>
    ''' Net amount a net box held when it gained focus, so its Leave handler can tell whether the
    ''' user changed it. The 10.5, 21 and 27 boxes all share this one field, which works because
    ''' only one box has focus at a time.
    ''' </summary>
    Private netoTemp As Decimal = 0
#End Region

#Region " Eventos del Formulario "
    ''' <summary>
    ''' The order matters here: the period picker is set first, so any later query uses the newest
    ''' liquidated month. The layout and visibility choices below depend on the Publicos settings
    ''' only, not on any loaded data.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Me.TryCatched(
        Sub()

            PeriodoLiquidacion()

            _publicos = New Publicos()

            CargarColumnasASumar()

            ' In "CAMA" mode the grid columns are resized to fit, the boat column follows the
            ' CtaCteEmbarcacion setting, and the investor invoice columns get short captions.
            If Publicos.CargosCalcularPor = "CAMA" Then
                Me.ugDetalle.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

                With Me.ugDetalle.DisplayLayout.Bands(0)
                    .Columns("NombreEmbarcacion").Hidden = Not Publicos.CtaCteEmbarcacion
                    .Columns("NombreCategoriaEmbarcacion").Hidden = True
                    .Columns("IdTipoComprobanteInversionista").Header.Caption = "Tipo"
                    .Columns("LetraInversionista").Header.Caption = "Letra"
                    .Columns("CentroEmisorInversionista").Header.Caption = "Emisor"
                    .Columns("NumeroComprobanteInversionista").Header.Caption = "Número"
                    .Columns("ImporteTotalInversionista").Header.Caption = "Importe factura"
                End With
            End If

            ' The inline filter row works on client id, client name and boat name.
            ' AjustarColumnasGrilla adds it again after each query.
            ugDetalle.AgregarFiltroEnLinea("IdCliente", "NombreCliente", "NombreEmbarcacion")

            ' When purchase figures exclude taxes, only the 21 percent and not-taxed boxes stay
            ' visible, and both are read-only. Per-row recovery figures are then shown in
            ' ugRecuperoDeGastos instead of the boxes group. Otherwise the group is shown only if
            ' the liquidation uses operating expenses, and CargaGrillaDetalle may change that
            ' visibility again for the queried month.
            If Not Publicos.PasajeComprasIncluyeImpuestos Then
                lblIVA2.Visible = False
                lblNeto2.Visible = False
                lblEtiquetaPorcIVA105.Visible = False
                lblPorcGastosIVA105.Visible = False
                lblTotalGastosIVA105.Visible = False
                txtTotalGastosIVA105.Visible = False
                txtTotalGastosNeto105.Visible = False
                lblEtiquetaPorcIVA270.Visible = False
                lblPorcGastosIVA270.Visible = False
                lblTotalGastosIVA270.Visible = False
                txtTotalGastosIVA270.Visible = False
                txtTotalGastosNeto270.Visible = False
                txtTotalGastosIVA210.ReadOnly = True
                txtTotalGastosNeto210.ReadOnly = True
                txtTotalGastosNoGravados.ReadOnly = True
                ugRecuperoDeGastos.Visible = True
                grbRecuperoDeGastos.Visible = False
            Else
                ugRecuperoDeGastos.Visible = False
                grbRecuperoDeGastos.Visible = Publicos.LiquidacionUtilizaGastosOperativos
            End If
        End Sub)
    End Sub

    ''' <summary>
    ''' F5 acts like the Refresh button. Returning True marks the key as handled so the base form
    ''' does not process it as well. Every other key goes to the base implementation.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        '*************************************************************************************************
        'PROCESAR CMD KEYS
        'PERMITE ANULAR TECLAS DEL SISTEMA (ACELERADORAS) E INCLUIR NUEVAS OPCIONES.
        '*************************************************************************************************
        If keyData = Keys.F5 Then
            Me.tsbRefrescar.PerformClick()
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If

        Return True
    End Function

#End Region

#Region " Barra De Herramientas "

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        ' Refresh only clears the screen and resets the period. The user has to press Consultar
        ' again to load data.
        Me.TryCatched(New Action(AddressOf RefrescarDatosGrilla))
    End Sub

    Private Sub tsbEliminarFacturas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEliminarFacturas.Click
        ' Deletion runs only after the user confirms. On success, the query is re-run so the
        ' buttons switch back to allowing generation. TryCatched is also given a second action
        ' that re-runs the query.
        Me.TryCatched(
        Sub()

            If ValidarEliminar() Then
                EliminarFacturas()

                Me.ShowMessage("La eliminación se realizó con éxito!!")
                btnConsultar.PerformClick()
            End If

        End Sub, Sub(owner) btnConsultar.PerformClick())
    End Sub

    ''' <summary>
    ''' Prints the detail grid through a preview dialog. The header holds the company name, the form
    ''' title and the period as MM/yyyy, and the footer holds today's print date. Nothing happens
    ''' when the grid has no rows.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbImprimir.Click

        Try
            Dim strSubtitulo As String = String.Empty

            If ugDetalle.Rows.Count = 0 Then Return

            strSubtitulo = "Periodo: " & dtpPeriodo.Value.ToString("MM/yyyy")

            Dim strTitulo = Publicos.NombreEmpresa & Environment.NewLine & Environment.NewLine & _
                            Me.Text & Environment.NewLine & Environment.NewLine & _
                            strSubtitulo

            UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1
            UltraGridPrintDocument1.Header.TextCenter = strTitulo

            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' PrintDocument margins are in hundredths of an inch, so these are 0.2 inch on three
            ' sides and 0.4 inch at the bottom, in landscape.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")
            UltraPrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Validation, confirmation and error reporting all take place inside GenerarFacturas.
    ''' </summary>
    Private Sub tsbGenerarFacturas_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbGenerarFacturas.Click
        GenerarFacturas()
    End Sub

    Private Sub tsmiAExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiAExcel.Click

        Try
            ' The suggested file name comes from the form's Name. A blank or whitespace-only name
            ' chosen in the dialog is ignored without exporting.
            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"

            If sfdExportar.ShowDialog() = DialogResult.OK Then
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                    UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAPDF_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiAPDF.Click

        Try
            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"

            If sfdExportar.ShowDialog() = DialogResult.OK Then
                If Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                    UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

#End Region

#Region " Eventos "

    ''' <summary>
    ''' A blank box or a lone minus sign is normalized to "0.00" first, because CalcularTotalGastos
    ''' parses every box and would fail on either value.
    ''' </summary>
    Private Sub txtTotalGastosNoGravados_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalGastosNoGravados.LostFocus
        Try
            If Me.txtTotalGastosNoGravados.Text = "" Or _
            Me.txtTotalGastosNoGravados.Text = "-" Then
                Me.txtTotalGastosNoGravados.Text = "0.00"
            End If

            CalcularTotalGastos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub txtTotalGastosNeto105_Enter(sender As Object, e As EventArgs) Handles txtTotalGastosNeto105.Enter
        ' The box is parsed here without a Try, so it must already hold a number. The Leave
        ' handlers and CargaGrillaDetalle keep these boxes formatted as N2.
        Me.netoTemp = Decimal.Parse(txtTotalGastosNeto105.Text)
    End Sub
    Private Sub txtTotalGastosNeto105_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalGastosNeto105.Leave
        Try
            If Me.txtTotalGastosNeto105.Text = "" Or _
            Me.txtTotalGastosNeto105.Text = "-" Then
                Me.txtTotalGastosNeto105.Text = "0.00"
            End If

            'Actualizo IVA si el Neto cambió
            Dim nuevoNeto = Decimal.Parse(txtTotalGastosNeto105.Text)
            ' IVA is derived from net only when rental and expensas are liquidated separately and
            ' the net actually changed. Math.Round without digits rounds to a whole number, so a
            ' net of 1000.00 gives 105.00 and a net of 1234.56 gives 129.63, rounded to 130.00.
            If Publicos.LiquidaAlquilerExpensasSeparado AndAlso nuevoNeto <> netoTemp Then
                Me.txtTotalGastosIVA105.Text = Math.Round(nuevoNeto * 0.105D).ToString("N2")
            End If

            CalcularTotalGastos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtTotalGastosIVA105_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalGastosIVA105.LostFocus
        Try
            If Me.txtTotalGastosIVA105.Text = "" Or _
            Me.txtTotalGastosIVA105.Text = "-" Then
                Me.txtTotalGastosIVA105.Text = "0.00"
            End If

            ' When not liquidating separately, the flow runs the other way and net is derived from
            ' IVA. IVA times 100 / 105 times 10 equals IVA / 0.105, so an IVA of 105.00 gives a
            ' net of 1000.00, rounded to a whole number.
            If Not Publicos.LiquidaAlquilerExpensasSeparado Then
                Me.txtTotalGastosNeto105.Text = Math.Round(((Decimal.Parse(Me.txtTotalGastosIVA105.Text) * 100D) / 105D) * 10D).ToString("N2")
            End If

            CalcularTotalGastos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub txtTotalGastosNeto210_Enter(sender As Object, e As EventArgs) Handles txtTotalGastosNeto210.Enter
        ' Stores the 21 percent net as it was on entry, for the comparison in the Leave handler.
        Me.netoTemp = Decimal.Parse(txtTotalGastosNeto210.Text)
    End Sub
    Private Sub txtTotalGastosNeto210_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalGastosNeto210.Leave
        Try
            If Me.txtTotalGastosNeto210.Text = "" Or _
            Me.txtTotalGastosNeto210.Text = "-" Then
                Me.txtTotalGastosNeto210.Text = "0.00"
            End If

            'Actualizo IVA si el Neto cambió
            Dim nuevoNeto = Decimal.Parse(txtTotalGastosNeto210.Text)
            ' An edited net of 500.00 gives round(105.00) = 105.00 as IVA, while 333.33 × 0.21 =
            ' 69.9993 gives 70.00. If the net is unchanged, any IVA the user typed is kept.
            If Publicos.LiquidaAlquilerExpensasSeparado AndAlso nuevoNeto <> netoTemp Then
                Me.txtTotalGastosIVA210.Text = Math.Round(nuevoNeto * 0.21D).ToString("N2")
            End If

            CalcularTotalGastos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtTotalGastosIVA210_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalGastosIVA210.LostFocus
        Try
            If Me.txtTotalGastosIVA210.Text = "" Or _
            Me.txtTotalGastosIVA210.Text = "-" Then
                Me.txtTotalGastosIVA210.Text = "0.00"
            End If

            If Not Publicos.LiquidaAlquilerExpensasSeparado Then
                ' IVA times 100 / 21 equals IVA / 0.21. For example, 105.00 becomes 500.00,
                ' rounded to a whole number. CargaGrillaDetalle calls this handler directly after
                ' loading IVA totals, so that the nets are filled as well.
                Me.txtTotalGastosNeto210.Text = Math.Round((Decimal.Parse(Me.txtTotalGastosIVA210.Text) * 100D) / 21D).ToString("N2")
            End If

            CalcularTotalGastos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtTotalGastosNeto270_Enter(sender As Object, e As EventArgs) Handles txtTotalGastosNeto270.Enter
        ' Stores the 27 percent net as it was on entry, for the comparison in the Leave handler.
        Me.netoTemp = Decimal.Parse(txtTotalGastosNeto270.Text)
    End Sub

    Private Sub txtTotalGastosNeto270_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalGastosNeto270.Leave
        Try
            If Me.txtTotalGastosNeto270.Text = "" Or _
            Me.txtTotalGastosNeto270.Text = "-" Then
                Me.txtTotalGastosNeto270.Text = "0.00"
            End If

            'Actualizo IVA si el Neto cambió
            Dim nuevoNeto = Decimal.Parse(txtTotalGastosNeto270.Text)
            If Publicos.LiquidaAlquilerExpensasSeparado AndAlso nuevoNeto <> netoTemp Then
                ' An edited net of 1000.00 gives an IVA of 270.00, rounded to a whole number.
                Me.txtTotalGastosIVA270.Text = Math.Round(nuevoNeto * 0.27D).ToString("N2")
            End If

            CalcularTotalGastos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtTotalGastosIVA270_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotalGastosIVA270.LostFocus
        Try
            If Me.txtTotalGastosIVA270.Text = "" Or _
            Me.txtTotalGastosIVA270.Text = "-" Then
                Me.txtTotalGastosIVA270.Text = "0.00"
            End If

            If Not Publicos.LiquidaAlquilerExpensasSeparado Then
                ' IVA times 100 / 27 equals IVA / 0.27. For example, 270.00 becomes 1000.00,
                ' rounded to a whole number.
                Me.txtTotalGastosNeto270.Text = Math.Round((Decimal.Parse(Me.txtTotalGastosIVA270.Text) * 100D) / 27D).ToString("N2")
            End If
            CalcularTotalGastos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Any exception from CargaGrillaDetalle is shown here as a message, including the one thrown
    ''' when nothing was ever liquidated. Print, export and expand are enabled only when rows came
    ''' back, and the expand box is always reset to collapsed.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            CargaGrillaDetalle()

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

    Private Sub chkExpandAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            ' The True argument applies the expand or collapse to child rows at every level, not
            ' only the top band.
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

#End Region

#Region " Métodos Generados "
    Private Function ValidarEliminar() As Boolean
        If MessageBox.Show("¿Está Seguro de Eliminar las FACTURAS?", Me.Text, MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' GetUltimoPeriodoLiquidacion returns the last liquidated period as a yyyyMM integer. Its
    ''' first four digits become the year and the next two the month, and the picker is set to the
    ''' first day of that month. A result of 1 or less means no liquidation exists, and the previous
    ''' calendar month is used instead.
    ''' </summary>
    Private Sub PeriodoLiquidacion()
        'Siempre traer el periodo mas actual 

        Dim MaxPeriodo As Integer = (New Liquidaciones).GetUltimoPeriodoLiquidacion(Nothing)

        Dim PeriodoMasActual As DateTime

        If MaxPeriodo > 1 Then
            PeriodoMasActual = DateTime.Parse(MaxPeriodo.ToString.Substring(0, 4) & "-" & MaxPeriodo.ToString.Substring(4, 2) & "-01")
        Else
            PeriodoMasActual = DateTime.Now.AddMonths(-1)
        End If

        dtpPeriodo.Value = PeriodoMasActual

    End Sub
    ''' <summary>
    ''' These columns get a sum row in the grid summaries. The grid must contain each of these keys
    ''' once it is bound.
    ''' </summary>
    Private Sub CargarColumnasASumar()
        ugDetalle.AgregarTotalesSuma("ImporteExpensas", "ImporteVarios", "ImporteAlquiler", "ImporteTotal", _
                                     "ImporteTotalExpensas", "ImporteTotalAlquiler", "ImporteTotalInversionista")
    End Sub

    ''' <summary>
    ''' Puts the screen back to its pre-query state: the newest period, every action disabled and an
    ''' empty grid. Focus moves to Consultar as the next step.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()

        PeriodoLiquidacion()

        Me.chkExpandAll.Checked = False
        Me.chkExpandAll.Enabled = False
        Me.tsbGenerarFacturas.Enabled = False
        Me.tsbImprimir.Enabled = False
        Me.tsddExportar.Enabled = False

        Me.ugDetalle.ClearFilas()

        Me.btnConsultar.Select()
    End Sub

    ''' <summary>
    ''' Loads everything for the chosen period in a fixed order: the guard against a missing first
    ''' liquidation, the liquidation header, which action is allowed, the grid rows, the expense
    ''' boxes by one of three paths, and then totals and layout. CalcularTotalGastos has to come
    ''' after the boxes are filled, because it parses each of them.
    ''' </summary>
    Private Sub CargaGrillaDetalle()

        Dim Ent As New Liquidaciones()

        'Puedo Facturar si exite una Liquidacion del mes igual o Mayor
        'al Ultimo Mes en que se Facturó Alquiler y No Existen Facturas
        'de Cargos de Inversionistas
        'Consulto si esta generada la Primera Liquidacion
        Dim PrimeraLiquidacion As Integer = Ent.GetUltimoPeriodoLiquidacion(Nothing)
        ' Throwing clears the grid and disables both actions. The message reaches the user through
        ' btnConsultar_Click's Catch.
        If PrimeraLiquidacion <= 1 Then
            Me.tsbGenerarFacturas.Enabled = False
            Me.tsbEliminarFacturas.Enabled = False
            Me.ugDetalle.DataSource = Nothing
            Throw New Exception("Nunca se Liquido por Primera Vez. NO Puede Generar Facturas")
        End If

        Dim liquidacion As New Brivitia.CysaBex.Entidades.Liquidacion

        'Obtengo el periodo a facturar, donde se calculan las facturas
        Dim periodo As Integer = Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM"))
        liquidacion = Ent.GetUno(periodo)

        txtTotalGastosOperativos.Text = liquidacion.TotalGastosOperativos.ToString("N2")

        Dim blnControlarGastosNoOperativos As Boolean = False
        ' Rental invoices are pending when rentals were processed but no invoice date has been
        ' stored yet. An unset Date compares equal to Nothing.
        Dim Facturas As Boolean = liquidacion.ProcesoAlquileres And liquidacion.FechaFacturado = Nothing

        ' Expensas are pending when processed but not yet invoiced. In that case the
        ' recovery-of-expenses boxes are shown so the user can check them before generating.
        If liquidacion.ProcesoExpensas And liquidacion.FechaFacturadoExpensas = Nothing Then
            blnControlarGastosNoOperativos = True
        Else
            blnControlarGastosNoOperativos = False
        End If

        grbRecuperoDeGastos.Visible = blnControlarGastosNoOperativos

        ' If anything is pending, only generation is allowed. If not, the month is already
        ' invoiced: only deletion is allowed, and the boxes show the totals saved with the
        ' liquidation, with the IVA boxes made read-only.
        If Facturas Or blnControlarGastosNoOperativos Then
            Me.tsbGenerarFacturas.Enabled = True
            Me.tsbEliminarFacturas.Enabled = False
        Else
            Me.tsbGenerarFacturas.Enabled = False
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
        End If

        Me.ugDetalle.DataSource = Ent.GetLiquidacionParaFacturar(periodo)

        ' "CAMA" with taxes included reads per-rate IVA totals. "CAMA" without taxes shows a
        ' per-row recovery grid. Any other mode reads net and IVA totals from the liquidation's
        ' purchases.
        If Publicos.CargosCalcularPor = "CAMA" Then
            If Brivitia.Reglas.Publicos.PasajeComprasIncluyeImpuestos Then
                Dim dt = Ent.TotalesIVAs(periodo)

                ' Only the 21, 27 and 10.5 rates fill a box. Rows with other rates or a
                ' non-numeric IVA are ignored, and a rate with no row is left at 0.
                Me.txtTotalGastosIVA210.Text = "0.00"
                Me.txtTotalGastosIVA270.Text = "0.00"
                Me.txtTotalGastosIVA105.Text = "0.00"
                For Each drIva As DataRow In dt.Rows
                    If IsNumeric(drIva("IVA")) AndAlso CDec(drIva("IVA")) = 21 Then
                        Me.txtTotalGastosIVA210.Text = CDec(drIva("ImporteIva")).ToString("N2")
                    ElseIf IsNumeric(drIva("IVA")) AndAlso CDec(drIva("IVA")) = 27 Then
                        Me.txtTotalGastosIVA270.Text = CDec(drIva("ImporteIva")).ToString("N2")
                    ElseIf IsNumeric(drIva("IVA")) AndAlso CDec(drIva("IVA")) = 10.5 Then
                        Me.txtTotalGastosIVA105.Text = CDec(drIva("ImporteIva")).ToString("N2")
                    End If
                Next

                ' Calling the LostFocus handlers directly normalizes each IVA box, derives its net
                ' when not liquidating separately, and recomputes the totals. Nothing is passed
                ' for EventArgs because the handlers do not read it.
                txtTotalGastosIVA210_LostFocus(Me, Nothing)
                txtTotalGastosIVA270_LostFocus(Me, Nothing)
                txtTotalGastosIVA105_LostFocus(Me, Nothing)
            Else
                ' The recovery boxes group is swapped for the recovery grid. This overrides the
                ' visibility set just above from the pending expensas state.
                If grbRecuperoDeGastos.Visible Then
                    Me.ugRecuperoDeGastos.Visible = True
                    Me.grbRecuperoDeGastos.Visible = False
                End If
                Dim dt = Ent.TotalesNetosMultiNave(periodo)
                Me.ugRecuperoDeGastos.DataSource = dt

                With ugRecuperoDeGastos.DisplayLayout.Bands(0)
                    ' A rate's net, percent and IVA columns are hidden together when no row has a
                    ' non-zero net at that rate. For example, if every Neto270 is 0, all three 27
                    ' percent columns are hidden.
                    .Columns("Neto210").Hidden = (dt.Select("Neto210 <> 0").Length = 0)
                    .Columns("Porc210").Hidden = .Columns("Neto210").Hidden
                    .Columns("IVA210").Hidden = .Columns("Neto210").Hidden
                    .Columns("Neto270").Hidden = (dt.Select("Neto270 <> 0").Length = 0)
                    .Columns("Porc270").Hidden = .Columns("Neto270").Hidden
                    .Columns("IVA270").Hidden = .Columns("Neto270").Hidden
                    .Columns("Neto105").Hidden = (dt.Select("Neto105 <> 0").Length = 0)
                    .Columns("Porc105").Hidden = .Columns("Neto105").Hidden
                    .Columns("IVA105").Hidden = .Columns("Neto105").Hidden
                End With
            End If
        Else
            Dim ComprasLiquidacion As New CysaBex.Reglas.ComprasLiquidacion
            ' Only the first row of the result is read, so the query is expected to return at
            ' least one row. Each value is converted through its string form and then shown as N2.
            Dim dtir As DataTable = ComprasLiquidacion.GetIvasComprasLiquidaciones(Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM")))
            Me.txtTotalGastosNoGravados.Text = CType(dtir.Rows(0)("NetoNoGravado").ToString, Decimal).ToString("N2")
            Me.txtTotalGastosNeto105.Text = CType(dtir.Rows(0)("Neto105").ToString, Decimal).ToString("N2")
            Me.txtTotalGastosNeto210.Text = CType(dtir.Rows(0)("Neto210").ToString, Decimal).ToString("N2")
            Me.txtTotalGastosNeto270.Text = CType(dtir.Rows(0)("Neto270").ToString, Decimal).ToString("N2")
            Me.txtTotalGastosIVA105.Text = CType(dtir.Rows(0)("IVA105").ToString, Decimal).ToString("N2")
            Me.txtTotalGastosIVA210.Text = CType(dtir.Rows(0)("IVA210").ToString, Decimal).ToString("N2")
            Me.txtTotalGastosIVA270.Text = CType(dtir.Rows(0)("IVA270").ToString, Decimal).ToString("N2")
            ' The IVA boxes are taken out of the tab order here, so tabbing moves between the
            ' not-taxed and net boxes only.
            Me.txtTotalGastosIVA105.TabStop = False
            Me.txtTotalGastosIVA210.TabStop = False
            Me.txtTotalGastosIVA270.TabStop = False
        End If

        CalcularTotalGastos()

        AjustarColumnasGrilla()

        decTotalAlquileres = liquidacion.TotalAlquiler
        decTotalExpensas = liquidacion.TotalExpensas

        ' The record count shown in the status strip is the number of grid rows after the query.
        tssRegistros.Text = String.Concat(Me.ugDetalle.Rows.Count.ToString(), " Registros")
    End Sub
    ''' <summary>
    ''' Works as a whitelist: any grid column whose key is not in this dictionary is hidden. The
    ''' dictionary values are never read. Dictionary.Add throws on a duplicate key, so every key
    ''' added here must be distinct.
    ''' </summary>
    Private Sub AjustarColumnasGrilla()
        Dim LayoutInicial As New Dictionary(Of String, String)

        LayoutInicial.Add(Entidades.Cliente.Columnas.NombreCliente.ToString(), "")
        LayoutInicial.Add(Brivitia.CysaBex.Entidades.Categoria.Columnas.NombreCategoria.ToString(), "")
        LayoutInicial.Add(Embarcacion.Columnas.NombreEmbarcacion.ToString(), "")
        LayoutInicial.Add(CategoriaEmbarcacion.Columnas.NombreCategoriaEmbarcacion.ToString(), "")


        LayoutInicial.Add(Cargo.Columnas.ImporteVarios.ToString(), "")

        LayoutInicial.Add("ImporteTotalExpensas", "")
        LayoutInicial.Add(Cargo.Columnas.ImporteExpensas.ToString(), "")
        LayoutInicial.Add(Cargo.Columnas.IdTipoComprobanteExpensa.ToString(), "")
        LayoutInicial.Add(Cargo.Columnas.LetraExpensa.ToString(), "")
        LayoutInicial.Add(Cargo.Columnas.CentroEmisorExpensa.ToString(), "")
        LayoutInicial.Add(Cargo.Columnas.NumeroComprobanteExpensa.ToString(), "")

        LayoutInicial.Add("ImporteTotalAlquiler", "")
        LayoutInicial.Add(Cargo.Columnas.ImporteAlquiler.ToString(), "")
        LayoutInicial.Add(Cargo.Columnas.IdTipoComprobanteAlquiler.ToString(), "")
        LayoutInicial.Add(Cargo.Columnas.LetraAlquiler.ToString(), "")
        LayoutInicial.Add(Cargo.Columnas.CentroEmisorAlquiler.ToString(), "")
        LayoutInicial.Add(Cargo.Columnas.NumeroComprobanteAlquiler.ToString(), "")

        LayoutInicial.Add("ImporteTotalInversionista", "")
        LayoutInicial.Add(Cargo.Columnas.IdTipoComprobanteInversionista.ToString(), "")
        LayoutInicial.Add(Cargo.Columnas.LetraInversionista.ToString(), "")
        LayoutInicial.Add(Cargo.Columnas.CentroEmisorInversionista.ToString(), "")
        LayoutInicial.Add(Cargo.Columnas.NumeroComprobanteInversionista.ToString(), "")

        For Each col As Infragistics.Win.UltraWinGrid.UltraGridColumn In Me.ugDetalle.DisplayLayout.Bands(0).Columns
            If Not LayoutInicial.ContainsKey(col.Key) Then
                col.Hidden = True
            End If
        Next
        ' Setting the grid's data source rebuilds the layout, so the inline filter is added again
        ' after each query.
        ugDetalle.AgregarFiltroEnLinea("IdCliente", "NombreCliente", "NombreEmbarcacion")
    End Sub
    ''' <summary>
    ''' Recomputes the share labels and the recovery total from the text boxes, which must all hold
    ''' numbers. The "CAMA" block computes each net's share of not-taxed plus all nets. The
    ''' taxes-included block then overwrites those labels with shares of the operating expense total
    ''' that include IVA. A label is rewritten only when its amount is positive, so an old value can
    ''' remain when the "CAMA" block alone runs.
    ''' </summary>
    Private Sub CalcularTotalGastos()

        Dim TotalGastos As Decimal = 0

        If Publicos.CargosCalcularPor = "CAMA" Then
            ' For example, not-taxed 200, Neto105 300, Neto210 500 and Neto270 0 give a base of
            ' 1000 and shares of 20, 30 and 50. The 27 percent label keeps its previous text.
            TotalGastos = Decimal.Parse(txtTotalGastosNoGravados.Text) + Decimal.Parse(Me.txtTotalGastosNeto105.Text) + Decimal.Parse(Me.txtTotalGastosNeto210.Text) + Decimal.Parse(Me.txtTotalGastosNeto270.Text)
            If TotalGastos > 0 Then
                If Decimal.Parse(Me.txtTotalGastosNoGravados.Text) > 0 Then
                    Me.lblPorcGastosNoGravado.Text = Math.Round(((Decimal.Parse(Me.txtTotalGastosNoGravados.Text) / TotalGastos) * 100), 2).ToString
                End If
                If Decimal.Parse(Me.txtTotalGastosNeto105.Text) > 0 Then
                    Me.lblPorcGastosIVA105.Text = Math.Round(((Decimal.Parse(Me.txtTotalGastosNeto105.Text) / TotalGastos) * 100), 2).ToString
                End If
                If Decimal.Parse(Me.txtTotalGastosNeto210.Text) > 0 Then
                    Me.lblPorcGastosIVA210.Text = Math.Round(((Decimal.Parse(Me.txtTotalGastosNeto210.Text) / TotalGastos) * 100), 2).ToString
                End If
                If Decimal.Parse(Me.txtTotalGastosNeto270.Text) > 0 Then
                    Me.lblPorcGastosIVA270.Text = Math.Round(((Decimal.Parse(Me.txtTotalGastosNeto270.Text) / TotalGastos) * 100), 2).ToString
                End If
            End If
        End If

        If Brivitia.Reglas.Publicos.PasajeComprasIncluyeImpuestos Then

            ' The amount to recover is not-taxed plus every net and every IVA. ValidarGrabacion
            ' compares it with the operating expense total.
            txtTotalRecupero.Text = (Decimal.Parse(txtTotalGastosNoGravados.Text) + _
                                     Decimal.Parse(txtTotalGastosNeto105.Text) +
                                     Decimal.Parse(txtTotalGastosIVA105.Text) + _
                                     Decimal.Parse(txtTotalGastosNeto210.Text) +
                                     Decimal.Parse(txtTotalGastosIVA210.Text) +
                                     Decimal.Parse(txtTotalGastosNeto270.Text) +
                                     Decimal.Parse(txtTotalGastosIVA270.Text)).ToString("N2")

            txtTotalRecupero.Visible = True
            txtTotalRecupero.LabelAsoc.Visible = True

            ' Each rate's share here counts net plus IVA against the operating expenses. For
            ' example, with operating expenses of 2000, Neto210 500 and IVA210 105 give 605 / 2000
            ' × 100 = 30.25. No share is computed when the operating total is 0 or less, which
            ' avoids dividing by zero.
            If Decimal.Parse(Me.txtTotalGastosOperativos.Text) > 0 Then
                If Decimal.Parse(Me.txtTotalGastosNoGravados.Text) > 0 Then
                    Me.lblPorcGastosNoGravado.Text = Math.Round(((Decimal.Parse(Me.txtTotalGastosNoGravados.Text) / Decimal.Parse(Me.txtTotalGastosOperativos.Text)) * 100), 2).ToString("N2")
                Else
                    Me.lblPorcGastosNoGravado.Text = "0.00"
                End If

                If Decimal.Parse(Me.txtTotalGastosIVA105.Text) > 0 Then
                    Me.lblPorcGastosIVA105.Text = Math.Round(((Decimal.Parse(Me.txtTotalGastosIVA105.Text) + Decimal.Parse(Me.txtTotalGastosNeto105.Text)) / Decimal.Parse(Me.txtTotalGastosOperativos.Text)) * 100, 2).ToString("N2")
                Else
                    Me.lblPorcGastosIVA105.Text = "0.00"
                End If

                If Decimal.Parse(Me.txtTotalGastosIVA210.Text) > 0 Then
                    Me.lblPorcGastosIVA210.Text = Math.Round(((Decimal.Parse(Me.txtTotalGastosIVA210.Text) + Decimal.Parse(Me.txtTotalGastosNeto210.Text)) / Decimal.Parse(Me.txtTotalGastosOperativos.Text)) * 100, 2).ToString("N2")
                Else
                    Me.lblPorcGastosIVA210.Text = "0.00"
                End If

                If Decimal.Parse(Me.txtTotalGastosIVA270.Text) > 0 Then
                    Me.lblPorcGastosIVA270.Text = Math.Round(((Decimal.Parse(Me.txtTotalGastosIVA270.Text) + Decimal.Parse(Me.txtTotalGastosNeto270.Text)) / Decimal.Parse(Me.txtTotalGastosOperativos.Text)) * 100, 2).ToString("N2")
                Else
                    Me.lblPorcGastosIVA270.Text = "0.00"
                End If
            End If

            ' In this mode the user edits nets and the not-taxed amount, and IVA is always
            ' derived, so the IVA boxes are locked.
            txtTotalGastosNoGravados.Enabled = True
            txtTotalGastosNeto105.Enabled = True
            txtTotalGastosNeto210.Enabled = True
            txtTotalGastosNeto270.Enabled = True

            txtTotalGastosNoGravados.ReadOnly = False
            txtTotalGastosNeto105.ReadOnly = False
            txtTotalGastosNeto210.ReadOnly = False
            txtTotalGastosNeto270.ReadOnly = False

            txtTotalGastosIVA105.ReadOnly = True
            txtTotalGastosIVA210.ReadOnly = True
            txtTotalGastosIVA270.ReadOnly = True
        End If

    End Sub

    ''' <summary>
    ''' Runs only after ValidarGrabacion confirms. The elapsed time is reported on both success and
    ''' failure. Finally re-runs the query so the buttons switch to deletion once the month is
    ''' invoiced, and it does so even after an error or a cancelled confirmation.
    ''' </summary>
    Private Sub GenerarFacturas()

        Dim startTime = Now

        Try
            Me.Cursor = Cursors.WaitCursor

            If ValidarGrabacion() Then

                Dim cliente As New Liquidaciones
                Dim periodo As Integer = Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM"))

                Dim ent As New Liquidaciones

                Dim dtRecupero As DataTable = Nothing
                ' The recovery table is sent only when the recovery grid is bound to a DataTable.
                ' Otherwise Nothing is passed.
                If Me.ugRecuperoDeGastos.DataSource IsNot Nothing AndAlso TypeOf (Me.ugRecuperoDeGastos.DataSource) Is DataTable Then
                    dtRecupero = DirectCast(Me.ugRecuperoDeGastos.DataSource, DataTable)
                End If

                ' The saved totals come straight from the text boxes. The invoice rows are the
                ' grid's bound DataTable, so the grid must have been loaded by a query first.
                ent.GrabarFacturasDeCargos(periodo, _
                                           CDec(txtTotalGastosNoGravados.Text), _
                                           CDec(txtTotalGastosIVA105.Text), CDec(txtTotalGastosNeto105.Text), _
                                           CDec(txtTotalGastosIVA210.Text), CDec(txtTotalGastosNeto210.Text), _
                                           CDec(txtTotalGastosIVA270.Text), CDec(txtTotalGastosNeto270.Text), _
                                           DirectCast(Me.ugDetalle.DataSource, DataTable), _
                                           Brivitia.Entidades.Entidad.MetodoGrabacion.Facturar, Me.IdFuncion, _
                                           dtRecupero)

                Dim runTime = Now.Subtract(startTime)
                MessageBox.Show("La Generación de FACTURAS se Realizó con EXITO!!" & Environment.NewLine & Environment.NewLine & "Tiempo de proceso: " & runTime.ToString("hh\:mm\:ss"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
        Catch ex As Exception
            Dim runTime = Now.Subtract(startTime)
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message & Environment.NewLine & Environment.NewLine & "Tiempo de proceso: " & runTime.ToString("hh\:mm\:ss"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
            btnConsultar.PerformClick()
        End Try

    End Sub

    ''' <summary>
    ''' Returns False when the user declines a confirmation or when the expenses to recover add up
    ''' to zero where they are required.
    ''' </summary>
    Private Function ValidarGrabacion() As Boolean

        Dim HayTotalizador As Boolean = False

        ' HayTotalizador becomes True only when the grid holds a DataTable with no row whose
        ' TipoLiquidacion is 'U' or 'E'. That skips the mismatch warning and the zero check below.
        If Me.ugDetalle.DataSource IsNot Nothing AndAlso TypeOf (Me.ugDetalle.DataSource) Is DataTable Then
            If CType(Me.ugDetalle.DataSource, DataTable).Select("TipoLiquidacion = 'U' OR TipoLiquidacion = 'E'").Length = 0 Then
                HayTotalizador = True
            End If
        End If

        Dim TotalRecupero = Decimal.Parse(txtTotalRecupero.Text)
        Dim TotalGastos = Decimal.Parse(txtTotalGastosOperativos.Text)
        ' When the recovery total is hidden, it is treated as equal to the operating total, so no
        ' mismatch is reported.
        If txtTotalRecupero.Visible = False Then
            TotalRecupero = TotalGastos
        End If

        ' The mismatch warning is shown only when the totals differ, there are 'U' or 'E' rows,
        ' and operating expenses are in use. In every other case a plain confirmation is asked
        ' instead.
        If TotalRecupero <> TotalGastos And Not HayTotalizador And Publicos.LiquidacionUtilizaGastosOperativos Then
            If MessageBox.Show(String.Format("El total de Gastos Operativos ({0:N2}) difiere del total a Recuperar ({1:N2})." & Environment.NewLine & Environment.NewLine & "¿Desea continuar con la generación de las facturas?", TotalGastos, TotalRecupero), Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Return False
            End If
        Else
            If MessageBox.Show(String.Format("¿Desea generación de las facturas?", TotalGastos, TotalRecupero), Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Return False
            End If
        End If

        Dim SumaArranque As Decimal = 0
        ' The base is not-taxed plus the three nets, IVA excluded. When the recovery grid has
        ' rows, its rows are summed instead and the boxes are ignored.
        SumaArranque = Decimal.Parse(txtTotalGastosNoGravados.Text) + Decimal.Parse(Me.txtTotalGastosNeto105.Text) + Decimal.Parse(Me.txtTotalGastosNeto210.Text) + Decimal.Parse(Me.txtTotalGastosNeto270.Text)

        If Me.ugRecuperoDeGastos.DataSource IsNot Nothing AndAlso TypeOf (Me.ugRecuperoDeGastos.DataSource) Is DataTable AndAlso CType(Me.ugRecuperoDeGastos.DataSource, DataTable).Rows.Count > 0 Then
            SumaArranque = 0
            For Each dr As DataRow In DirectCast(Me.ugRecuperoDeGastos.DataSource, DataTable).Rows
                ' For example, two rows with NoGravado 100 and Neto210 400, and zero for the other
                ' rates, give a base of 1000. Each cell is parsed from its string form, so it must
                ' hold a number.
                SumaArranque += (Decimal.Parse(dr.Item("NoGravado").ToString()) + _
                                 Decimal.Parse(dr.Item("Neto210").ToString()) + _
                                 Decimal.Parse(dr.Item("Neto270").ToString()) + _
                                 Decimal.Parse(dr.Item("Neto105").ToString()))
            Next
        End If

        If SumaArranque = 0 And Not HayTotalizador And Publicos.LiquidacionUtilizaGastosOperativos Then
            MessageBox.Show("El Total de Gastos Operativos no puede ser Cero.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Removes the charge invoices for the period in the picker. The confirmation is asked by
    ''' ValidarEliminar before this runs.
    ''' </summary>
    Private Sub EliminarFacturas()
        Dim ent As New Liquidaciones

        Dim periodo As Integer = Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM"))

        ent.EliminarFacturasDeCargos(periodo, Brivitia.Entidades.Entidad.MetodoGrabacion.Eliminar, Me.IdFuncion)
    End Sub

#End Region


End Class

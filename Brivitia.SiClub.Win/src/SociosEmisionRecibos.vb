' A Windows form that looks up member receipts for a range of settlement periods and prints them
' through one of several report layouts. Loading sets the period pickers from the latest
' settlement, fills the collector combo and adds a total to the grid. A query fills two tables in
' one pass over the returned records. One table holds three receipts per row for the three-across
' layout; the other holds one receipt per row, is bound to the grid and feeds the single-receipt
' layout. Printing picks a report and its table from the border, barcode and format options.
Imports Brivitia.Controles
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.Win
Imports Infragistics.Win.UltraWinGrid

Public Class SociosEmisionRecibos
    Inherits BaseForm

    ''' <summary>
    ''' Created in OnLoad and reused by both client search boxes to set up their lookup grids, so
    ''' the search handlers depend on OnLoad having run.
    ''' </summary>
    Dim _publicos As Publicos
    ''' <summary>
    ''' Three-across table: each row carries up to three receipts in its plain, "2" and "3" column
    ''' groups. It is rebuilt on every query and read only by the print handler.
    ''' </summary>
    Dim _TabImpreRecibos As DataSetSocios.RecibosImpresosDataTable
    ''' <summary>
    ''' One-receipt-per-row table: it is bound to the grid and printed by the
    ''' single-receipt-with-copy layout. It is rebuilt on every query.
    ''' </summary>
    Dim _TabImpreRecibos1 As DataSetSocios.RecibosImpresosDataTable

    ''' <summary>
    ''' Load order matters: the pickers are set first, then the collector combo and format list. The
    ''' grid summary is added last, on band 0 as it stands at load time.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            FechaLiquidacion()
            _publicos = New Publicos
            _publicos.CargaComboEmpleados(Me.cmbCobrador, Brivitia.Entidades.Publicos.TiposEmpleados.Cobrador, "", False)
            ' The index of each format entry drives tsbImprimir_Click: index 0 prints the
            ' three-across table and any other index prints the one-per-row table.
            Me.cmbFormatos.Items.Insert(0, "3 Cuotas x Ancho")
            Me.cmbFormatos.Items.Insert(1, "1 Cuota con Copia x Ancho")
            Me.cmbFormatos.SelectedIndex = 0
            CargarColumnasASumar()
            Me.tssRegistros.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' F5 runs the same reset as the refresh toolbar button.
    ''' </summary>
    Private Sub SociosEmisionRecibos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New EventArgs())
        End If
    End Sub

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

    ''' <summary>
    ''' The row-count guard also covers a refresh: RefrescarDatosGrilla empties the grid's table but
    ''' not the three-across table, so a stale three-across table is never printed after a reset.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            If Me.ugDetalle.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim msg As String = String.Empty
            Me.Cursor = Cursors.WaitCursor

            If msg.Length > 0 Then
                msg &= " - "
            End If

            Dim tabla As DataTable = Me._TabImpreRecibos
            Dim tabla1 As DataTable = Me._TabImpreRecibos1
            Dim rpt As VisorReportes
            Dim parameters As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreEmpresa))

            Dim oP As New Brivitia.Reglas.ParametrosImagenes                                               ' 2024.04.16
            Dim logo As Image = Brivitia.Entidades.Usuario.Actual.Logo             ' 2023.10.05-------            ' 2024.04.16

            ' The logo goes to the report as a Base64 string plus its MIME type, built by
            ' extension methods on Image.
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Logo", logo.ConvertImageToBase64()))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("LogoMime", logo.MimeType()))

            ' Layout choice: with borders and barcode, a barcode report on the three-across table.
            ' With borders and format index 0, the three-across logo report. With borders and any
            ' other format, the one-per-row logo report. Without borders, the plain report on the
            ' three-across table.
            If Me.chbImprimirConBordes.Checked Then
                If Me.chbImprimirConCodigoBarras.Checked Then
                    rpt = New VisorReportes("SociosEmisionRecibosV2Barras2.rdlc", "DataSetSocios_RecibosImpresos", tabla, parameters, False)
                ElseIf Me.cmbFormatos.SelectedIndex = 0 Then
                    rpt = New VisorReportes("Brivitia.SiClub.Win.SociosEmisionRecibosLogox3.rdlc", "DataSetSocios_RecibosImpresos", tabla, parameters, True)
                Else
                    rpt = New VisorReportes("Brivitia.SiClub.Win.SociosEmisionRecibosLogo.rdlc", "DataSetSocios_RecibosImpresos", tabla1, parameters, True)
                End If
            Else
                rpt = New VisorReportes("Brivitia.SiClub.Win.SociosEmisionRecibos.rdlc", "DataSetSocios_RecibosImpresos", tabla, parameters, True)
            End If

            rpt.Text = Me.Text
            rpt.WindowState = FormWindowState.Maximized
            rpt.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' With the client filter on, one of the two search boxes must have made a selection.
            ' That selection sets the Tag that CargaGrillaDetalle parses. The Finally block
            ' restores the cursor on this early exit too.
            If Me.chbCliente.Checked And Not Me.bscCliente.Selecciono And Not Me.bscCodigoCliente.Selecciono Then
                MessageBox.Show("ATENCION: Activo filtro de Socios, Debe seleccionar uno.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.bscCodigoCliente.Focus()
                Exit Sub
            End If
            CargaGrillaDetalle()
            If Me.ugDetalle.Rows.Count > 0 Then
                Me.btnConsultar.Focus()
            Else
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
    ''' CargaGrillaDetalle reads a collector only while the combo is enabled. Enabling it selects
    ''' the first collector at once, and disabling clears the selection, so the filter is never on
    ''' with nothing chosen.
    ''' </summary>
    Private Sub chbCobrador_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbCobrador.CheckedChanged
        Me.cmbCobrador.Enabled = Me.chbCobrador.Checked
        If Not Me.cmbCobrador.Enabled Then
            Me.cmbCobrador.SelectedIndex = -1
        Else
            Me.cmbCobrador.SelectedIndex = 0
        End If
    End Sub

    Private Sub chkExpandAll_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkExpandAll.CheckedChanged
        If Me.chkExpandAll.Checked Then
            Me.ugDetalle.Rows.ExpandAll(True)
        Else
            Me.ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    ''' <summary>
    ''' Turning the client filter on or off clears the code, name and the Tag holding the client id.
    ''' This is also the only way to enable the boxes again after CargarDatosCliente has locked
    ''' them.
    ''' </summary>
    Private Sub chbCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbCliente.CheckedChanged
        Me.bscCodigoCliente.Enabled = Me.chbCliente.Checked
        Me.bscCliente.Enabled = Me.chbCliente.Checked
        Me.bscCodigoCliente.Text = String.Empty
        Me.bscCodigoCliente.Tag = Nothing
        Me.bscCliente.Text = String.Empty
        Me.bscCodigoCliente.Focus()
    End Sub

    ''' <summary>
    ''' An empty code searches with -1. A non-numeric code makes Long.Parse throw, and the catch
    ''' shows the message.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Dim ID As Int64 = -1
        Try
            _publicos.PreparaGrillaClientes(Me.bscCodigoCliente)
            Dim o As New Brivitia.Reglas.Clientes
            If Me.bscCodigoCliente.Text.Trim.Length > 0 Then
                ID = Long.Parse(Me.bscCodigoCliente.Text.Trim)
            End If
            Me.bscCodigoCliente.Datos = o.GetFiltradoPorCodigo(ID, True, False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Both search boxes load the selected client the same way, so either box can satisfy the
    ''' filter check in btnConsultar_Click.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosCliente(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCliente_BuscadorClick() Handles bscCliente.BuscadorClick
        Try
            _publicos.PreparaGrillaClientes(Me.bscCliente)
            Dim o As New Brivitia.Reglas.Clientes
            Me.bscCliente.Datos = o.GetFiltradoPorNombre(Me.bscCliente.Text.Trim, False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Controles.BuscadorEventArgs) Handles bscCliente.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosCliente(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "Métodos Privados"    

    ''' <summary>
    ''' Restablece el formulario para seleccionar un nuevo Grupo.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefrescarDatosGrilla()
        ' Unchecking the two filters fires their CheckedChanged handlers. These clear the client
        ' boxes and Tag and deselect the collector. Only the bound one-per-row table is emptied
        ' here.
        FechaLiquidacion()
        Me.chbCliente.Checked = False
        Me.chbCobrador.Checked = False
        If Not Me.ugDetalle.DataSource Is Nothing Then CType(Me.ugDetalle.DataSource, DataTable).Rows.Clear()
        Me.chbImprimirConBordes.Checked = True
        Me.dtpPeriodoDesde.Focus()
    End Sub

    ''' <summary>
    ''' Carga la grilla de Detalles, es la que se utiliza para Imprimir Recibos
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CargaGrillaDetalle()
        ' Errors are reported here and not passed up, so after a failure btnConsultar_Click still
        ' sees the grid as it was and may show the "no records" message.
        Try
            Dim reglasSocios As New Brivitia.SiClub.Reglas.Socios
            Dim perDesde As Integer
            Dim perHasta As Integer
            Dim idCliente As Int64
            Dim cobrador As String

            ' *** Recibe fecha de pag.pago
            perDesde = Integer.Parse(Me.dtpPeriodoDesde.Value.ToString("yyyyMM"))
            ' Periods become yyyyMM integers: year 2017 and month 6 give 201706, so whole months
            ' are compared no matter which day the pickers show.
            perHasta = Integer.Parse(Me.dtpPeriodoHasta.Value.ToString("yyyyMM"))

            ' With the filter off, idCliente stays 0. Zero is also the test below that decides
            ' whether each receipt gets its own three-across row.
            If Me.chbCliente.Checked Then idCliente = Int64.Parse(Me.bscCodigoCliente.Tag.ToString)

            cobrador = ""
            If Me.cmbCobrador.Enabled Then
                cobrador = Me.cmbCobrador.SelectedValue.ToString
            End If

            ' The period range, client id and collector are passed to GetImprimirRecibos as
            ' gathered; any other filtering happens there.
            Dim dtRecibos As DataTable = reglasSocios.GetImprimirRecibos(perDesde, perHasta, idCliente, cobrador)

            '******************   Comienzo forma 3 X Lote   ************************
            _TabImpreRecibos = New DataSetSocios.RecibosImpresosDataTable
            ' Both tables are replaced rather than cleared, so rows from the previous query never
            ' carry over.
            _TabImpreRecibos1 = New DataSetSocios.RecibosImpresosDataTable
            Dim FilaRecibo As DataSetSocios.RecibosImpresosRow = Nothing
            Dim FilaRecibo1 As DataSetSocios.RecibosImpresosRow = Nothing
            Dim TotalRecibos As Decimal = 0
            ' cant is the slot (1 to 3) that the current record takes in the three-across row
            ' being filled.
            Dim cant As Integer = 0

            For Each dr As DataRow In dtRecibos.Rows
                ' *** 2019.05.08
                Dim bsfl As New BancoSantaFeLinea
                bsfl.IdentificacionUsuario = Long.Parse(dr("NroDocCliente").ToString)
                bsfl.ImportePrimerVencimiento = Decimal.Parse(dr("ImporteTotal").ToString)
                ' The due date falls in the month and year of the "to" picker, on the day given by
                ' Publicos.SociosVencimientoCuota. A day past the end of that month makes the
                ' DateTime constructor throw, which stops the whole load.
                bsfl.FechaPrimerVencimiento = New DateTime(dtpPeriodoHasta.Value.Year, dtpPeriodoHasta.Value.Month, Publicos.SociosVencimientoCuota)

                Dim sActividades As String = String.Empty
                ' One activities query runs per receipt. The text becomes "Activity Category - "
                ' repeated, with the trailing " - " kept, or stays empty when the member has none.
                Dim dtActividades As DataTable = New Brivitia.SiClub.Reglas.SociosActividades().GetSociosActividades(Long.Parse(dr("IdCliente").ToString))
                For Each a_row As DataRow In dtActividades.Rows
                    sActividades &= a_row("NombreActividad").ToString & " " & a_row("NombreCategoriaActividad").ToString & " - "
                Next

                cant += 1
                ' A new three-across row is started only when slot 1 is about to be filled; slots
                ' 2 and 3 write into the same row object.
                If cant = 1 Then
                    FilaRecibo = Me._TabImpreRecibos.NewRecibosImpresosRow
                End If
                FilaRecibo1 = Me._TabImpreRecibos1.NewRecibosImpresosRow
                '*** Arma fila para listado con 1 cuota con copia
                FilaRecibo1.DireccionCobro = dr("DireccionTrabajo").ToString
                FilaRecibo1.IdCobrador = dr("idCobrador").ToString
                FilaRecibo1.ImporteCuota = dr("ImporteTotal").ToString
                FilaRecibo1.NombreCategoriaExtra = dr("DetalleExtra").ToString
                FilaRecibo1.NombreCategoriaSocio = dr("NombreCategoria").ToString
                FilaRecibo1.NombreLocalidad = dr("NombreLocalidad").ToString
                FilaRecibo1.NombreSocio = dr("NombreCliente").ToString
                FilaRecibo1.NroDocSocio = dr("CodigoCliente").ToString
                ' Right two characters are the month number and left four the year: "201706" gives
                ' the full month name for 6, then " 2017", in the current culture.
                FilaRecibo1.Mes = MonthName(Int32.Parse(Microsoft.VisualBasic.Right(dr("PeriodoLiquidacion").ToString, 2)), False) & " " & Microsoft.VisualBasic.Left(dr("PeriodoLiquidacion").ToString, 4)
                FilaRecibo1.Periodo = Microsoft.VisualBasic.Left(dr("PeriodoLiquidacion").ToString, 4) & "/" & Microsoft.VisualBasic.Right(dr("PeriodoLiquidacion").ToString, 2)
                FilaRecibo1.CodigoBarra = bsfl.GetLineaParaImprimir()
                FilaRecibo1.Observacion = sActividades

                ' Slot 3 fills fewer columns than slots 1 and 2: no address, collector, locality,
                ' extra category, period or barcode.
                With FilaRecibo
                    Select Case cant
                        Case 1
                            '*** Arma fila para listado 3 cuotas x ancho
                            .DireccionCobro = dr("DireccionTrabajo").ToString
                            .IdCobrador = dr("idCobrador").ToString
                            .ImporteCuota = dr("ImporteTotal").ToString
                            .NombreCategoriaExtra = dr("DetalleExtra").ToString
                            .NombreCategoriaSocio = dr("NombreCategoria").ToString
                            .NombreLocalidad = dr("NombreLocalidad").ToString
                            .NombreSocio = dr("NombreCliente").ToString
                            .NroDocSocio = dr("CodigoCliente").ToString
                            .Mes = MonthName(Int32.Parse(Microsoft.VisualBasic.Right(dr("PeriodoLiquidacion").ToString, 2)), False) & " " & Microsoft.VisualBasic.Left(dr("PeriodoLiquidacion").ToString, 4)
                            .Periodo = Microsoft.VisualBasic.Left(dr("PeriodoLiquidacion").ToString, 4) & "/" & Microsoft.VisualBasic.Right(dr("PeriodoLiquidacion").ToString, 2)
                            .CodigoBarra = bsfl.GetLineaParaImprimir()
                            .Observacion = sActividades
                        Case 2
                            .DireccionCobro2 = dr("DireccionTrabajo").ToString
                            .IdCobrador2 = dr("idCobrador").ToString
                            .ImporteCuota2 = dr("ImporteTotal").ToString
                            .NombreCategoriaExtra2 = dr("DetalleExtra").ToString
                            .NombreCategoriaSocio2 = dr("NombreCategoria").ToString
                            .NombreLocalidad2 = dr("NombreLocalidad").ToString
                            .NombreSocio2 = dr("NombreCliente").ToString
                            .NroDocSocio2 = dr("CodigoCliente").ToString
                            .Mes2 = MonthName(Int32.Parse(Microsoft.VisualBasic.Right(dr("PeriodoLiquidacion").ToString, 2)), False) & " " & Microsoft.VisualBasic.Left(dr("PeriodoLiquidacion").ToString, 4)
                            ' Periodo2 is built like the first slot's Periodo: "201706" gives
                            ' "2017/06".
                            .Periodo2 = Microsoft.VisualBasic.Left(dr("PeriodoLiquidacion").ToString, 4) & "/" & Microsoft.VisualBasic.Right(dr("PeriodoLiquidacion").ToString, 2)
                            .CodigoBarra2 = bsfl.GetLineaParaImprimir()
                            .Observacion2 = sActividades
                        Case 3
                            .ImporteCuota3 = dr("ImporteTotal").ToString
                            .NombreCategoriaSocio3 = dr("NombreCategoria").ToString
                            .NombreSocio3 = dr("NombreCliente").ToString
                            .NroDocSocio3 = dr("CodigoCliente").ToString
                            .Mes3 = MonthName(Int32.Parse(Microsoft.VisualBasic.Right(dr("PeriodoLiquidacion").ToString, 2)), False) & " " & Microsoft.VisualBasic.Left(dr("PeriodoLiquidacion").ToString, 4)
                            .Observacion3 = sActividades
                    End Select
                    TotalRecibos = TotalRecibos + Decimal.Parse(dr("ImporteTotal").ToString)
                End With

                ' A full row (three receipts) is stored and the slot counter resets. With a single
                ' client selected, every receipt is stored in its own row with only slot 1 used.
                ' For example, 7 records without a client filter give three-across rows of 3, 3
                ' and 1 receipts, and 7 one-per-row rows.
                If cant = 3 Or idCliente <> 0 Then
                    Me._TabImpreRecibos.Rows.Add(FilaRecibo)
                    cant = 0
                End If
                Me._TabImpreRecibos1.Rows.Add(FilaRecibo1)

            Next
            ' Stores the last, partly filled row. Its unused slots stay empty.
            If cant > 0 Then
                Me._TabImpreRecibos.Rows.Add(FilaRecibo)
            End If
            ' The grid shows one row per receipt, so the count and the ImporteCuota total reflect
            ' receipts, not three-across rows.
            Me.ugDetalle.DataSource = Me._TabImpreRecibos1

            Me.tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString & " Registros"
            '******************   FIN forma 3 X Lote   ************************
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' GetUltimaLiquidacion returns a yyyyMM integer. 201706 becomes 2017-06-01 for both pickers.
    ''' </summary>
    Private Sub FechaLiquidacion()
        Dim o As New Reglas.Liquidaciones()
        Dim IDperiodo As Integer = o.GetUltimaLiquidacion(Brivitia.Entidades.Usuario.Actual.Sucursal.IdSucursal)
        Dim FechaDesdeLiQ As Date
        If IDperiodo > 1 Then
            FechaDesdeLiQ = Date.Parse(IDperiodo.ToString.Substring(0, 4) & "-" & IDperiodo.ToString.Substring(4, 2) & "-01")
        Else
            ' If the value is 1 or less, both pickers fall back to one month before today, keeping
            ' today's day of the month.
            FechaDesdeLiQ = Date.Now.AddMonths(-1)
        End If
        Me.dtpPeriodoDesde.Value = FechaDesdeLiQ
        Me.dtpPeriodoHasta.Value = Me.dtpPeriodoDesde.Value
    End Sub

    ''' <summary>
    ''' The Count check keeps repeated calls from adding a second total. The summary is bound to the
    ''' ImporteCuota column of band 0, so that column must already exist in the grid layout at load
    ''' time.
    ''' </summary>
    Private Sub CargarColumnasASumar()
        Dim COL As UltraGridColumn
        Dim S1 As SummarySettings
        If ugDetalle.DisplayLayout.Bands(0).Summaries.Count = 0 Then
            ugDetalle.DisplayLayout.Override.SummaryDisplayArea = SummaryDisplayAreas.BottomFixed
            COL = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteCuota")
            S1 = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteCuota", SummaryType.Sum, COL)
            S1.DisplayFormat = "{0:N2}"
            S1.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
        End If
    End Sub

    ''' <summary>
    ''' Both search boxes are locked after a selection. The Tag holds IdCliente as a string, which
    ''' CargaGrillaDetalle parses as the client filter.
    ''' </summary>
    Private Sub CargarDatosCliente(ByVal dr As DataGridViewRow)
        Me.bscCliente.Text = dr.Cells("NombreCliente").Value.ToString
        Me.bscCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString
        Me.bscCodigoCliente.Tag = dr.Cells("IdCliente").Value.ToString
        Me.bscCliente.Enabled = False
        Me.bscCodigoCliente.Enabled = False
    End Sub

#End Region

End Class

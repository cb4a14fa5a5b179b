' Builds a screen that lists, for one liquidation period, the amounts that period's liquidation
' assigns to each bed's owner or tenant, and lets the user generate or delete the matching gains
' vouchers. The period is always taken from the date picker as a yyyyMM integer and passed to the
' Liquidaciones client, which supplies the last liquidated period, the period record, the totals
' table and the detail table. Loading with the query button fills both grids, sets up the detail
' grid's columns and sums, and toggles the generate and delete buttons from the period's gains
' payment date. Generating and deleting both end by requerying, so the button states always
' reflect the new stored state. The view selector only switches which client columns are visible,
' without reloading data.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Cliente
Imports Infragistics.Win.UltraWinGrid

Public Class GenerarGananciasPropietarios
#Region "Atributos"
    Dim _publicos As Publicos
#End Region

#Region "Eventos del Formulario"
    ''' <summary>
    ''' Presets the period to the last liquidated month, then selects the first view option. That
    ''' selection raises cmbVer_SelectedIndexChanged before any data is bound, which is why that
    ''' handler checks that the columns exist.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            PeriodoLiquidacion()

            _publicos = New Publicos()
            cmbVer.SelectedItem = cmbVer.Items.Item(0)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' F5 is a shortcut for the refresh toolbar button. It calls the same handler directly, so the
    ''' wait cursor and error handling are the same.
    ''' </summary>
    Private Sub GenerarFacturasDeCargos_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then tsbRefrescar_Click(tsbRefrescar, New System.EventArgs())
    End Sub
#End Region

#Region "Eventos Barra Principal"
    ''' <summary>
    ''' Refresh only resets the screen and empties the grids. The user must still press the query
    ''' button to load data again.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbRefrescar.Click
        Try
            Cursor = Cursors.WaitCursor

            RefrescarDatosGrilla()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Exit Sub inside the Try still runs the Finally block, so the grid is requeried even when the
    ''' user answers No. After a real deletion, the requery turns generate back on and delete off,
    ''' because the period no longer has a gains payment date.
    ''' </summary>
    Private Sub tsbEliminarGanancias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEliminarGanancias.Click
        Try
            If MessageBox.Show("¿Está Seguro de Eliminar los COMPROBANTES?", Me.Text, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Cursor = Cursors.WaitCursor

            EliminarComprobantes()

            MessageBox.Show("La eliminación se realizó con éxito!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
            btnConsultar.PerformClick()
        End Try
    End Sub

    ''' <summary>
    ''' Prints the detail grid as shown, with its grouping, hidden columns and sums, through the
    ''' preview dialog. An empty grid silently does nothing.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            'me fijo si hay alguna fila en la grilla
            If ugDetalle.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim strPeriodo As String = String.Empty
            ' The header shows the period as month/year taken from the picker, which may differ
            ' from the period that was last queried if the picker was changed afterwards.
            strPeriodo = "Periodo: " + dtpPeriodo.Value.ToString("MM/yyyy")

            Dim strEncabezado As String = Publicos.NombreEmpresa & Environment.NewLine & Environment.NewLine & _
                                          Me.Text & Environment.NewLine & Environment.NewLine & strPeriodo

            Me.UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1
            Me.UltraGridPrintDocument1.Header.TextCenter = strEncabezado
            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' PrintDocument margins are in hundredths of an inch. The page is landscape because
            ' the detail grid can show up to sixteen visible columns.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            UltraGridPrintDocument1.DefaultPageSettings.Landscape = True

            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & DateTime.Today.ToString("dd/MM/yyyy")

            Me.UltraPrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The cursor is reset before the success message so the dialog is not shown with the wait
    ''' cursor. GenerarComprobantes also resets it in its own Finally. The requery in Finally runs
    ''' after success or failure and re-evaluates which of generate or delete is enabled.
    ''' </summary>
    Private Sub tsbGenerarGanancias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGenerarGanancias.Click
        Try
            Cursor = Cursors.WaitCursor
            GenerarComprobantes()
            Cursor = Cursors.Default
            MessageBox.Show("La Generación de GANANCIAS se Realizó con EXITO!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            btnConsultar.PerformClick()
        End Try
    End Sub

    ''' <summary>
    ''' The suggested file name is the form's Name plus the extension. The export writes the old
    ''' binary Excel format to match the .xls filter.
    ''' </summary>
    Private Sub tsmiAExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiAExcel.Click
        Try
            sfdExportar.FileName = Me.Name & ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"

            ' The Trim check stops an export when the dialog returns OK with a blank name.
            If sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the Excel export, but through the document exporter in PDF format, so the
    ''' output follows the grid's current layout.
    ''' </summary>
    Private Sub tsmiAPDF_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Me.Name & ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"

            If sfdExportar.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim()) Then
                UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

#End Region

#Region "Eventos del Formulario"
    ''' <summary>
    ''' Loads the data for the period in the picker. Print, export and expand are enabled only when
    ''' the detail grid has rows. The expand box is always unchecked so the grid starts collapsed.
    ''' Any exception from CargaGrillaDetalle, including the "never liquidated" one, ends up in this
    ''' handler's message box.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnConsultar.Click
        Try
            Cursor = Cursors.WaitCursor
            CargaGrillaDetalle()
            If Me.ugDetalle.Rows.Count > 0 Then
                tsbImprimir.Enabled = True
                tsddExportar.Enabled = True
                chkExpandAll.Enabled = True
                chkExpandAll.Checked = False
                Me.ugDetalle.Focus()
            Else
                tsbImprimir.Enabled = False
                tsddExportar.Enabled = False
                chkExpandAll.Enabled = False
                chkExpandAll.Checked = False
                ' The cursor is restored before the no-records message. Finally restores it again
                ' after it.
                Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The True argument makes expand and collapse recursive, so nested group-by rows open or close
    ''' at every level and not just the top one.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            Me.ugDetalle.Rows.ExpandAll(True)
        Else
            Me.ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    ''' <summary>
    ''' GetUltimoPeriodoLiquidacion returns the period as a yyyyMM integer. A value of 1 or less is
    ''' treated as "no liquidation yet", and the picker then defaults to one month before today.
    ''' </summary>
    Private Sub PeriodoLiquidacion()
        Dim blnUltimoPeriodoLiquidado As Integer = New Cliente.Liquidaciones().GetUltimoPeriodoLiquidacion(Nothing)
        Dim fechaUltimoPeriodoLiquidado As DateTime
        If blnUltimoPeriodoLiquidado > 1 Then
            ' The first four digits become the year and the next two the month, with the day fixed
            ' at 1, in year-month-day form. This assumes at least six digits. A shorter value
            ' above 1 makes Substring throw, which OnLoad or the refresh handler then report.
            fechaUltimoPeriodoLiquidado = DateTime.Parse(blnUltimoPeriodoLiquidado.ToString.Substring(0, 4) & "-" & blnUltimoPeriodoLiquidado.ToString.Substring(4, 2) & "-01")
        Else
            fechaUltimoPeriodoLiquidado = DateTime.Now.AddMonths(-1)
        End If

        dtpPeriodo.Value = fechaUltimoPeriodoLiquidado

    End Sub
    Private Sub CargarColumnasASumar()

        If ugDetalle.DisplayLayout.Bands(0).Summaries.Count = 0 Then
            'elija el tipo de área de visualización de resumen que desee (en este caso, el pie de página fijo)
            ugDetalle.DisplayLayout.Override.SummaryDisplayArea = SummaryDisplayAreas.BottomFixed

            'Columnas sumarizadas
            'Cantidad Acciones
            Dim colTMPcolumn As UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("CantAcciones")
            Dim ssTMPColSetting As SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("CantAcciones", SummaryType.Sum, colTMPcolumn)

            ssTMPColSetting.DisplayFormat = "{0:0}"
            ssTMPColSetting.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            'Importe de las Expensas
            colTMPcolumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteTotalExpensas")
            ssTMPColSetting = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteTotalExpensas", SummaryType.Sum, colTMPcolumn)

            ssTMPColSetting.DisplayFormat = "{0:N2}"
            ssTMPColSetting.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            'Total
            colTMPcolumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteTotalInversionista")
            ssTMPColSetting = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteTotalInversionista", SummaryType.Sum, colTMPcolumn)

            ssTMPColSetting.DisplayFormat = "{0:N2}"
            ssTMPColSetting.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"

        End If
    End Sub

    ''' <summary>
    ''' Puts the screen back to its starting state. The period picker returns to the last liquidated
    ''' month, and generate, print and export are disabled until a new query.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()

        PeriodoLiquidacion()

        chkExpandAll.Checked = False
        chkExpandAll.Enabled = False

        tsbGenerarGanancias.Enabled = False
        tsbImprimir.Enabled = False
        tsddExportar.Enabled = False

        'Grilla Facturas de Cargos
        If Not Me.ugDetalle.DataSource Is Nothing AndAlso TypeOf Me.ugDetalle.DataSource Is DataTable Then
            CType(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If
        If Not Me.ugTotales.DataSource Is Nothing AndAlso TypeOf Me.ugTotales.DataSource Is DataTable Then
            CType(ugTotales.DataSource, DataTable).Rows.Clear()
        End If
        Me.btnConsultar.Focus()

    End Sub

    ''' <summary>
    ''' Control flow depends on two server values. A last liquidated period of 1 or less aborts the
    ''' load. Otherwise the period's gains payment date decides whether vouchers already exist.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Dim liquidaciones As New Cliente.Liquidaciones()
        Dim periodo As Integer
        Dim dtpDatosAGrabar As DateTimePicker = dtpPeriodo
        ' Formatting the picker as yyyyMM and parsing it gives the integer period key used by
        ' every Liquidaciones call. A picker on the first of the month of a given year gives year
        ' times 100 plus month.
        periodo = Integer.Parse(dtpDatosAGrabar.Value.ToString("yyyyMM"))
        'Actualizar texto de botones
        Dim blnUltimoPeriodoLiquidado As Integer = liquidaciones.GetUltimoPeriodoLiquidacion(Nothing)
        ' Disables both actions and unbinds the detail grid before throwing. The screen is left
        ' unable to generate or delete, and the caller shows the message.
        If blnUltimoPeriodoLiquidado <= 1 Then
            Me.tsbGenerarGanancias.Enabled = False
            Me.tsbEliminarGanancias.Enabled = False
            Me.ugDetalle.DataSource = Nothing
            Throw New Exception("Nunca se Liquido por Primera Vez.")
        End If

        Dim liquidacionUno As Entidades.Liquidacion = New Entidades.Liquidacion()
        liquidacionUno = liquidaciones.GetUno(periodo)
        'Editor el aspecto de los botones para grabar/eliminar según el estado
        If liquidacionUno.FechaPagoGanancias > DateTime.Parse("1900-01-01") Then
            Me.tsbGenerarGanancias.Enabled = False
            Me.tsbEliminarGanancias.Enabled = True
        Else
            Me.tsbGenerarGanancias.Enabled = True
            Me.tsbEliminarGanancias.Enabled = False
        End If

        Dim dtTotales As DataTable = liquidaciones.GetLiquidacionParaPropietariosTotales(periodo)
        ' The text boxes are preset to 0.00 so they show zero when the totals table has no rows.
        ' CDec in the loop throws if a TotalAlquiler or TotalALiquidar cell is DBNull, and that
        ' aborts the rest of the load.
        txtTotalAlquileresPeriodo.Text = "0.00"
        txtTotalCargosPendientes.Text = "0.00"
        Dim decTotalAlquiler As Decimal = 0
        Dim decTotalALiquidar As Decimal = 0
        ' Sums each totals row. For example, rows of 100.50 and 200.25 in TotalAlquiler show
        ' 300.75. N2 formatting uses the current culture's separators.
        For Each dtRow As DataRow In dtTotales.Rows
            decTotalAlquiler = decTotalAlquiler + CDec(dtRow("TotalAlquiler"))
            decTotalALiquidar = decTotalALiquidar + CDec(dtRow("TotalALiquidar"))
        Next
        txtTotalAlquileresPeriodo.Text = decTotalAlquiler.ToString("N2")
        txtTotalCargosPendientes.Text = decTotalALiquidar.ToString("N2")

        Me.ugTotales.DataSource = dtTotales

        ' The detail table must be bound before AjustarColumnasGrilla runs, because that method
        ' indexes columns by name and fails if any expected column is missing from the table.
        ugDetalle.DataSource = liquidaciones.GetLiquidacionParaPropietarios(periodo)
        AjustarColumnasGrilla()

        ' Rows.Count counts only top-level rows. With the grid grouped, this is the number of
        ' groups, not the number of records.
        Me.tssRegistros.Text = (Me.ugDetalle.Rows.Count()).ToString() & " Registros"

    End Sub

    ''' <summary>
    ''' Makes every column read-only and hidden, then shows a fixed set in a fixed order. Any new
    ''' column in the query stays hidden unless it is added here.
    ''' </summary>
    Private Sub AjustarColumnasGrilla()

        With ugDetalle.DisplayLayout
            With .Bands(0)
                Dim colTMPcolumn As Infragistics.Win.UltraWinGrid.UltraGridColumn

                'Ajustar las columnas a la grilla
                For Each colColumna As UltraGridColumn In .Columns
                    'Oculta todas las columnas
                    colColumna.CellActivation = Activation.NoEdit
                    colColumna.Hidden = True
                Next

                .Columns(Cama.Columnas.IdCama.ToString()).Hidden = False
                .Columns(Cama.Columnas.IdCama.ToString()).Header.Caption = "Cama"
                .Columns(Cama.Columnas.IdCama.ToString()).Header.VisiblePosition = 0
                .Columns(Cama.Columnas.IdCama.ToString()).Width = 60

                .Columns(Brivitia.Entidades.CategoriaCama.Columnas.NombreCategoriaCama.ToString()).Hidden = False
                .Columns(Brivitia.Entidades.CategoriaCama.Columnas.NombreCategoriaCama.ToString()).Header.Caption = "Categoría"
                .Columns(Brivitia.Entidades.CategoriaCama.Columnas.NombreCategoriaCama.ToString()).Header.VisiblePosition = 1

                .Columns(Brivitia.Entidades.GrupoCama.Columnas.NombreGrupoCama.ToString()).Hidden = False
                .Columns(Brivitia.Entidades.GrupoCama.Columnas.NombreGrupoCama.ToString()).Header.Caption = "Grupo"
                .Columns(Brivitia.Entidades.GrupoCama.Columnas.NombreGrupoCama.ToString()).Header.VisiblePosition = 2

                ' Owner code, name and category are visible only when the view selector reads
                ' exactly "PROPIETARIO". Their tenant counterparts, which share the base name plus
                ' an "Inquilino" suffix, use the opposite test, so only one of the two sets is
                ' visible at a time.
                .Columns(Entidades.Cliente.Columnas.IdCliente.ToString()).Hidden = Me.cmbVer.SelectedItem.ToString() <> "PROPIETARIO"
                .Columns(Entidades.Cliente.Columnas.IdCliente.ToString()).Header.Caption = "Código"
                .Columns(Entidades.Cliente.Columnas.IdCliente.ToString()).Header.VisiblePosition = 3
                .Columns(Entidades.Cliente.Columnas.IdCliente.ToString()).Width = 60
                .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString()).Hidden = Me.cmbVer.SelectedItem.ToString() <> "PROPIETARIO"
                .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString()).Header.Caption = "Propietario"
                .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString()).Header.VisiblePosition = 4
                .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString()).Width = 220

                .Columns(Categoria.Columnas.NombreCategoria.ToString()).Hidden = Me.cmbVer.SelectedItem.ToString() <> "PROPIETARIO"
                .Columns(Categoria.Columnas.NombreCategoria.ToString()).Header.Caption = "Categoría"
                .Columns(Categoria.Columnas.NombreCategoria.ToString()).Header.VisiblePosition = 5

                .Columns(Entidades.Cliente.Columnas.IdCliente.ToString() & "Inquilino").Hidden = Me.cmbVer.SelectedItem.ToString() = "PROPIETARIO"
                .Columns(Entidades.Cliente.Columnas.IdCliente.ToString() & "Inquilino").Header.Caption = "Código"
                .Columns(Entidades.Cliente.Columnas.IdCliente.ToString() & "Inquilino").Header.VisiblePosition = 6
                .Columns(Entidades.Cliente.Columnas.IdCliente.ToString() & "Inquilino").Width = 60
                .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString() & "Inquilino").Hidden = Me.cmbVer.SelectedItem.ToString() = "PROPIETARIO"
                .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString() & "Inquilino").Header.Caption = "Inquilino"
                .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString() & "Inquilino").Header.VisiblePosition = 7
                .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString() & "Inquilino").Width = 220

                .Columns(Categoria.Columnas.NombreCategoria.ToString() & "Inquilino").Hidden = Me.cmbVer.SelectedItem.ToString() = "PROPIETARIO"
                .Columns(Categoria.Columnas.NombreCategoria.ToString() & "Inquilino").Header.Caption = "Categoría"
                .Columns(Categoria.Columnas.NombreCategoria.ToString() & "Inquilino").Header.VisiblePosition = 8

                .Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString()).Hidden = False
                .Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString()).Header.Caption = "Embarcación"
                .Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString()).Header.VisiblePosition = 9

                .Columns(Brivitia.Entidades.CategoriaEmbarcacion.Columnas.NombreCategoriaEmbarcacion.ToString()).Hidden = False
                .Columns(Brivitia.Entidades.CategoriaEmbarcacion.Columnas.NombreCategoriaEmbarcacion.ToString()).Header.Caption = "Cat. Embarc."
                .Columns(Brivitia.Entidades.CategoriaEmbarcacion.Columnas.NombreCategoriaEmbarcacion.ToString()).Header.VisiblePosition = 10

                .Columns("ImporteDistribuir").Hidden = False
                .Columns("ImporteDistribuir").Header.Caption = "A Distribuir"
                .Columns("ImporteDistribuir").Header.VisiblePosition = 11
                ' The format and mask control only how the amount is displayed and entered. The
                ' column is still read-only from the loop above.
                .Columns("ImporteDistribuir").Format = "N2"
                .Columns("ImporteDistribuir").MaskInput = "{double:-12.2}"
                .Columns("ImporteDistribuir").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                .Columns(Cargo.Columnas.IdTipoComprobanteInversionista.ToString()).Hidden = False
                .Columns(Cargo.Columnas.IdTipoComprobanteInversionista.ToString()).Header.Caption = "Tipo"
                .Columns(Cargo.Columnas.IdTipoComprobanteInversionista.ToString()).Header.VisiblePosition = 12
                .Columns(Cargo.Columnas.IdTipoComprobanteInversionista.ToString()).Width = 90

                'Letras de Facturas
                .Columns(Cargo.Columnas.LetraInversionista.ToString()).Hidden = False
                .Columns(Cargo.Columnas.LetraInversionista.ToString()).Header.Caption = "L"
                .Columns(Cargo.Columnas.LetraInversionista.ToString()).Header.VisiblePosition = 13
                .Columns(Cargo.Columnas.LetraInversionista.ToString()).Width = 25

                'Emisor de Facturas
                .Columns(Cargo.Columnas.CentroEmisorInversionista.ToString()).Hidden = False
                .Columns(Cargo.Columnas.CentroEmisorInversionista.ToString()).Header.Caption = "Emisor"
                .Columns(Cargo.Columnas.CentroEmisorInversionista.ToString()).Header.VisiblePosition = 14
                .Columns(Cargo.Columnas.CentroEmisorInversionista.ToString()).Width = 50

                'Número de Facturas
                .Columns(Cargo.Columnas.NumeroComprobanteInversionista.ToString()).Hidden = False
                .Columns(Cargo.Columnas.NumeroComprobanteInversionista.ToString()).Header.Caption = "Nro."
                .Columns(Cargo.Columnas.NumeroComprobanteInversionista.ToString()).Header.VisiblePosition = 15
                .Columns(Cargo.Columnas.NumeroComprobanteInversionista.ToString()).Width = 60

                'Sumarizar las columnas importe a distribuir y cantidad de camas
                .Summaries.Clear()

                'Importe Distribuir
                colTMPcolumn = .Columns("ImporteDistribuir")
                Dim ssTMPColSetting As SummarySettings = .Summaries.Add("ImporteDistribuir", SummaryType.Sum, colTMPcolumn)

                ssTMPColSetting.DisplayFormat = "{0:N2}"
                ssTMPColSetting.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                ' Showing the sums in the group-by row footers gives a subtotal of the amount to
                ' distribute for each group, rather than only one figure for the whole grid.
                ssTMPColSetting.SummaryDisplayArea = SummaryDisplayAreas.GroupByRowsFooter

                'Cantidad Camas
                colTMPcolumn = .Columns(Cama.Columnas.IdCama.ToString)
                ' A Count summary over the bed column gives the number of beds per group. For
                ' example, a group of three beds shows 3, whatever their amount values are.
                ssTMPColSetting = .Summaries.Add(Cama.Columnas.IdCama.ToString, SummaryType.Count, colTMPcolumn)

                ssTMPColSetting.DisplayFormat = "{0:N0}"
                ssTMPColSetting.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                ssTMPColSetting.SummaryDisplayArea = SummaryDisplayAreas.GroupByRowsFooter

                'Setear el título de totales en los grupos para que no se repita la palabra Totales
                'En todos los niveles
                .SummaryFooterCaption = "Totales:"

            End With
        End With

    End Sub

    ''' <summary>
    ''' Sends the detail grid's bound table and the period to the server to create the gains
    ''' vouchers, marked as an automatic recording. The grid must hold a query result, because its
    ''' DataSource is passed on as a DataTable. Errors are rethrown unchanged to the toolbar
    ''' handler, and the Finally block still restores the cursor.
    ''' </summary>
    Private Sub GenerarComprobantes()
        Try

            Dim liquidaciones As New Cliente.Liquidaciones()

            Dim periodo As Integer
            Dim dtpDatosAGrabar As DateTimePicker = dtpPeriodo
            periodo = Integer.Parse(dtpDatosAGrabar.Value.ToString("yyyyMM"))

            Dim param2 As DataTable = Me.ugDetalle.DataSource

            liquidaciones.GrabarGananciasAPropietarios(periodo, param2, Brivitia.Entidades.Entidad.MetodoGrabacion.Automatica, IdFuncion)

        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the vouchers of the period currently in the picker, marked as a manual recording.
    ''' Only the period is sent, not the grid contents. Errors go back to
    ''' tsbEliminarGanancias_Click, which shows them and then requeries.
    ''' </summary>
    Private Sub EliminarComprobantes()
        Try

            Dim liquidaciones As New Cliente.Liquidaciones()

            Dim periodo As Integer
            Dim dtpDatosAGrabar As DateTimePicker = dtpPeriodo
            periodo = Integer.Parse(dtpDatosAGrabar.Value.ToString("yyyyMM"))

            liquidaciones.EliminarGananciasAInversionistas(periodo, Brivitia.Entidades.Entidad.MetodoGrabacion.Manual, IdFuncion)

        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Function AjustarParaInversionistas(ByVal dtDatos As DataTable) As DataTable
        Dim oRetorno As DataTable = dtDatos

        Dim decImporteDistribuir As Decimal
        decImporteDistribuir = Decimal.Parse(txtTotalCargosPendientes.Text)

        'Si es un INVERSIONISTA quito el pago de las expensas a cargo de las cantidad de cuotas acciones que posee
        '------------------------------------------------------
        For Each dtRow As DataRow In oRetorno.Rows
            'Si no tiene IdTipoComprobanteInversionista quiere decir que es un cargo relacionado al alquiler y a quien esta a cargo
            If String.IsNullOrEmpty(dtRow("IdTipoComprobanteInversionista").ToString()) Then
                'si no tiene firma de mandato entonces se toma sin multiplicar por los valores de las acciones y los alquileres de
                'propietarios se toman al 100%
                If String.IsNullOrEmpty(dtRow("FechaFirmaMandato").ToString()) Then
                    If String.IsNullOrEmpty(dtRow("ImporteTotalExpensas").ToString()) Then dtRow("ImporteTotalExpensas") = 0
                    dtRow("ImporteTotalInversionista") = Decimal.Parse(dtRow("ImporteTotalExpensas").ToString())
                Else
                    If String.IsNullOrEmpty(dtRow("ImporteTotalExpensas").ToString()) Then dtRow("ImporteTotalExpensas") = 0
                    dtRow("ImporteTotalInversionista") = Decimal.Parse(dtRow("ImporteTotalExpensas").ToString()) + _
                                                    Decimal.Round(Decimal.Parse(dtRow("CantAcciones").ToString()) * decImporteDistribuir)
                End If
            End If
        Next
        '------------------------------------------------------

        Return oRetorno

    End Function

    ''' <summary>
    ''' Applies the same visibility, caption and position rules for the owner and tenant columns as
    ''' AjustarColumnasGrilla, without reloading, so the two must be kept in step. Width is not
    ''' reset here. Only the owner code column is checked for existence, and the other columns are
    ''' assumed to come with it.
    ''' </summary>
    Private Sub cmbVer_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbVer.SelectedIndexChanged
        Try
            With Me.ugDetalle.DisplayLayout.Bands(0)
                If .Columns.Exists(Entidades.Cliente.Columnas.IdCliente.ToString()) Then
                    .Columns(Entidades.Cliente.Columnas.IdCliente.ToString()).Hidden = Me.cmbVer.SelectedItem.ToString() <> "PROPIETARIO"
                    .Columns(Entidades.Cliente.Columnas.IdCliente.ToString()).Header.Caption = "Código"
                    .Columns(Entidades.Cliente.Columnas.IdCliente.ToString()).Header.VisiblePosition = 3
                    .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString()).Hidden = Me.cmbVer.SelectedItem.ToString() <> "PROPIETARIO"
                    .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString()).Header.Caption = "Propietario"
                    .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString()).Header.VisiblePosition = 4

                    .Columns(Categoria.Columnas.NombreCategoria.ToString()).Hidden = Me.cmbVer.SelectedItem.ToString() <> "PROPIETARIO"
                    .Columns(Categoria.Columnas.NombreCategoria.ToString()).Header.Caption = "Categoría"
                    .Columns(Categoria.Columnas.NombreCategoria.ToString()).Header.VisiblePosition = 5

                    .Columns(Entidades.Cliente.Columnas.IdCliente.ToString() & "Inquilino").Hidden = Me.cmbVer.SelectedItem.ToString() = "PROPIETARIO"
                    .Columns(Entidades.Cliente.Columnas.IdCliente.ToString() & "Inquilino").Header.Caption = "Código"
                    .Columns(Entidades.Cliente.Columnas.IdCliente.ToString() & "Inquilino").Header.VisiblePosition = 6
                    .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString() & "Inquilino").Hidden = Me.cmbVer.SelectedItem.ToString() = "PROPIETARIO"
                    .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString() & "Inquilino").Header.Caption = "Inquilino"
                    .Columns(Entidades.Cliente.Columnas.NombreCliente.ToString() & "Inquilino").Header.VisiblePosition = 7

                    .Columns(Categoria.Columnas.NombreCategoria.ToString() & "Inquilino").Hidden = Me.cmbVer.SelectedItem.ToString() = "PROPIETARIO"
                    .Columns(Categoria.Columnas.NombreCategoria.ToString() & "Inquilino").Header.Caption = "Categoría"
                    .Columns(Categoria.Columnas.NombreCategoria.ToString() & "Inquilino").Header.VisiblePosition = 8
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Any key pressed in the period picker moves focus to the query button, so the user can
    ''' confirm the period and load straight away.
    ''' </summary>
    Private Sub dtpPeriodo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpPeriodo.KeyDown
        Try
            btnConsultar.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region
End Class

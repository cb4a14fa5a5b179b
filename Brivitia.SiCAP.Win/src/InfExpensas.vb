' A Windows form that lists expense records for a range of periods, optionally narrowed by lot,
' expense number and owner, in an Infragistics grid that can be printed or exported. On load it
' sets both date pickers from the period returned by GetUltimaLiquidacion and adds sum totals and
' inline filters to the grid. The Consult button checks that every active filter has a value, then
' CargaGrillaDetalle fills the four DataTable fields for the chosen range and binds the expense
' table to the grid. Refresh resets the filters and empties the bound rows in place. A "Ver" cell
' button fetches one row's expense data and passes renamed copies to Publicos.ImprimirExpensa.
Imports Brivitia.SiCAP.Reglas
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing
Imports Brivitia.Win


Namespace Brivitia.SiCAP.Win
Public Class InfExpensas
    Inherits BaseForm
    Private _publicosBrivitia As Brivitia.Win.Publicos
    Private _publicos As Publicos
    ''' <summary>
    ''' Expense rows bound to ugdDetalle; replaced on each consult and emptied in place by
    ''' RefrescarDatosGrilla.
    ''' </summary>
    Private _expensas As DataTable
    ''' <summary>
    ''' Concept rows for the consulted period range; CargaGrillaDetalle blanks Proveedor on rows
    ''' whose ImprimeProveedor is false.
    ''' </summary>
    Private _conceptos As DataTable
    ''' <summary>
    ''' Filled by CargaGrillaDetalle for the same period range and lot as the expense rows.
    ''' </summary>
    Private _adicionales As DataTable
    ''' <summary>
    ''' Filled by CargaGrillaDetalle for the same period range and lot as the expense rows.
    ''' </summary>
    Private _voucher As DataTable

#Region "Eventos del Formulario"
    ''' <summary>
    ''' The base OnLoad runs first, then the helper objects, default dates and grid extras are set
    ''' up; any failure shows as an information message and leaves the form open.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            _publicosBrivitia = New Brivitia.Win.Publicos
            _publicos = New Publicos
            FechaLiquidacion()
            ' Footer sums for the first-due amount, previous balance and agreement balance
            ' columns.
            Brivitia.Win.Ayudante.Grilla.AgregarTotalesSuma(Me.ugdDetalle, New String() {"ImportePrimerVto", "SaldoAnterior", "SaldoConvenio"})
            Brivitia.Win.Ayudante.Grilla.AgregarFiltroEnLinea(Me.ugdDetalle, New String() {"NombrePropietario", "DireccionLote"})
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' F5 reuses the refresh button handler, so the keyboard gets the same wait cursor, reset and
    ''' record count.
    ''' </summary>
    Private Sub InfExpensasAdicionales_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        'F5
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(Me.tsbRefrescar, New System.EventArgs)
        End If
    End Sub

#End Region

#Region "Eventos de la Barra de Tareas del Formulario"

    ''' <summary>
    ''' The wait cursor is restored in Finally even when the reset throws. After
    ''' RefrescarDatosGrilla the grid has no rows, so the label normally reads "0 Registros".
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            RefrescarDatosGrilla()
            Me.tssRegistros.Text = Me.ugdDetalle.Rows.Count.ToString & " Registros"

        Catch ex As System.Exception

            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Builds a header describing the query, configures page layout and opens a print preview; with
    ''' an empty grid it returns silently.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            ' VERIFICO SI NO HAY DATOS
            If Me.ugdDetalle.Rows.Count = 0 Then Exit Sub

            Dim filtros As String = String.Empty
            ' The filter text is read from the controls at print time, so it reflects their
            ' current values, not necessarily the ones used for the last consult.
            filtros = "Filtros: Rango de Periodos: desde el " & Me.dtpDesde.Text & " hasta el " & Me.dtpHasta.Text

            If chbIdInmueble.Checked Then filtros &= " / " & "Lote: " & txtIdInmueble.Text
            If chbIdExpensa.Checked Then filtros &= " / " & "Expensa: " & txtIdExpensa.Text
            If chbPropietario.Checked Then filtros &= " / " & "Propietario: " & bscCodigo.Text.Trim & " - " & bscPropietario.Text.Trim

            ' The header is five lines: company name, blank, form title, blank, filter summary.
            Dim Leyenda As String = Publicos.NombreEmpresa & Environment.NewLine & _
                                    Environment.NewLine & _
                                    Me.Text & Environment.NewLine & _
                                    Environment.NewLine & _
                                    filtros

            UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1
            UltraGridPrintDocument1.Header.TextCenter = Leyenda

            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12

            ' Margins are in hundredths of an inch; the bottom margin is doubled, leaving room for
            ' the footer.
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            UltraGridPrintDocument1.DefaultPageSettings.Landscape = True

            ' Footer shows the current user's branch on the left and today's date in the centre;
            ' the right side is set per page in the PagePrinting handler.
            UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " & Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre
            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & Date.Today.ToString("dd/MM/yyyy")

            UltraPrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The default file name comes from the form's Name; the Excel97To2003 workbook format matches
    ''' the .xls filter. Cancelling the dialog exports nothing.
    ''' </summary>
    Private Sub tsmiAExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            Me.sfdExportar.FileName = Me.Name & ".xls"
            Me.sfdExportar.Filter = "Archivos excel|*.xls"
            If Me.sfdExportar.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim) Then
                    Me.UltraGridExcelExporter1.Export(Me.ugdDetalle, Me.sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the Excel export but writes the grid as a PDF document.
    ''' </summary>
    Private Sub tsmiAPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            Me.sfdExportar.FileName = Me.Name & ".pdf"
            Me.sfdExportar.Filter = "Archivos pdf|*.pdf"
            If Me.sfdExportar.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(Me.sfdExportar.FileName.Trim) Then
                    Me.UltraGridDocumentExporter1.Export(Me.ugdDetalle, Me.sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Runs before each page is printed, so rewriting TextRight here gives every page its own
    ''' number.
    ''' </summary>
    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, _
                                                     ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) _
                                                     Handles UltraGridPrintDocument1.PagePrinting
        UltraGridPrintDocument1.Footer.TextRight = "Página: " & UltraGridPrintDocument1.PageNumber.ToString
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Toggling clears the lot box. This matters because CargaGrillaDetalle reads txtIdInmueble
    ''' whether or not the checkbox is ticked, so unchecking must leave it empty.
    ''' </summary>
    Private Sub chbIdInmueble_CheckedChanged(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) _
                                             Handles chbIdInmueble.CheckedChanged
        Try
            txtIdInmueble.Enabled = chbIdInmueble.Checked
            txtIdInmueble.Text = String.Empty
            txtIdInmueble.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Toggling enables and clears the expense number box; CargaGrillaDetalle reads it only while
    ''' the checkbox is ticked.
    ''' </summary>
    Private Sub chbIdExpensa_CheckedChanged(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
                                            Handles chbIdExpensa.CheckedChanged
        Try
            txtIdExpensa.Enabled = chbIdExpensa.Checked
            txtIdExpensa.Text = String.Empty
            txtIdExpensa.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "Habilito Propietario"
    ''' <summary>
    ''' Permitido follows the checkbox for both lookups. Unchecking clears their text, which matters
    ''' because CargaGrillaDetalle reads bscCodigo.Text regardless of the checkbox and would
    ''' otherwise still filter by owner.
    ''' </summary>
    Private Sub chbPropietario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbPropietario.CheckedChanged
        Me.bscPropietario.Permitido = chbPropietario.Checked
        Me.bscCodigo.Permitido = chbPropietario.Checked
        If Not chbPropietario.Checked Then
            Me.bscCodigo.Text = ""
            Me.bscPropietario.Text = ""
        Else
            Me.bscCodigo.Focus()
        End If
    End Sub
#End Region

#Region "Buscadores"
    ''' <summary>
    ''' Lookup by owner code: passes -1 when the box is empty, otherwise the parsed code.
    ''' Non-numeric text raises a format error that is shown as a message.
    ''' </summary>
    Private Sub bscNroDoc_BuscadorClick() Handles bscCodigo.BuscadorClick
        If chbPropietario.Checked Then
            Try
                Dim nroCliente As Long = -1
                _publicos.PreparaGrillaPropietarios(Me.bscCodigo)
                Dim obj As New Brivitia.Reglas.Clientes()
                If Me.bscCodigo.Text.Trim.Length > 0 Then nroCliente = Long.Parse(Me.bscCodigo.Text.Trim)
                Me.bscCodigo.Datos = obj.GetFiltradoPorCodigoTodos(nroCliente, True)
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' A chosen row fills both owner boxes and locks them via CargarDatosPropietario, then moves
    ''' focus to Consult.
    ''' </summary>
    Private Sub bscNroDoc_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigo.BuscadorSeleccion
        If chbPropietario.Checked Then
            Try
                If Not e.FilaDevuelta Is Nothing Then
                    CargarDatosPropietario(e.FilaDevuelta)
                    Me.btnConsultar.Focus()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Lookup by owner name using the trimmed text in the name box.
    ''' </summary>
    Private Sub bscPropietario_BuscadorClick() Handles bscPropietario.BuscadorClick
        If chbPropietario.Checked Then
            Try
                _publicos.PreparaGrillaPropietarios(Me.bscPropietario)
                Dim obj As New Brivitia.Reglas.Clientes()
                Me.bscPropietario.Datos = obj.GetFiltradoPorNombre(Me.bscPropietario.Text.Trim, False)
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

    Private Sub bscPropietario_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPropietario.BuscadorSeleccion
        If chbPropietario.Checked Then
            Try
                If Not e.FilaDevuelta Is Nothing Then
                    CargarDatosPropietario(e.FilaDevuelta)
                    Me.btnConsultar.Focus()
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Prefixing "0" lets an empty box parse as 0, e.g. "" gives "0" which is 0, and "12" gives
    ''' "012" which is 12, so an active filter with no value is refused. VB's And evaluates both
    ''' sides, so the parse runs even while the checkbox is off.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try
            If chbIdInmueble.Checked And Integer.Parse("0" & txtIdInmueble.Text) = 0 Then
                MessageBox.Show("ATENCION: NO seleccionó un Lote aunque activó ese Filtro.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtIdInmueble.Focus()
                Exit Sub
            End If

            If chbIdExpensa.Checked And Integer.Parse("0" & txtIdExpensa.Text) = 0 Then
                MessageBox.Show("ATENCION: NO seleccionó una Expensa aunque activó ese Filtro.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtIdExpensa.Focus()
                Exit Sub
            End If

            ' The owner filter is accepted if either lookup reports a selection.
            If chbPropietario.Checked And Not Me.bscCodigo.Selecciono And Not Me.bscPropietario.Selecciono Then
                MessageBox.Show("ATENCION: NO seleccionó un Propietario aunque activó ese Filtro.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscCodigo.Focus()
                Exit Sub
            End If

            ' Expansion is enabled and reset to collapsed before the new rows load.
            chkExpandAll.Enabled = True
            chkExpandAll.Checked = False
            'ahora voy a cargar la grilla de detalles
            Me.Cursor = Cursors.WaitCursor
            CargaGrillaDetalle()
            ' With rows, focus stays on Consult; with none, the cursor is reset before the message
            ' so the wait cursor is not shown behind it.
            If Me.ugdDetalle.Rows.Count > 0 Then
                btnConsultar.Focus()
            Else
                Me.Cursor = Cursors.Default
                MessageBox.Show("NO hay registros que cumplan con la seleccion !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' On any failure the count label is forced to zero before the error is shown.
            Me.tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The True argument expands or collapses child rows at every level, not only the top one.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            ugdDetalle.Rows.ExpandAll(True)
        Else
            ugdDetalle.Rows.CollapseAll(True)
        End If
    End Sub

#Region "Grilla"
    ''' <summary>
    ''' Styles a raised, tinted 6-pixel separator between group-by rows and shows only the top band.
    ''' </summary>
    Private Sub ugdDetalle_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugdDetalle.InitializeLayout

        'Separador entre filas agrupadas
        e.Layout.Override.SpecialRowSeparator = SpecialRowSeparator.GroupByRows
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = Color.FromArgb(218, 217, 241)
        e.Layout.Override.SpecialRowSeparatorHeight = 6
        e.Layout.Override.BorderStyleSpecialRowSeparator = UIElementBorderStyle.RaisedSoft
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand

    End Sub
    ''' <summary>
    ''' Handles the "Ver" cell button: rows whose Index is -1 are skipped, and only the column
    ''' captioned "Ver" reacts.
    ''' </summary>
    Private Sub ugdDetalle_ClickCellButton(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles ugdDetalle.ClickCellButton
        Try
            If Not e.Cell.Row.Index = -1 Then
                If e.Cell.Column.Header.Caption = "Ver" Then
                    Try
                        ' The expense is fetched by period, lot and client; the additionals and
                        ' vouchers by period and lot only; the liquidation concepts by period
                        ' only.
                        Dim tblExpensa As Data.DataTable = _
                                    New Reglas.Expensas().GetExpensas(Integer.Parse(e.Cell.Row.Cells("PeriodoLiquidacion").Value.ToString) _
                                                                      , Integer.Parse(e.Cell.Row.Cells("IdInmueble").Value.ToString) _
                                                                      , Long.Parse(e.Cell.Row.Cells("idCliente").Value.ToString))
                        Dim tblExpAdic As Data.DataTable
                        Dim tblVoucherAdic As Data.DataTable
                        With New Reglas.ExpensasAdicionales
                            tblExpAdic = .GetAdicionales(Integer.Parse(e.Cell.Row.Cells("PeriodoLiquidacion").Value.ToString) _
                                                         , Integer.Parse(e.Cell.Row.Cells("IdInmueble").Value.ToString) _
                                                        )
                            tblVoucherAdic = .GetAdicionalesVoucher(Integer.Parse(e.Cell.Row.Cells("PeriodoLiquidacion").Value.ToString) _
                                                                    , Integer.Parse(e.Cell.Row.Cells("IdInmueble").Value.ToString) _
                                                                   )
                        End With
                        Dim periodo As Integer = Integer.Parse(e.Cell.Row.Cells("PeriodoLiquidacion").Value.ToString)
                        Dim tblLiquidacion As DataTable = New Reglas.LiquidacionesDetalle().GetLiquidacion(periodo)

                        ' Each table is copied before renaming, so the fetched table keeps its own
                        ' name while the copy carries the SistemaDataSet_ name.
                        Dim tblExpensasrpt As DataTable = tblExpensa.Copy
                        tblExpensasrpt.TableName = "SistemaDataSet_Expensas"

                        Dim tblConceptosrpt As DataTable = tblLiquidacion.Copy
                        tblConceptosrpt.TableName = "SistemaDataSet_Conceptos"

                        Dim tblExpAdicionalesrpt As DataTable = tblExpAdic.Copy
                        tblExpAdicionalesrpt.TableName = "SistemaDataSet_Adicionales"

                        Dim tblVoucherAdicionalesrpt As DataTable = tblVoucherAdic.Copy
                        tblVoucherAdicionalesrpt.TableName = "SistemaDataSet_Voucher"

                        ' The infractions table is a second copy of the same additionals data
                        ' under another name.
                        Dim tblInfraccionesrpt As DataTable = tblExpAdic.Copy
                        tblInfraccionesrpt.TableName = "SistemaDataSet_Infracciones"

                        Dim pub As New Publicos
                        ' The last argument turns the yyyyMM period into MM/yyyy, e.g. 202403
                        ' gives "03" & "/" & "2024" = "03/2024".
                        pub.ImprimirExpensa(tblExpensasrpt, _
                                            tblConceptosrpt, _
                                            tblExpAdicionalesrpt, _
                                            tblVoucherAdicionalesrpt, _
                                            tblInfraccionesrpt, _
                                            periodo.ToString.Substring(periodo.ToString.Length - 2) & "/" & periodo.ToString.Substring(0, 4))

                    Catch ex As System.Exception
                        MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Finally
                        Me.Cursor = Cursors.Default
                    End Try
                End If
            End If
        Catch ex As System.Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Metodos Privados"
    ''' <summary>
    ''' Sets both date pickers to the same date, so the default query covers one period.
    ''' </summary>
    Private Sub FechaLiquidacion()
        Dim iperiodo As Integer = New Reglas.Liquidaciones().GetUltimaLiquidacion()
        Dim fecha As Date
        ' A value above 1 is read as yyyyMM, e.g. 202405 becomes "2024-05-01"; otherwise the date
        ' falls back to one month before now.
        If iperiodo > 1 Then
            fecha = Date.Parse(iperiodo.ToString.Substring(0, 4) & "-" & iperiodo.ToString.Substring(4, 2) & "-01")
        Else
            fecha = System.DateTime.Now.AddMonths(-1)
        End If
        Me.dtpDesde.Value = fecha
        Me.dtpHasta.Value = fecha
    End Sub

    ''' <summary>
    ''' Copies the owner name and code from the chosen lookup row and locks both lookups, so the
    ''' selection stays fixed until the owner checkbox is toggled.
    ''' </summary>
    Private Sub CargarDatosPropietario(ByVal dr As System.Windows.Forms.DataGridViewRow)
        Me.bscPropietario.Text = dr.Cells("NombreCliente").Value.ToString()
        Me.bscCodigo.Text = dr.Cells("IdCliente").Value.ToString()
        Me.bscPropietario.Permitido = False
        Me.bscCodigo.Permitido = False
    End Sub

    ''' <summary>
    ''' Unchecking the filter boxes fires their CheckedChanged handlers, which clear the text boxes
    ''' and owner lookups.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        Me.FechaLiquidacion()
        Me.chbIdInmueble.Checked = False
        Me.chbIdExpensa.Checked = False
        Me.chbPropietario.Checked = False
        chkExpandAll.Checked = False
        chkExpandAll.Enabled = False
        ' Clearing the bound DataTable's rows keeps the grid bound with its layout; DirectCast
        ' works because the only DataSource assigned in this form is a DataTable.
        If Not Me.ugdDetalle.DataSource Is Nothing Then DirectCast(Me.ugdDetalle.DataSource, DataTable).Rows.Clear()
        dtpDesde.Focus()
    End Sub

    ''' <summary>
    ''' Group-by columns are cleared first, so the new rows are not shown under a grouping left from
    ''' the previous consult.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Me.ugdDetalle.DisplayLayout.ClearGroupByColumns()
        Dim obj As New Reglas.Expensas()
        Dim objExpensasAdic As New Reglas.ExpensasAdicionales()
        Dim objConcepto_liq As New Reglas.MovimientosLiquidacion()

        ' Periods are compared as yyyyMM integers, e.g. March 2024 gives 202403.
        Dim PeriodoD As Integer = Integer.Parse(Me.dtpDesde.Value.ToString("yyyyMM"))
        Dim PeriodoH As Integer = Integer.Parse(Me.dtpHasta.Value.ToString("yyyyMM"))
        Dim idCliente As Long = 0

        Dim idInmueble As Integer = 0
        Dim idExpensa As Integer = 0
        ' The lot is taken from the text box whenever it holds a positive number, independent of
        ' the checkbox; the ids stay 0 when their boxes are empty.
        If Integer.Parse("0" & Me.txtIdInmueble.Text) > 0 Then idInmueble = Integer.Parse(Me.txtIdInmueble.Text)
        ' The expense number is parsed without a "0" prefix, since btnConsultar_Click has already
        ' refused an empty box while this filter is on.
        If Me.chbIdExpensa.Checked Then idExpensa = Integer.Parse(Me.txtIdExpensa.Text)

        ' The owner code comes from the lookup text whenever it is non-empty, independent of the
        ' owner checkbox.
        If Me.bscCodigo.Text.Length > 0 Then idCliente = Long.Parse(Me.bscCodigo.Text)

        ' The expense query gets all five filters, the additionals and vouchers only the range and
        ' lot, and the concepts only the range.
        _expensas = obj.GetInformeExpensas(PeriodoD, PeriodoH, idInmueble, idExpensa, idCliente)
        _adicionales = objExpensasAdic.GetAdicionalesInforme(PeriodoD, PeriodoH, idInmueble)
        _voucher = objExpensasAdic.GetAdicionalesVoucherInforme(PeriodoD, PeriodoH, idInmueble)
        _conceptos = objConcepto_liq.GetLiquidacionInforme(PeriodoD, PeriodoH)

        Dim drConcepto As DataRow
        ' Rows whose ImprimeProveedor is false get an empty Proveedor, so the provider does not
        ' appear for those concepts.
        For Each drConcepto In _conceptos.Rows
            If Not Boolean.Parse(drConcepto("ImprimeProveedor").ToString) Then drConcepto("Proveedor") = ""
        Next

        Me.ugdDetalle.DataSource = _expensas

        ' After binding, every grid row's Ver cell gets the text "...", giving each row its button
        ' caption.
        For Each Row As UltraGridRow In Me.ugdDetalle.Rows
            Row.Cells("Ver").Value = "..."
        Next

        ' The count is read from the grid after binding, so it matches the rows just loaded.
        Me.tssRegistros.Text = Me.ugdDetalle.Rows.Count.ToString & " Registros"

    End Sub

#End Region
End Class
End Namespace

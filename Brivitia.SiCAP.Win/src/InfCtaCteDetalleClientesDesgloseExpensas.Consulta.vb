' Runs a filtered customer account-statement query and shows each installment in the ugDetalle
' grid, with balances split into expensas, additional and interest amounts. Each filter checkbox
' handler turns its input control on or off and resets its selection. CargaGrillaDetalle decides
' which filters apply by reading those Enabled and Checked states, so the handlers and the loader
' must stay in step. The two client pickers search by code or by name, and a chosen row is stored
' through CargarDatosCliente. btnConsultar validates, loads through one of two
' CuentasCorrientesPagos methods and reports the row count, while RefrescarDatosGrilla puts every
' filter back to its default.
Imports Brivitia.SiCAP.Entidades
Imports Infragistics.Win.UltraWinGrid

Imports Brivitia.SiCAP.Reglas
Imports Infragistics.Win

Namespace Brivitia.SiCAP.Win
Partial Public Class InfCtaCteDetalleClientesDesgloseExpensas
    Inherits BaseForm

#Region " Metodos Privados SiCAP"

    ''' <summary>
    ''' Ties the vendor combo's Enabled state to the checkbox, and CargaGrillaDetalle reads a vendor
    ''' only when the combo is enabled. Unchecking sets the index to -1. Checking selects the first
    ''' item when the list has any, so an enabled combo normally has a selected item.
    ''' </summary>
    Private Sub chbVendedor_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbVendedor.CheckedChanged
        cmbVendedor.Enabled = chbVendedor.Checked

        If chbVendedor.Checked = False Then
            cmbVendedor.SelectedIndex = -1
        Else
            If cmbVendedor.Items.Count > 0 Then
                cmbVendedor.SelectedIndex = 0
            End If
            cmbVendedor.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Unchecking clears the Tag and both texts together. CargaGrillaDetalle applies the client
    ''' filter whenever bscCodigoCliente.Text is non-empty, and then it parses the Tag, so the text
    ''' and the Tag must be cleared as a pair.
    ''' </summary>
    Private Sub chbCliente_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbCliente.CheckedChanged
        bscCliente.Enabled = chbCliente.Checked
        bscCodigoCliente.Enabled = chbCliente.Checked

        If chbCliente.Checked = False Then
            bscCodigoCliente.Tag = Nothing
            bscCodigoCliente.Text = ""
            bscCliente.Text = ""
        Else
            bscCodigoCliente.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Works like the vendor filter, but focus moves to the combo in both branches, and any
    ''' exception is shown as a message.
    ''' </summary>
    Private Sub chbTipoComprobante_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbTipoComprobante.CheckedChanged
        Try
            cmbTiposComprobantes.Enabled = chbTipoComprobante.Checked

            If chbTipoComprobante.Checked = False Then
                cmbTiposComprobantes.SelectedIndex = -1
            Else
                If cmbTiposComprobantes.Items.Count > 0 Then
                    cmbTiposComprobantes.SelectedIndex = 0
                End If
            End If

            cmbTiposComprobantes.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' IdClienteContable stays -1 when the code box is empty, and that value is passed to
    ''' GetFiltradoPorCodigo. A non-numeric code such as "12a" makes Long.Parse throw, and the Catch
    ''' shows the error instead of filling the grid.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Dim IdClienteContable As Long = -1
        Try

            ' The picker's grid is prepared before Datos is assigned, so the results land in a
            ' grid that is already set up.
            _publicos.PreparaGrillaClientes2(bscCodigoCliente)

            Dim ReglasClientes As New Brivitia.Reglas.Clientes()

            If bscCodigoCliente.Text.Trim.Length > 0 Then
                IdClienteContable = Long.Parse(bscCodigoCliente.Text.Trim)
            End If
            bscCodigoCliente.Datos = ReglasClientes.GetFiltradoPorCodigo(IdClienteContable, True, False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' A Nothing row leaves everything unchanged. Otherwise the client is loaded and focus jumps to
    ''' the query button, ready for the next step.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosCliente(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Searches by the trimmed name text and uses the same grid preparation and selection path as
    ''' the code picker.
    ''' </summary>
    Private Sub bscCliente_BuscadorClick() Handles bscCliente.BuscadorClick
        Try

            _publicos.PreparaGrillaClientes2(bscCliente)

            Dim ReglasClientes As New Brivitia.Reglas.Clientes()
            bscCliente.Datos = ReglasClientes.GetFiltradoPorNombre(bscCliente.Text.Trim, False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCliente.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosCliente(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Checking the date filter resets both ends to the current moment. Unchecking leaves the
    ''' values in place, but CargaGrillaDetalle ignores them and sends Date.MinValue instead.
    ''' </summary>
    Private Sub chkFecha_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbFecha.CheckedChanged
        dtpDesde.Enabled = chbFecha.Checked
        dtpHasta.Enabled = chbFecha.Checked

        If chbFecha.Checked = True Then
            dtpDesde.Value = System.DateTime.Now
            dtpHasta.Value = System.DateTime.Now
        End If

        dtpDesde.Focus()
    End Sub

    ''' <summary>
    ''' Follows the vendor pattern: -1 when off, the first item when on and the list is not empty.
    ''' </summary>
    Private Sub chbCategoria_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbCategoria.CheckedChanged
        cmbCategoria.Enabled = chbCategoria.Checked

        If chbCategoria.Checked = False Then
            cmbCategoria.SelectedIndex = -1
        Else
            If cmbCategoria.Items.Count > 0 Then
                cmbCategoria.SelectedIndex = 0
            End If
            cmbCategoria.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The client filter counts as valid only if one of the two pickers reports a selection.
    ''' Otherwise the query is never run and focus returns to the code picker.
    ''' </summary>
    Private Sub btnConsultar_Click(sender As System.Object, e As System.EventArgs) Handles btnConsultar.Click
        Try
            If chbCliente.Checked And Not bscCodigoCliente.Selecciono And Not bscCliente.Selecciono Then
                MessageBox.Show("ATENCION: Activo el filtro de Cliente, Debe seleccionar uno.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscCodigoCliente.Focus()
                Return
            End If
            ' The expand checkbox is enabled and reset to unchecked, so it matches the new grid
            ' before any rows load.
            chkExpandAll.Enabled = True
            chkExpandAll.Checked = False
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Me.CargaGrillaDetalle()
            ' The row count after loading decides the outcome: focus goes to the button when there
            ' are rows, and the "no records" message shows when there are none.
            If Me.ugDetalle.Rows.Count > 0 Then
                Me.btnConsultar.Focus()
            Else
                Me.Cursor = Cursors.Default
                MessageBox.Show("NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' On failure, the status label shows zero before the error appears. The Finally block
            ' restores the cursor on every path, including the early Return.
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Passing True expands or collapses every nested level, not just the top rows.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    ''' <summary>
    ''' Same enable and reset pattern as the document-type filter, with the same catch-all message.
    ''' </summary>
    Private Sub chbGrupo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbGrupo.CheckedChanged
        Try
            cmbGrupos.Enabled = chbGrupo.Checked

            If chbGrupo.Checked = False Then
                cmbGrupos.SelectedIndex = -1
            Else
                If cmbGrupos.Items.Count > 0 Then
                    cmbGrupos.SelectedIndex = 0
                End If
            End If

            cmbGrupos.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' CargaGrillaDetalle reads the province from chbProvincia.Checked, not from the combo's
    ''' Enabled state. An item is selected only when the list has entries.
    ''' </summary>
    Private Sub chbProvincia_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbProvincia.CheckedChanged
        cmbProvincia.Enabled = chbProvincia.Checked

        If chbProvincia.Checked = False Then
            cmbProvincia.SelectedIndex = -1
        Else
            If cmbProvincia.Items.Count > 0 Then
                cmbProvincia.SelectedIndex = 0
            End If
            cmbProvincia.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Puts the summary row at a fixed position below the grid and adds a sum for seven band-0
    ''' columns, each formatted to two decimals and right-aligned. Each Columns(name) lookup needs
    ''' that column to exist in band 0, so this must run after the grid has been bound to a table
    ''' containing those columns.
    ''' </summary>
    Private Sub CargarColumnasASumar()

        ugDetalle.DisplayLayout.Override.SummaryDisplayArea = SummaryDisplayAreas.BottomFixed
        ugDetalle.DisplayLayout.Override.SummaryValueAppearance.BackColor = Color.DarkSeaGreen

        Dim UGC_ColTarSalCDU As UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteCuota")
        Dim SS_ColTarSalCDU As SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteCuota", SummaryType.Sum, UGC_ColTarSalCDU)
        SS_ColTarSalCDU.DisplayFormat = "{0:N2}"
        SS_ColTarSalCDU.Appearance.TextHAlign = HAlign.Right

        Dim UGC_ColTarSal As UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("SaldoCuota")
        Dim SS_ColTarSal As SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("SaldoCuota", SummaryType.Sum, UGC_ColTarSal)
        SS_ColTarSal.DisplayFormat = "{0:N2}"
        SS_ColTarSal.Appearance.TextHAlign = HAlign.Right

        Dim UGC_SaldoExpensasProp As UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("SaldoExpensasProp")
        Dim SS_SaldoExpensasProp As SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("SaldoExpensasProp", SummaryType.Sum, UGC_SaldoExpensasProp)
        SS_SaldoExpensasProp.DisplayFormat = "{0:N2}"
        SS_SaldoExpensasProp.Appearance.TextHAlign = HAlign.Right


        Dim UGC_SaldoAdicionalProp As UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("SaldoAdicionalProp")
        Dim SS_SaldoAdicionalProp As SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("SaldoAdicionalProp", SummaryType.Sum, UGC_SaldoAdicionalProp)
        SS_SaldoAdicionalProp.DisplayFormat = "{0:N2}"
        SS_SaldoAdicionalProp.Appearance.TextHAlign = HAlign.Right


        Dim UGC_SaldoInteresesProp As UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("SaldoInteresesProp")
        Dim SS_SaldoInteresesProp As SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("SaldoInteresesProp", SummaryType.Sum, UGC_SaldoInteresesProp)
        SS_SaldoInteresesProp.DisplayFormat = "{0:N2}"
        SS_SaldoInteresesProp.Appearance.TextHAlign = HAlign.Right

        Dim UGC_ColTotal As UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("Total")
        Dim SS_ColTotal As SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("Total", SummaryType.Sum, UGC_ColTotal)
        SS_ColTotal.DisplayFormat = "{0:N2}"
        SS_ColTotal.Appearance.TextHAlign = HAlign.Right

        ' Adds the same kind of sum for the Interes column, written through a With block instead
        ' of a separate column variable.
        With ugDetalle.DisplayLayout.Bands(0)
            Dim SS_Interes As SummarySettings = .Summaries.Add("Interes", SummaryType.Sum, .Columns("Interes"))
            SS_Interes.DisplayFormat = "{0:N2}"
            SS_Interes.Appearance.TextHAlign = HAlign.Right
        End With

        ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
    End Sub

    ''' <summary>
    ''' Takes a row from either picker's result grid. It fills both picker texts and stores
    ''' IdCliente as a Long in bscCodigoCliente.Tag, which is the value CargaGrillaDetalle sends.
    ''' Both pickers are then disabled, so the choice can be changed only by unchecking and
    ''' re-checking the client filter.
    ''' </summary>
    Private Sub CargarDatosCliente(ByVal dr As DataGridViewRow)
        bscCliente.Text = dr.Cells("NombreCliente").Value.ToString
        bscCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString
        bscCodigoCliente.Tag = Long.Parse(dr.Cells("IdCliente").Value.ToString)

        bscCliente.Enabled = False
        bscCodigoCliente.Enabled = False
    End Sub

    ''' <summary>
    ''' Puts the filters back to their defaults. Unchecking a filter fires its handler, which
    ''' disables the control and clears the selection. The vendor filter is cleared only when
    ''' IdUsuario is empty; otherwise it stays as it was.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        If IdUsuario = "" Then chbVendedor.Checked = False
        Me.rbtVenActual.Checked = False
        chbCliente.Checked = False
        chbFecha.Checked = False
        dtpDesde.Value = DateTime.Now
        dtpHasta.Value = DateTime.Now
        chbZonaGeografica.Checked = False
        Me.chbCategoria.Checked = False
        chbTipoComprobante.Checked = False
        Me.cmbGrabanLibro.SelectedIndex = 0
        Me.optConSaldo.Checked = True
        Me.optVencTodos.Checked = True
        chbGrupo.Checked = False
        cmbGrabanLibro.SelectedIndex = 0
        chbExcluirSaldosNegativos.Checked = False
        chbExcluirAnticipos.Checked = True
        chbExcluirPreComprobantes.Checked = False
        chbProvincia.Checked = False
        chbIdInmueble.Checked = False

        Me.chkExpandAll.Checked = False
        Me.chkExpandAll.Enabled = False

        ' Clears the rows of the bound DataTable instead of replacing it, so the grid keeps its
        ' columns. The cast assumes the DataSource is the DataTable that CargaGrillaDetalle
        ' assigns.
        If Not ugDetalle.DataSource Is Nothing Then
            CType(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

        rbtCatActual.Checked = True

        chbAgruparIdClienteCtaCte.Checked = False

        btnConsultar.Focus()
    End Sub

    ''' <summary>
    ''' Turns the filter controls into the argument list for the query. Filters that are off keep
    ''' the defaults declared here: 0, empty string, Date.MinValue or "NO". The method then copies
    ''' and converts the returned rows into a new table and binds it to ugDetalle.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Dim reglas As New CuentasCorrientesPagos
        Dim IdVendedor As Integer = 0
        Dim IdCliente As Long = 0
        Dim IdZonaGeografica As String = String.Empty
        Dim FechaDesde As Date = Date.MinValue
        Dim FechaHasta As Date = Date.MinValue
        Dim IdTipoComprobante As String = String.Empty
        Dim Saldos As String = String.Empty
        Dim Vencidos As String = String.Empty
        Dim idCategoria As Integer = 0
        Dim Grabanlibros As String = String.Empty
        Dim grupo As String = String.Empty
        Dim excluirSaldosNegativos As String = "NO"
        Dim excluirAnticipos As String = "NO"
        Dim excluirPrecomprobantes As String = "NO"
        Dim Provincia As String = String.Empty
        Dim VerCategoria As String = String.Empty
        Dim VerVendedor As String = String.Empty
        Dim idInmueble As Integer = 0
        Dim verMinutas As String = "NO"
        Try

            ' A combo filter is read only when its combo is enabled. An enabled combo with no
            ' selected item would make the cast return Nothing and the member access fail, and the
            ' Catch below would report it.
            If Me.cmbVendedor.Enabled Then
                IdVendedor = CType(Me.cmbVendedor.SelectedItem, Brivitia.Entidades.Empleado).IdEmpleado
            End If
            ' The client id comes from the Tag set by CargarDatosCliente, not from the visible
            ' code text.
            If bscCodigoCliente.Text.Length > 0 Then
                IdCliente = Long.Parse(bscCodigoCliente.Tag.ToString)
            End If
            If Me.cmbZonaGeografica.Enabled Then
                IdZonaGeografica = CType(cmbZonaGeografica.SelectedItem, Brivitia.Entidades.ZonaGeografica).IdZonaGeografica
            End If
            If chbFecha.Checked Then
                FechaDesde = dtpDesde.Value
                FechaHasta = dtpHasta.Value
            End If
            If Me.cmbTiposComprobantes.Enabled Then
                IdTipoComprobante = Me.cmbTiposComprobantes.SelectedValue.ToString
            End If
            If Me.cmbCategoria.Enabled Then
                idCategoria = Integer.Parse(Me.cmbCategoria.SelectedValue.ToString)
            End If

            If Me.cmbGrupos.Enabled Then
                grupo = cmbGrupos.SelectedValue.ToString
            End If

            If Me.chbExcluirSaldosNegativos.Checked Then excluirSaldosNegativos = "SI"
            If Me.chbExcluirAnticipos.Checked Then excluirAnticipos = "SI"
            If Me.chbExcluirPreComprobantes.Checked Then excluirPrecomprobantes = "SI"
            ' The province value is read from the checkbox state rather than from whether the
            ' combo is enabled.
            If Me.chbProvincia.Checked Then Provincia = Me.cmbProvincia.SelectedValue.ToString

            ' Each radio group is decided by a single button. For example, if optTodos is
            ' unchecked the value is "SOLOSALDO", whichever other option is selected. IIf returns
            ' an Object, so ToString turns it into the string argument.
            Saldos = IIf(Me.optTodos.Checked, "TODOS", "SOLOSALDO").ToString
            Vencidos = IIf(Me.optVencTodos.Checked, "TODOS", "SOLOVENCIDOS").ToString
            VerCategoria = IIf(Me.rbtCatMovimiento.Checked, "MOVIMIENTO", "ACTUAL").ToString
            VerVendedor = IIf(Me.rbtVenMovimiento.Checked, "MOVIMIENTO", "ACTUAL").ToString

            If Me.chbExcluirMinutas.Checked Then verMinutas = "SI"

            ' Integer.Parse throws on empty or non-numeric text in txtIdInmueble, and the Catch
            ' shows that error.
            If Me.chbIdInmueble.Checked Then idInmueble = Integer.Parse(Me.txtIdInmueble.Text.ToString)

            ' Aca va el submetodo para traer los datos de la bd.
            Dim dt As DataTable
            ' Both calls receive exactly the same arguments; the grouping checkbox only chooses
            ' which CuentasCorrientesPagos method runs. The branch used is the current user's
            ' sucursal.
            If chbAgruparIdClienteCtaCte.Checked Then
                dt = reglas.GetDetalleIdClienteCtaCte(Brivitia.Entidades.Usuario.Actual.Sucursal.Id, FechaDesde, FechaHasta, IdVendedor, IdCliente, IdTipoComprobante, Saldos, Vencidos, IdZonaGeografica, idCategoria, Me.cmbGrabanLibro.Text, grupo, excluirSaldosNegativos, excluirAnticipos, excluirPrecomprobantes, Provincia, VerCategoria, VerVendedor, verMinutas, idInmueble)
            Else
                dt = reglas.GetDetalle(Brivitia.Entidades.Usuario.Actual.Sucursal.Id, FechaDesde, FechaHasta, IdVendedor, IdCliente, IdTipoComprobante, Saldos, Vencidos, IdZonaGeografica, idCategoria, Me.cmbGrabanLibro.Text, grupo, excluirSaldosNegativos, excluirAnticipos, excluirPrecomprobantes, Provincia, VerCategoria, VerVendedor, verMinutas, idInmueble)
            End If

            ' The source table is not bound directly; each row is copied into the table built by
            ' CrearDT, with values converted to typed values along the way.
            Dim NewDT As DataTable = CrearDT()

            If dt.Rows.Count > 0 Then
                Dim dr As DataRow
                ' Seeded with the first row's IdCliente and updated at the end of each pass, so
                ' during a pass it holds the previous row's client.
                Dim sCodigoUltimoCliente As Long = Long.Parse(dt.Rows(0).Item("IdCliente").ToString)

                For Each items As DataRow In dt.Rows
                    dr = NewDT.NewRow()
                    dr("Ver") = "..."
                    dr("TipoDocVendedor") = items("TipoDocVendedor").ToString
                    dr("NroDocVendedor") = items("NroDocVendedor").ToString
                    dr("NombreVendedor") = items("NombreVendedor").ToString
                    dr("IdCliente") = Long.Parse(items("IdCliente").ToString)
                    dr("CodigoCliente") = Long.Parse(items("CodigoCliente").ToString)
                    dr("NombreCliente") = items("NombreCliente").ToString
                    dr("IdInmueble") = Integer.Parse(items("IdInmueble").ToString)
                    dr("Direccion") = items("Direccion").ToString
                    ' A DBNull value turns into an empty string through ToString. So Superficie,
                    ' CoefParticipacion and TotalLiquidacion become 0, and PeriodoLiquidacion
                    ' becomes an empty string, instead of causing a parse error.
                    If Not String.IsNullOrEmpty(items("Superficie").ToString) Then
                        dr("Superficie") = Decimal.Parse(items("Superficie").ToString)
                    Else
                        dr("Superficie") = 0
                    End If
                    If Not String.IsNullOrEmpty(items("CoefParticipacion").ToString) Then
                        dr("CoefParticipacion") = Decimal.Parse(items("CoefParticipacion").ToString)
                    Else
                        dr("CoefParticipacion") = 0
                    End If
                    If Not String.IsNullOrEmpty(items("TotalLiquidacion").ToString) Then
                        dr("TotalLiquidacion") = Decimal.Parse(items("TotalLiquidacion").ToString)
                    Else
                        dr("TotalLiquidacion") = 0
                    End If
                    If Not String.IsNullOrEmpty(items("PeriodoLiquidacion").ToString) Then
                        dr("PeriodoLiquidacion") = items("PeriodoLiquidacion").ToString
                    Else
                        dr("PeriodoLiquidacion") = ""
                    End If
                    dr("IdTipoComprobante") = items("IdTipoComprobante").ToString
                    dr("Letra") = items("Letra").ToString
                    ' These fields have no empty check, so a null or badly formed value throws and
                    ' stops the whole load.
                    dr("CentroEmisor") = Integer.Parse(items("CentroEmisor").ToString)
                    dr("NumeroComprobante") = Long.Parse(items("NumeroComprobante").ToString)
                    dr("CuotaNumero") = Integer.Parse(items("CuotaNumero").ToString)
                    dr("Fecha") = Date.Parse(items("Fecha").ToString)

                    ' Days since the document date are computed only for rows with a non-zero
                    ' balance, and negative results are raised to 0. A date 10 days ago gives 10,
                    ' and a future date gives 0. Rows with a zero balance leave DiasFactura
                    ' unassigned.
                    If Decimal.Parse(items("SaldoCuota").ToString) <> 0 Then
                        Dim nDiasReales As Integer = Math.Max(CInt(DateDiff(DateInterval.Day, Date.Parse(items("Fecha").ToString).Date, Date.Today)), 0)
                        dr("DiasFactura") = nDiasReales
                    End If
                    dr("FechaVencimiento") = Date.Parse(items("FechaVencimiento").ToString)

                    ' Days overdue use the same rule with the due date. A due date 5 days away
                    ' gives -5, which is raised to 0, and a due date 3 days ago gives 3.
                    If Decimal.Parse(items("SaldoCuota").ToString) <> 0 Then
                        Dim nDiasVencidos As Integer = Math.Max(CInt(DateDiff(DateInterval.Day, Date.Parse(items("FechaVencimiento").ToString).Date, Date.Today)), 0)
                        dr("DiasVencido") = nDiasVencidos
                    End If
                    dr("ImporteCuota") = Decimal.Parse(items("ImporteCuota").ToString)
                    dr("SaldoCuota") = Decimal.Parse(items("SaldoCuota").ToString)
                    dr("SaldoExpensas") = Decimal.Parse(items("SaldoExpensas").ToString)
                    dr("SaldoExpensasProp") = Decimal.Parse(items("SaldoExpensasProp").ToString)
                    dr("SaldoAdicionales") = Decimal.Parse(items("SaldoAdicionales").ToString)
                    dr("SaldoAdicionalProp") = Decimal.Parse(items("SaldoAdicionalProp").ToString)
                    dr("SaldoIntereses") = Decimal.Parse(items("SaldoIntereses").ToString)
                    dr("SaldoInteresesProp") = Decimal.Parse(items("SaldoInteresesProp").ToString)

                    ' sActualCliente holds the previous row's client and sSiguienteCliente the
                    ' current row's client.
                    Dim sActualCliente As Long = sCodigoUltimoCliente
                    Dim sSiguienteCliente As Long = Long.Parse(items("IdCliente").ToString)
                    ' Both branches set Interes to 0, so its sum in the summary row is always 0
                    ' for the rows shown here.
                    If Saldos = "TODOS" Then
                        dr("Interes") = 0
                    Else
                        dr("Interes") = 0
                    End If
                    ' Total is the installment balance, the same value as SaldoCuota.
                    dr("Total") = Decimal.Parse(items("SaldoCuota").ToString)
                    dr("Observacion") = items("Observacion").ToString
                    dr("NombreCategoria") = items("NombreCategoria").ToString

                    ' --- Va al final del Ciclo
                    sCodigoUltimoCliente = Long.Parse(items("IdCliente").ToString)
                    NewDT.Rows.Add(dr)
                Next
            End If

            ' Binding replaces any previous table, and the status label reports the grid's row
            ' count.
            ugDetalle.DataSource = NewDT
            tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString & " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

End Class
End Namespace

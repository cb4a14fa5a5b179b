' Queries movement records through MovimientosInfracciones for a date range, with optional
' settlement-period and owner filters, and shows them in an Infragistics grid that has a fixed
' footer summing Importe. The grid can then be printed, exported to Excel or PDF, or reset. The
' two owner finders search clients through Clientes.Buscar. A selection in either one goes through
' CargarPropietario, which fills both boxes and locks them, so the code that CargaGrillaDetalle
' parses always comes from a chosen row. The print header is rebuilt from the same filter controls
' at print time, so it shows what the controls hold then.
Imports Brivitia.Win
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.SiCAP.Entidades
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinEditors


Namespace Brivitia.SiCAP.Win
''' <summary>
''' Form holding the filter controls, grid and exporters; the handlers below act on the
''' designer-created controls directly.
''' </summary>
Public Class InformesInfracciones

#Region "Campos"
    Private _publicosBrivitia As Brivitia.Win.Publicos
    ''' <summary>
    ''' Created in OnLoad and used only by the finder handlers to shape their drop-down grids, so
    ''' those handlers depend on OnLoad having run.
    ''' </summary>
    Private _publicos As Brivitia.SiCAP.Win.Publicos
    Private _expensas As DataTable
    Private _conceptos As DataTable
    Private _adicionales As DataTable
    Private _voucher As DataTable
#End Region

#Region "Propiedades"

#End Region

#Region "Eventos del Formulario"

    ''' <summary>
    ''' The base load runs first, then the range defaults to today from 00:00:00 to 23:59:59. The
    ''' Importe sum footer is added before any data is bound. If column Importe is missing from band
    ''' 0, the exception is shown and the rest of the setup is skipped.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicos = New Brivitia.SiCAP.Win.Publicos
            dtpDesde.Value = Today
            ' Adding 23h 59m 59s to midnight gives the last second of the day, so records from the
            ' whole day fall inside the range.
            dtpHasta.Value = Today.Date.AddHours(23).AddMinutes(59).AddSeconds(59)

            ugDetalle.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
            Dim Column As UltraGridColumn
            Column = ugDetalle.DisplayLayout.Bands(0).Columns("Importe")
            ' Sums Importe over all rows of band 0 and shows the total in the fixed bottom area
            ' under the caption set below.
            Dim iSummary As SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("Importe", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column)
            iSummary.DisplayFormat = "{0:}"
            iSummary.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Total Cargos:"

            ugDetalle.DisplayLayout.Override.RowSelectorHeaderStyle = RowSelectorHeaderStyle.ColumnChooserButton
            ugDetalle.DisplayLayout.Override.RowSelectors = DefaultableBoolean.True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub InfCargos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            ' F5 runs the same path as the refresh button, including its cursor handling and
            ' record count.
            Me.tsbRefrescar_Click(Me.tsbRefrescar, New EventArgs)
        End If
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try

            Me.Cursor = Cursors.WaitCursor
            RefrescarDatosGrilla()
            ' After the reset the bound table is empty, so this normally shows "0 Registros".
            tssRegistros.Text = ugDetalle.Rows.Count.ToString + " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbImprimir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbImprimir.Click
        Try
            ' An empty grid leaves nothing to print, so no preview opens.
            If ugDetalle.Rows.Count = 0 Then Return
            Dim filtros As String = String.Empty
            ' The filter text is read from the controls at print time. If they changed after the
            ' last query, the header can differ from the data shown.
            filtros = "Filtros: Rango de Fechas: desde el " + dtpDesde.Text + " hasta el " + dtpHasta.Text

            ' Periodo
            If chbPeriodo.Checked = True Then
                If rbSinLiquidar.Checked Then
                    filtros += " / Periodo: Sin Liquidar"
                Else
                    filtros += " / Periodo: " + dtpPeriodo.Text
                End If
            End If

            ' Propietario
            If chbPropietario.Checked Then
                filtros += " / Propietario: " + bscCodigoPropietario.Text + " - " + bscNombrePropietario.Text
            End If

            ' Header layout is company name, a blank line, the form caption, a blank line, then
            ' the filter summary.
            Dim Titulo As String = Publicos.NombreEmpresa + Environment.NewLine + Environment.NewLine + Me.Text +
                                   Environment.NewLine + Environment.NewLine + filtros
            UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1
            UltraGridPrintDocument1.Header.TextCenter = Titulo
            UltraGridPrintDocument1.Header.Appearance.FontData.Bold = DefaultableBoolean.True
            UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            ' Left footer shows the branch of the current user, read at print time.
            UltraGridPrintDocument1.Footer.TextLeft = "Sucursal: " + Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre
            UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " + Today.ToString("dd/MM/yyyy")
            UltraPrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiAExcel.Click
        Try
            ' Suggests the form's Name as the default file name.
            sfdExportar.FileName = Name + ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"
            ' Exports only when the dialog is confirmed and the chosen name is not blank.
            If (sfdExportar.ShowDialog() = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim())) Then
                UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsmiAPDF_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Name + ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"
            If (sfdExportar.ShowDialog() = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim())) Then
                UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        ' Runs before each page prints, so the right footer shows that page's number rather than a
        ' fixed value.
        UltraGridPrintDocument1.Footer.TextRight = "Página: " + UltraGridPrintDocument1.PageNumber.ToString
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbSalir.Click
        Close()
    End Sub

    ''' <summary>
    ''' While checked, the range is pinned to the whole month chosen in dtpPeriodo and both range
    ''' pickers are locked. Unchecking only unlocks them and keeps the last dates.
    ''' </summary>
    Private Sub chkMesCompleto_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkMesCompleto.CheckedChanged
        Try
            If chkMesCompleto.Checked Then
                ' Uses the month of dtpPeriodo even when the period filter itself is off.
                Dim desde As Date = New Date(dtpPeriodo.Value.Year, dtpPeriodo.Value.Month, 1)
                Dim hasta As DateTime
                dtpDesde.Value = desde
                ' Reads back the value just assigned. One month later minus one second is the last
                ' second of the month, e.g. day 1 00:00:00 of a 30-day month gives day 30
                ' 23:59:59.
                hasta = dtpDesde.Value.AddMonths(1).AddSeconds(-1)
                dtpHasta.Value = hasta
            End If
            dtpDesde.Enabled = Not chkMesCompleto.Checked
            dtpHasta.Enabled = Not chkMesCompleto.Checked
        Catch ex As Exception
            ' Unchecking here fires this handler again, which re-enables the pickers before the
            ' error is shown.
            chkMesCompleto.Checked = False
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub chbPeriodo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbPeriodo.CheckedChanged
        rbSinLiquidar.Enabled = chbPeriodo.Checked
        rbLiquidado.Enabled = chbPeriodo.Checked
        ' Each toggle returns the choice to Sin liquidar. Turning the filter off also resets
        ' dtpPeriodo to the current date.
        rbSinLiquidar.Checked = True
        If chbPeriodo.Checked Then
            rbSinLiquidar.Focus()
        Else
            dtpPeriodo.Value = Date.Now
        End If
    End Sub

    Private Sub rbSinLiquidar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSinLiquidar.CheckedChanged
        ' Runs on every change of this button, whether it becomes checked or unchecked.
        dtpPeriodo.Enabled = False
    End Sub

    Private Sub rbLiquidado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbLiquidado.CheckedChanged
        dtpPeriodo.Enabled = True
    End Sub

    Private Sub chbPropietario_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbPropietario.CheckedChanged
        bscCodigoPropietario.Enabled = chbPropietario.Checked
        bscNombrePropietario.Enabled = chbPropietario.Checked
        If chbPropietario.Checked Then
            bscCodigoPropietario.Focus()
        Else
            ' Turning the owner filter off clears both finder texts, so no stale code is parsed
            ' later.
            bscCodigoPropietario.Text = String.Empty
            bscNombrePropietario.Text = String.Empty
        End If
    End Sub

    Private Sub btnConsultar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnConsultar.Click
        Try
            ' With the owner filter on, a row must have been picked in one of the two finders;
            ' typing text alone is rejected.
            If chbPropietario.Checked And (bscCodigoPropietario.Selecciono = False And bscNombrePropietario.Selecciono = False) Then
                MessageBox.Show("ATENCION: NO seleccionó un Propietario aunque activó ese Filtro", Text, MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
                bscCodigoPropietario.Focus()
                Return
            End If

            chkExpandAll.Enabled = True
            ' Resets the expand toggle to collapsed before rebinding, so it matches the new rows.
            chkExpandAll.Checked = False

            Me.Cursor = Cursors.WaitCursor
            CargaGrillaDetalle()
            If ugDetalle.Rows.Count > 0 Then
                btnConsultar.Focus()
            Else
                ' The cursor is restored before the message box so the message is not shown under
                ' a wait cursor.
                Me.Cursor = Cursors.Default
                MessageBox.Show("NO hay registros que cumplan con la seleccion !!!", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            ' Any failure while loading shows a zero count along with the message.
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub chkExpandAll_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    Private Sub ugdDetalle_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        e.Layout.Override.SpecialRowSeparator = SpecialRowSeparator.Headers
        ' Sets the look of the separator drawn between the headers and the data rows.
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = Color.FromArgb(218, 217, 241)
        e.Layout.Override.SpecialRowSeparatorHeight = 6
        e.Layout.Override.BorderStyleSpecialRowSeparator = UIElementBorderStyle.RaisedSoft
        e.Layout.ViewStyle = ViewStyle.SingleBand
    End Sub

    Private Sub ugdDetalle_ClickCellButton(ByVal sender As Object, ByVal e As CellEventArgs) Handles ugDetalle.ClickCellButton
        'Estoy clickeando en una celda de la grilla
    End Sub

    Private Sub bscNroDocPropietario_BuscadorClick() Handles bscCodigoPropietario.BuscadorClick
        Try
            Dim cliRegl As New Clientes

            ' Prepares the finder's drop-down grid before its data is set.
            _publicos.PreparaGrillaPropietarios(bscCodigoPropietario)

            Dim c As New Brivitia.Entidades.Buscar
            ' This finder searches the Documento column with whatever text the user typed.
            c.Columna = Cliente.Columnas.Documento.ToString
            c.Valor = bscCodigoPropietario.Text
            bscCodigoPropietario.Datos = cliRegl.Buscar(c)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNroDocPropietario_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoPropietario.BuscadorSeleccion
        Try
            ' A search that returns no row leaves the finders unchanged.
            If Not e.FilaDevuelta Is Nothing Then
                CargarPropietario(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombrePropietario_BuscadorClick() Handles bscNombrePropietario.BuscadorClick
        Try
            Dim cliRegl As New Clientes

            _publicos.PreparaGrillaPropietarios(bscNombrePropietario)

            Dim c As New Brivitia.Entidades.Buscar
            ' Same search as the code finder, but on the Nombre column.
            c.Columna = Cliente.Columnas.Nombre.ToString
            c.Valor = bscNombrePropietario.Text
            bscNombrePropietario.Datos = cliRegl.Buscar(c)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombrePropietario_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombrePropietario.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarPropietario(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Metodos Privados"

    ''' <summary>
    ''' Copies a vessel's code and name into the owner finders and locks them, in the same way
    ''' CargarPropietario does.
    ''' </summary>
    Private Sub CargarEmbarcacion(ByVal dr As DataGridViewRow)
        bscCodigoPropietario.Text = dr.Cells("CodigoEmbarcacion").Value.ToString
        bscNombrePropietario.Text = dr.Cells("NombreEmbarcacion").Value.ToString

        bscCodigoPropietario.Enabled = False
        bscNombrePropietario.Enabled = False
    End Sub

    Private Sub RefrescarDatosGrilla()
        ' Unchecking fires the month handler, which re-enables the range pickers before they are
        ' reset to today.
        chkMesCompleto.Checked = False
        dtpDesde.Value = Date.Today
        dtpHasta.Value = Date.Today.AddHours(23).AddMinutes(59).AddSeconds(59)

        chbPeriodo.Checked = False
        dtpPeriodo.Enabled = False

        ' Unchecking fires chbPropietario_CheckedChanged, which clears both finder texts.
        chbPropietario.Checked = False

        chkExpandAll.Checked = False
        chkExpandAll.Enabled = False

        If ugDetalle.DataSource IsNot Nothing Then
            ' Empties the bound table but keeps it bound, so the columns, layout and Importe
            ' summary stay.
            CType(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

        dtpDesde.Focus()
    End Sub

    Private Sub CargaGrillaDetalle()
        ' Removes any grouping the user applied before the new data is bound.
        ugDetalle.DisplayLayout.ClearGroupByColumns()

        Dim _Reglas As New MovimientosInfracciones
        ' Period code is -1 when the period filter is off, 0 for Sin liquidar, and year*100+month
        ' otherwise.
        Dim periodo As Integer = -1
        ' Stays 0 when the owner filter is off.
        Dim IdPropietario As Long = 0

        ' Periodo
        If chbPeriodo.Checked = True Then
            If rbSinLiquidar.Checked Then
                periodo = 0
            Else
                periodo = Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM"))
            End If
        End If

        If chbPropietario.Checked Then
            ' The code box holds idCliente, copied there by CargarPropietario. Text that is not a
            ' number throws, and btnConsultar reports the error.
            IdPropietario = Long.Parse(bscCodigoPropietario.Text)
        End If

        ugDetalle.DataSource = _Reglas.GetPorRangoFechas(dtpDesde.Value, dtpHasta.Value, periodo, IdPropietario)

        ' Shows the row count of the new result set; btnConsultar relies on it because it does not
        ' set the count itself on success.
        tssRegistros.Text = ugDetalle.Rows.Count.ToString + " Registros"
    End Sub

    ''' <summary>
    ''' Fills both finders from the chosen client row and disables them, so the code and name stay
    ''' paired until chbPropietario is toggled.
    ''' </summary>
    Private Sub CargarPropietario(ByVal dr As DataGridViewRow)
        bscCodigoPropietario.Text = dr.Cells("idCliente").Value.ToString
        bscNombrePropietario.Text = dr.Cells("NombreCliente").Value.ToString

        bscCodigoPropietario.Enabled = False
        bscNombrePropietario.Enabled = False
    End Sub

#End Region
End Class
End Namespace

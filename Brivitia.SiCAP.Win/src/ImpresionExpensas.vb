' Lets the user pick a settlement period plus optional lot and owner filters, load that period's
' expense data into two grids, and print it. On load, FechaLiquidacion sets the period from the
' latest settlement and sum footers are added to both grids. btnConsultar_Click checks the
' filters, then CargaGrillaDetalle fills the five DataTable fields. tsbImpresion_Click passes
' those same tables to Publicos.ImprimirExpensa. Changing the period disables printing until the
' next query, and Refrescar resets the filters and empties both grids.
Namespace Brivitia.SiCAP.Win
Public Class ImpresionExpensas

#Region "Atributos"
    Private _publicos As Brivitia.Win.Publicos
    Private _publicosSiCAP As Publicos
    ''' <summary>
    ''' The five tables are filled only by CargaGrillaDetalle and read by tsbImpresion_Click, so
    ''' they stay Nothing until the first query; _expensas and _conceptos are also the grids' data
    ''' sources.
    ''' </summary>
    Private _expensas As DataTable
    Private _conceptos As DataTable
    Private _adicionales As DataTable
    Private _infracciones As DataTable
    Private _voucher As DataTable
#End Region

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            ' Setting the picker's value here fires dtpPeriodo_ValueChanged, which disables
            ' printing before any data is loaded.
            Me.FechaLiquidacion()

            Me._publicos = New Brivitia.Win.Publicos()
            _publicosSiCAP = New Publicos()

            ' Any exception in this setup skips the remaining steps, including the txtLiquid
            ' assignment, and only shows the message.
            Dim columnImporteExpensas As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("ImportePrimerVto")
            Dim sumaImporteExpensas As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImportePrimerVto", Infragistics.Win.UltraWinGrid.SummaryType.Sum, columnImporteExpensas)
            ' The {0:c} format prints the sum as currency in the current culture.
            sumaImporteExpensas.DisplayFormat = "Exp. = {0:c}"
            sumaImporteExpensas.Appearance.TextHAlign = Infragistics.Win.HAlign.Left

            Dim columnImporteConceptos As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugDetalle1.DisplayLayout.Bands(0).Columns("Importe")
            Dim sumaImporteConceptos As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDetalle1.DisplayLayout.Bands(0).Summaries.Add("Importe", Infragistics.Win.UltraWinGrid.SummaryType.Sum, columnImporteConceptos)
            sumaImporteConceptos.DisplayFormat = "Total = {0:c}"
            sumaImporteConceptos.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            ugDetalle1.DisplayLayout.Bands(0).SummaryFooterCaption = "Total Liquidación:"

            ' Repeated here because ValueChanged does not fire when FechaLiquidacion leaves the
            ' picker's value unchanged.
            Me.txtLiquid.Text = Me.dtpPeriodo.Value.ToString("MM/yyyy")

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub ImpresionExpensas_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            Me.tsbRefrescar_Click(Me.tsbRefrescar, New EventArgs())
        End If

    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.RefrescarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbImpresion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImpresion.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Uses a fresh Publicos rather than _publicosSiCAP, and passes the tables from the
            ' last query together with the period text from the picker.
            Dim publicosSicap As New Publicos
            publicosSicap.ImprimirExpensa(Me._expensas, Me._conceptos, Me._adicionales, Me._voucher, Me._infracciones, Me.dtpPeriodo.Value.ToString("MM/yyyy"))
        Catch ex As System.Exception
            ' Resetting the cursor before the message box keeps the wait cursor off the dialog;
            ' Finally resets it again.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub chbLote_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbLote.CheckedChanged
        Me.txtNumeroInmueble.Enabled = Me.chbLote.Checked
        If Not Me.chbLote.Checked Then
            Me.txtNumeroInmueble.Text = ""
        Else
            Me.txtNumeroInmueble.Focus()
        End If
    End Sub

    Private Sub dtpPeriodo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpPeriodo.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.ProcessTabKey(True)
        End If
    End Sub

    Private Sub dtpPeriodo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpPeriodo.ValueChanged
        Me.txtLiquid.Text = Me.dtpPeriodo.Value.ToString("MM/yyyy")
        ' Printing is re-enabled only by btnConsultar_Click, so a print always uses tables loaded
        ' for the period shown in the picker.
        Me.tsbImpresion.Enabled = False
    End Sub

    Private Sub txtNumeroInmueble_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumeroInmueble.KeyUp
        If e.KeyCode = Keys.Enter Then
            Me.btnConsultar.Focus()
        End If
    End Sub

    Private Sub chbPropietario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbPropietario.CheckedChanged
        Me.bscPropietario.Enabled = Me.chbPropietario.Checked
        Me.bscCodigo.Enabled = Me.chbPropietario.Checked
        If Not Me.chbPropietario.Checked Then
            Me.bscCodigo.Text = ""
            Me.bscPropietario.Text = ""
        Else
            Me.bscCodigo.Focus()
        End If
    End Sub

    Private Sub bscNroDoc_BuscadorClick() Handles bscCodigo.BuscadorClick
        Try
            Dim NroDoc As Long = 0

            ' The search control's grid is prepared before Datos is assigned the search results.
            _publicosSiCAP.PreparaGrillaPropietarios(Me.bscCodigo)

            Dim cliente As New Brivitia.Reglas.Clientes()
            ' A blank code searches with 0, and non-numeric text makes Long.Parse throw, which is
            ' shown in the message box.
            If Me.bscCodigo.Text.Trim.Length > 0 Then NroDoc = Long.Parse(Me.bscCodigo.Text.Trim)
            Me.bscCodigo.Datos = cliente.GetFiltradoPorCodigoTodos(NroDoc, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNroDoc_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigo.BuscadorSeleccion
        Try
            ' When no row comes back, the filter fields are left as they are.
            If Not e.FilaDevuelta Is Nothing Then
                Me.CargarDatosPropietario(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPropietario_BuscadorClick() Handles bscPropietario.BuscadorClick
        Try

            _publicosSiCAP.PreparaGrillaPropietarios(Me.bscPropietario)

            Dim cliente As New Brivitia.Reglas.Clientes()
            Me.bscPropietario.Datos = cliente.GetFiltradoPorNombre(Me.bscPropietario.Text.Trim, False)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPropietario_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPropietario.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                Me.CargarDatosPropietario(e.FilaDevuelta)
                Me.btnConsultar.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub chbExpandirLotes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbExpandirLotes.CheckedChanged
        If Me.chbExpandirLotes.Checked Then
            Me.ugDetalle.Rows.ExpandAll(True)
        Else
            Me.ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    Private Sub chbExpandirRubros_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbExpandirRubros.CheckedChanged
        If Me.chbExpandirRubros.Checked Then
            Me.ugDetalle1.Rows.ExpandAll(True)
        Else
            Me.ugDetalle1.Rows.CollapseAll(True)
        End If
    End Sub

    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try
            ' Prefixing "0" lets empty text parse as 0 ("" becomes "0", "15" becomes "015", which
            ' is 15). Because And evaluates both sides, non-numeric text throws even when the lot
            ' filter is off.
            If Me.chbLote.Checked And Int32.Parse("0" + Me.txtNumeroInmueble.Text) = 0 Then
                MessageBox.Show("ATENCION: Activo el filtro de Lote, Debe seleccionar uno.", _
                                Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.txtNumeroInmueble.Focus()
                Exit Sub
            End If
            ' A selection in either search control is enough; CargarDatosPropietario fills both
            ' controls either way.
            If Me.chbPropietario.Checked And (Me.bscCodigo.Selecciono = False And Me.bscPropietario.Selecciono = False) Then
                MessageBox.Show("ATENCION: Activo el filtro de Propietario, Debe seleccionar uno.", _
                                Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.bscCodigo.Focus()
                Exit Sub
            End If

            ' Enabled before loading; CargaGrillaDetalle disables it again if loading fails. An
            ' empty result leaves it enabled.
            Me.tsbImpresion.Enabled = True
            Me.Cursor = Cursors.WaitCursor

            ' Unchecking fires the expand handlers, which collapse the rows of the grids about to
            ' be reloaded.
            Me.chbExpandirLotes.Checked = False
            Me.chbExpandirRubros.Checked = False

            ' CargaGrillaDetalle catches its own exceptions, so the row-count check below runs
            ' even after a failed load.
            Me.CargaGrillaDetalle()
            If Me.ugDetalle.Rows.Count > 0 Then
                Me.btnConsultar.Focus()
            Else
                ' Reset before the message box so the dialog does not show the wait cursor.
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", _
                                Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Copies the chosen owner's name and idCliente into the two search controls, then locks both
    ''' controls. They are unlocked again only by toggling chbPropietario, whose handler sets
    ''' Enabled from Checked.
    ''' </summary>
    Private Sub CargarDatosPropietario(ByVal dr As DataGridViewRow)
        Me.bscPropietario.Text = dr.Cells("Nombrecliente").Value.ToString()
        Me.bscCodigo.Text = dr.Cells("idCliente").Value.ToString()

        Me.bscPropietario.Enabled = False
        Me.bscCodigo.Enabled = False
    End Sub

#Region "Metodos Privados"

    ''' <summary>
    ''' Returns the form to its initial state: the latest period, no filters, collapsed and empty
    ''' grids, and printing disabled.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        Me.FechaLiquidacion()

        Me.chbLote.Checked = False
        ' Cleared explicitly because unchecking chbLote fires its handler only when the box was
        ' checked.
        Me.txtNumeroInmueble.Text = ""

        Me.chbPropietario.Checked = False

        Me.chbExpandirLotes.Checked = False
        Me.chbExpandirRubros.Checked = False
        ' The bound tables are emptied rather than unbound. Because they are the same objects as
        ' _expensas and _conceptos, those fields are emptied too, while _adicionales, _voucher and
        ' _infracciones keep their rows.
        If Me.ugDetalle.Rows.Count > 0 Then
            Dim dt As DataTable = CType(Me.ugDetalle.DataSource, DataTable)
            dt.Rows.Clear()
        End If
        If Me.ugDetalle1.Rows.Count > 0 Then
            Dim dt1 As DataTable = CType(Me.ugDetalle1.DataSource, DataTable)
            dt1.Rows.Clear()
        End If

        Me.tsbImpresion.Enabled = False

        Me.dtpPeriodo.Focus()
    End Sub

    Private Sub CargaGrillaDetalle()
        Try
            Dim reglaExpensas As New Brivitia.SiCAP.Reglas.Expensas()
            Dim reglaAdicionales As New Brivitia.SiCAP.Reglas.ExpensasAdicionales()
            Dim reglaLiquidaciones As New Brivitia.SiCAP.Reglas.LiquidacionesDetalle()
            Dim reglaInfracciones As New Brivitia.SiCAP.Reglas.ExpensasInfracciones()
            Dim periodo As Date
            Dim idPeriodo As Integer
            Dim idInmueble As Integer
            Dim documento As Long

            'Parametro 1: Período Liquidación
            periodo = dtpPeriodo.Value
            ' The period id is the four-digit year followed by the two-digit month, so the seventh
            ' month yields a value ending in 07.
            idPeriodo = Integer.Parse(periodo.ToString("yyyyMM"))

            'Parametro 2: Inmueble
            idInmueble = 0
            ' Same "0" prefix rule as in btnConsultar_Click; 0 means no lot filter.
            If Integer.Parse("0" + Me.txtNumeroInmueble.Text) > 0 Then
                idInmueble = Integer.Parse(Me.txtNumeroInmueble.Text)
            End If

            'Parametro 3: Documento Propietario
            documento = 0
            ' bscCodigo holds the owner's code even when the owner was found by name. An empty
            ' code stays 0, meaning no owner filter.
            If Me.bscCodigo.Text.Length > 0 Then
                'Parametro 3: Documento Propietario
                documento = Long.Parse(bscCodigo.Text)
            End If

            ' Only the expenses query takes the owner filter. Additionals and voucher items take
            ' period and lot, while infractions and settlement details take only the period.
            Me._expensas = reglaExpensas.GetExpensas(idPeriodo, idInmueble, documento)
            Me.ugDetalle.DataSource = _expensas

            Me._adicionales = reglaAdicionales.GetAdicionales(idPeriodo, idInmueble)

            'obtener los conceptos que se cobran en el voucher
            _voucher = reglaAdicionales.GetAdicionalesVoucher(idPeriodo, idInmueble)

            Me._infracciones = reglaInfracciones.GetInfracciones(idPeriodo)

            'obtengo todos los detalles de liquidaciones
            Me._conceptos = reglaLiquidaciones.GetLiquidacion(idPeriodo)

            'elimino el proveedor en la grilla de rubros-conceptos si no se debe
            'imprimir en la expensa
            For Each liq As DataRow In Me._conceptos.Rows
                ' The flag is parsed from its text, so it must read "True" or "False"; any other
                ' value throws and abandons the load.
                If Not Boolean.Parse(liq("ImprimeProveedor").ToString) Then
                    ' Blanking the column in the in-memory table means both the rubros grid and
                    ' the printout see the empty provider.
                    liq("Proveedor") = ""
                End If
            Next

            Me.ugDetalle1.DataSource = Me._conceptos

        Catch ex As Exception
            ' On failure, printing is disabled and both grids are unbound so stale rows are not
            ' shown.
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.tsbImpresion.Enabled = False
            Me.ugDetalle.DataSource = Nothing
            Me.ugDetalle1.DataSource = Nothing
        Finally
            ' btnConsultar_Click's Finally also resets the cursor, so both paths end with the
            ' default cursor.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub FechaLiquidacion()
        ' The latest settlement is read as a yyyyMM number, and the code turns it into the first
        ' day of that month (yyyy-MM-01).
        Dim ultimaLiquidacion As Integer = New Brivitia.SiCAP.Reglas.Liquidaciones().GetUltimaLiquidacion()
        Dim periodo As Date
        ' Values of 1 or less fall back to one month before now, keeping today's day and time. Any
        ' value above 1 must have at least six digits, or Substring throws.
        If ultimaLiquidacion > 1 Then
            periodo = Date.Parse(ultimaLiquidacion.ToString.Substring(0, 4) & "-" & ultimaLiquidacion.ToString.Substring(4, 2) & "-01")
        Else
            periodo = System.DateTime.Now.AddMonths(-1)
        End If

        ' Assigning Value fires dtpPeriodo_ValueChanged only when the date actually changes.
        Me.dtpPeriodo.Value = periodo
    End Sub

#End Region

End Class
End Namespace

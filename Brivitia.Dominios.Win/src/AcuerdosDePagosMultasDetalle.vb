' Shows a payment agreement for a fine, lists what is still owed, builds an installment schedule
' from it and writes that schedule into the agreement. OnLoad fills the fine fields and the owed
' grid. In edit mode it also loads the saved schedule and locks the generation settings.
' btnInsertar rebuilds the schedule in one of two modes: fixed installments for each owed row, or
' owed rows packed into installments under an amount cap. recalcularImporteDeCuota keeps each
' row's installment total in step. ValidarDetalle checks the installment numbering and copies the
' schedule into _entidad. All of these share the DataTable bound to ugvPromesaDePago, whose column
' names come from LimpiarGrillaCuotas, and the amount mode reads txtPromedio, which
' CalcularTotalesPlanDePagos fills.
Imports System.Linq
Imports System.Data
Imports Brivitia.Win
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Dominios.Entidades
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace Brivitia.Dominios.Win
''' <summary>
''' The schedule grid may hold several rows with the same Cuota, one for each owed row grouped into
''' that installment; ImporteCuota repeats that installment's total on each of them.
''' </summary>
Public Class AcuerdosDePagosMultasDetalle

    Private _publicos As Publicos

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub
    ''' <summary>
    ''' Keeps the agreement so OnLoad can show its fine and saved schedule, and so ValidarDetalle
    ''' can write the new schedule back into it.
    ''' </summary>
    Public Sub New(ByVal entidad As AcuerdoMulta)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Me._entidad = entidad

    End Sub
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            ' The cast has no check, so _entidad must already be an AcuerdoMulta with its Multa
            ' set; any failure here is rethrown below.
            Dim mycomponent As AcuerdoMulta = CType(_entidad, AcuerdoMulta)
            _publicos = New Brivitia.Dominios.Win.Publicos()
            Me.Cursor = Cursors.WaitCursor

            Call New Brivitia.Reglas.Localidades().GetAll()
            Dim parametros As New Brivitia.Reglas.Parametros
            ' The parameter key is the box's Tag text, so the Tag set on the control decides which
            ' stored percentage the amount mode starts with.
            txtPromesaPagoPorcCalculoPorMonto.Text = parametros.GetValor(txtPromesaPagoPorcCalculoPorMonto.Tag.ToString)

            Dim multa As Brivitia.Dominios.Entidades.Multa = mycomponent.Multa
            txtInfractor.Text = multa.Infractor
            txtCalleNro.Text = multa.CalleNro.ToString
            txtDomicilio.Text = multa.Calle
            txtLocalidad.Text = multa.Localidad
            txtOrigen.Text = multa.IdOrigen
            txtNombreOrigen.Text = multa.DescripcionOrigen
            dtpFechaDesde.Value = multa.FechaEmision
            txtDominio.Text = multa.Dominio
            txtActa.Text = multa.NumeroActa.ToString
            txtConstancia.Text = multa.Rebeldia.ToString
            ' Later code reads this grid's Contado, Cuotas2 to Cuotas6, ImporteMulta and IdMulta
            ' cells by name, so the returned table must carry those columns.
            dgvPeriodosAdeudados.DataSource = (New Brivitia.Dominios.Reglas.Multas).GetDeUnaMulta_DataTable(CLng(multa.IdMulta))


            ' The default first due date is the last day of the current month. On 15/03,
            ' "1/03/yyyy" is read as es-AR, day first, as 1 March; adding one month gives 1
            ' April, and subtracting one day gives 31 March.
            txtPrimerVencimiento.Value = Date.Parse(Now.ToString("1/MM/yyyy"), New Globalization.CultureInfo("es-AR")).AddMonths(1).AddDays(-1)

            ' The ImporteAproximado summary must exist before ValidarDetalle reads
            ' SummaryValues("ImporteAproximado") for the agreement total.
            CargarColumnasASumar()
            ' In edit mode the saved plan is shown but cannot be regenerated: the owed grid, the
            ' plan group and every generation setting are disabled.
            If (Me.StateForm = Brivitia.Win.StateForm.Editar) Then
                dgvPeriodosAdeudados.Enabled = False
                grbPlanDePago.Enabled = False
                setEnabledGrbConfiguracion(False)
                txtNroCuotas.Text = mycomponent.CantidadCuotas.ToString
                rabPostal.Checked = mycomponent.TipoPromesa = "P"
                rabOnline.Checked = mycomponent.TipoPromesa = "O"
                rabDiaFijo.Checked = mycomponent.FormaVencimiento = "D"
                rabFinDeMes.Checked = mycomponent.FormaVencimiento = "M"
                txtPrimerVencimiento.Value = mycomponent.PrimerVencimiento
                cargarDetalle(mycomponent.Detalle)

                ' A QUEBRADA agreement also has its whole promise group disabled.
                If (mycomponent.Estado = "QUEBRADA") Then
                    grbPromesaDePago.Enabled = False
                End If
                HabilitarEdicionCuotasNoPagas()
            End If
            ' Fills txtPromedio, which the amount mode of btnInsertar reads; with no owed rows it
            ' shows 0.00.
            CalcularTotalesPlanDePagos()
            ' Rows of one installment carry the same ImporteCuota, so merging equal adjacent
            ' values shows that total once, centered and bold. Two neighbouring installments with
            ' equal totals merge as well.
            ugvPromesaDePago.DisplayLayout.Bands(0).Columns("ImporteCuota").MergedCellStyle = Infragistics.Win.UltraWinGrid.MergedCellStyle.Always
            ugvPromesaDePago.DisplayLayout.Bands(0).Columns("ImporteCuota").MergedCellEvaluationType = Infragistics.Win.UltraWinGrid.MergedCellEvaluationType.MergeSameValue
            ugvPromesaDePago.DisplayLayout.Bands(0).Columns("ImporteCuota").MergedCellAppearance.TextVAlign = VAlign.Middle
            ugvPromesaDePago.DisplayLayout.Bands(0).Columns("ImporteCuota").MergedCellAppearance.TextHAlign = HAlign.Center
            ugvPromesaDePago.DisplayLayout.Bands(0).Columns("ImporteCuota").MergedCellAppearance.FontData.Bold = DefaultableBoolean.True

            ' Saved details carry no ImporteCuota, so the installment totals are rebuilt here from
            ' the loaded ImporteAproximado values.
            recalcularImporteDeCuota()
        Catch ex As Exception
            ' The exception goes up unchanged, and Finally still restores the cursor.
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Brivitia.Dominios.Reglas.AcuerdosMultas
    End Function
    ''' <summary>
    ''' Runs three checks in order and returns the first failing message: installment numbers run
    ''' without gaps from 1, the highest number does not exceed the configured count, and at least
    ''' one row exists. Only after all three pass does it fill the agreement and defer to the base
    ''' check.
    ''' </summary>
    Protected Overrides Function ValidarDetalle() As String
        Dim detalle As New List(Of AcuerdoMultaDetalle)
        Dim regDetalle As AcuerdoMultaDetalle
        Dim cantidadCuotaAnterior As Integer = 0
        Dim maximoNumeroCuota As Integer = 0
        ' Indexed by the installment number itself, so entry 0 records the cash installment and
        ' entries 1 and up record the numbered ones.
        Dim nsi(1024) As Byte
        If Me.ugvPromesaDePago.Rows.Count > 0 Then
            Dim row As UltraGridRow
            For Each row In ugvPromesaDePago.Rows
                regDetalle = New AcuerdoMultaDetalle
                regDetalle.Periodo = row.Cells("Periodo").Value.ToString
                ' Only each row's own amount is stored; ImporteCuota is not copied, which is why
                ' OnLoad rebuilds it.
                regDetalle.importe = Decimal.Parse(row.Cells("ImporteAproximado").Value.ToString)
                regDetalle.NumeroCuota = Short.Parse(row.Cells("Cuota").Value.ToString)
                regDetalle.FechaCuota = Date.Parse(row.Cells("FechaVencimiento").Value.ToString)
                ' An empty payment cell, since DBNull gives "", leaves FechaPago at its default,
                ' and cargarDetalle reads that back as Date.MinValue, meaning unpaid.
                If row.Cells("FechaPago").Value.ToString.Length > 0 Then
                    regDetalle.FechaPago = Date.Parse(row.Cells("FechaPago").Value.ToString)
                End If

                regDetalle.IdUsuario = row.Cells("Usuario").Value.ToString
                detalle.Add(regDetalle)

                cantidadCuotaAnterior = CInt(IIf(row.Cells("Cuota").Value.ToString = "", 0, row.Cells("Cuota").Value.ToString))
                maximoNumeroCuota = CInt(IIf(maximoNumeroCuota > cantidadCuotaAnterior, maximoNumeroCuota, cantidadCuotaAnterior))
                If cantidadCuotaAnterior >= 0 Then
                    nsi(cantidadCuotaAnterior) = 1
                End If
            Next

        End If
        ' Installments 1, 2 and 4 give a highest number of 4; nsi(3) is 0, so the message names
        ' installment 3. With only cash rows the highest number is 0 and the loop does not run.
        For n As Integer = 1 To maximoNumeroCuota
            If nsi(n) = 0 Then
                Return "Los numero de cuotas deben ser establecidos en un orden continuo. No se encuentra la cuota nro " & n.ToString & "."
            End If
        Next
        ' A box that holds no whole number (letters pasted in) counts as 0.
        Dim nroCuotasConfiguradas As Integer
        Integer.TryParse(txtNroCuotas.Text, nroCuotasConfiguradas)
        ' Rows reaching installment 4 with "3" in the box are rejected.
        If maximoNumeroCuota > nroCuotasConfiguradas Then
            Return "El numero de cuotas asignadas excede el numero de cuotas establecidas en la Configuracion."
        End If

        ' With no rows the highest number is 0, so both checks above pass and this message is the
        ' one returned.
        If Me.ugvPromesaDePago.Rows.Count <= 0 Then
            Return "Debe generar una promesa de Pagos antes de Aceptar"
        End If

        ' The agreement is filled only after every check passes, so a rejected save leaves it
        ' unchanged. A new agreement gets Estado ACTIVA and the current date; each save stamps
        ' the user.
        If Me.StateForm <> Brivitia.Win.StateForm.Actualizar Then CType(_entidad, Brivitia.Dominios.Entidades.AcuerdoMulta).FechaCreacion = Now
        CType(_entidad, Brivitia.Dominios.Entidades.AcuerdoMulta).IdUsuario = Brivitia.Entidades.Usuario.Actual.Nombre
        CType(_entidad, Brivitia.Dominios.Entidades.AcuerdoMulta).Multa = CType(_entidad, Brivitia.Dominios.Entidades.AcuerdoMulta).Multa
        CType(_entidad, Brivitia.Dominios.Entidades.AcuerdoMulta).PatenteVehiculo = txtActa.Text
        If Me.StateForm <> Brivitia.Win.StateForm.Actualizar Then CType(_entidad, Brivitia.Dominios.Entidades.AcuerdoMulta).Estado = "ACTIVA"
        ' The stored count is the box value, not the highest installment number found in the grid.
        CType(_entidad, Brivitia.Dominios.Entidades.AcuerdoMulta).CantidadCuotas = Short.Parse(txtNroCuotas.Text)
        ' One row exists for each owed row in each installment it belongs to, so this can exceed
        ' CantidadCuotas.
        CType(_entidad, Brivitia.Dominios.Entidades.AcuerdoMulta).CantidadPeriodos = Short.Parse(ugvPromesaDePago.Rows.Count.ToString)
        CType(_entidad, Brivitia.Dominios.Entidades.AcuerdoMulta).FormaVencimiento = IIf(rabFinDeMes.Checked, "M", "D").ToString
        ' Reads the footer sum that CargarColumnasASumar added, the total of ImporteAproximado
        ' over all rows.
        CType(_entidad, Brivitia.Dominios.Entidades.AcuerdoMulta).importeTotal = Decimal.Parse(ugvPromesaDePago.Rows.SummaryValues("ImporteAproximado").Value.ToString)
        CType(_entidad, Brivitia.Dominios.Entidades.AcuerdoMulta).TipoPromesa = IIf(rabPostal.Checked, "P", "O").ToString
        CType(_entidad, Brivitia.Dominios.Entidades.AcuerdoMulta).PrimerVencimiento = txtPrimerVencimiento.Value
        CType(_entidad, Brivitia.Dominios.Entidades.AcuerdoMulta).Detalle = detalle

        Return MyBase.ValidarDetalle()

    End Function
    Protected Overrides Sub LimpiarControles()
        MyBase.LimpiarControles()
    End Sub
    Private Sub btnInsertar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertar.Click

        ' Accepted counts are 0, meaning cash, and 2 to 6, the options that have a Contado or
        ' CuotasN column in the owed grid. A box that holds no whole number gets the message too.
        Dim nroCuotas As Integer
        If Not Integer.TryParse(txtNroCuotas.Text, nroCuotas) OrElse nroCuotas = 1 Or nroCuotas > 6 Then
            MessageBox.Show("Número de cuota incorrecto", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Binds a new empty table, so each press discards the earlier schedule, including any
        ' edits made in it.
        LimpiarGrillaCuotas()
        If rabUnidad.Checked Then
            Dim coeficiente As Double = CalcularCoeficienteDeCuotas()
            Dim drDetalleCuotaCorriente As DataRow
            Dim nro As Integer = 0
            Dim totalCuota As Integer = Integer.Parse(txtNroCuotas.Text)
            If Me.dgvPeriodosAdeudados.Rows.Count > 0 Then
                For Each rowPeriodo As DataGridViewRow In Me.dgvPeriodosAdeudados.Rows
                    ' Cash makes a single row from the first owed row's Contado: installment 0,
                    ' period 1, due on the first due date. Exit For leaves the outer loop, so the
                    ' later owed rows add nothing.
                    If totalCuota = 0 Then
                        drDetalleCuotaCorriente = CType(ugvPromesaDePago.DataSource, DataTable).NewRow()
                        drDetalleCuotaCorriente("Cuota") = 0
                        drDetalleCuotaCorriente("Periodo") = 1
                        drDetalleCuotaCorriente("ImporteAproximado") = Decimal.Parse(rowPeriodo.Cells("Contado").Value.ToString)
                        If nro > 0 Then
                            drDetalleCuotaCorriente("FechaVencimiento") = txtPrimerVencimiento.Value.AddMonths(Integer.Parse(drDetalleCuotaCorriente("Cuota").ToString) - 1)
                        Else
                            drDetalleCuotaCorriente("FechaVencimiento") = txtPrimerVencimiento.Value
                        End If
                        drDetalleCuotaCorriente("Usuario") = Brivitia.Entidades.Usuario.Actual.Nombre

                        CType(ugvPromesaDePago.DataSource, DataTable).Rows.Add(drDetalleCuotaCorriente)
                        Exit For
                    End If

                    ' Each owed row adds totalCuota rows. The coefficient is 1, so Cuota is nro +
                    ' 1, and nro is not reset for each owed row: two owed rows with 3 installments
                    ' are numbered 1, 2, 3, then 4, 5, 6.
                    For i As Integer = 1 To totalCuota
                        drDetalleCuotaCorriente = CType(ugvPromesaDePago.DataSource, DataTable).NewRow()
                        drDetalleCuotaCorriente("Cuota") = CalcularNumeroDeCuota(CDbl(coeficiente), nro)
                        drDetalleCuotaCorriente("Periodo") = drDetalleCuotaCorriente("Cuota")
                        ' The amount comes from the owed row's column for the chosen count, so a
                        ' count of 3 reads Cuotas3.
                        Select Case totalCuota
                            Case 0
                                drDetalleCuotaCorriente("ImporteAproximado") = Decimal.Parse(rowPeriodo.Cells("Contado").Value.ToString)
                            Case 2
                                drDetalleCuotaCorriente("ImporteAproximado") = Decimal.Parse(rowPeriodo.Cells("Cuotas2").Value.ToString)
                            Case 3
                                drDetalleCuotaCorriente("ImporteAproximado") = Decimal.Parse(rowPeriodo.Cells("Cuotas3").Value.ToString)
                            Case 4
                                drDetalleCuotaCorriente("ImporteAproximado") = Decimal.Parse(rowPeriodo.Cells("Cuotas4").Value.ToString)
                            Case 5
                                drDetalleCuotaCorriente("ImporteAproximado") = Decimal.Parse(rowPeriodo.Cells("Cuotas5").Value.ToString)
                            Case 6
                                drDetalleCuotaCorriente("ImporteAproximado") = Decimal.Parse(rowPeriodo.Cells("Cuotas6").Value.ToString)
                        End Select
                        ' Installment N falls due N-1 months after the first due date: a first due
                        ' date of 31 March and installment 3 give AddMonths(2), which is 31 May.
                        If nro > 0 Then
                            drDetalleCuotaCorriente("FechaVencimiento") = txtPrimerVencimiento.Value.AddMonths(Integer.Parse(drDetalleCuotaCorriente("Cuota").ToString) - 1)
                        Else
                            drDetalleCuotaCorriente("FechaVencimiento") = txtPrimerVencimiento.Value
                        End If
                        drDetalleCuotaCorriente("Usuario") = Brivitia.Entidades.Usuario.Actual.Nombre

                        CType(ugvPromesaDePago.DataSource, DataTable).Rows.Add(drDetalleCuotaCorriente)
                        nro = nro + 1
                    Next
                Next
            End If
            ' Rows from this mode carry no ImporteCuota, so the installment totals are summed
            ' here.
            recalcularImporteDeCuota()
        Else
            ' The percentage is added to one as a fraction of 100, so "20" gives 1.20 times the
            ' average.
            Dim importeMaximoTotalCuota As Decimal = Decimal.Parse(txtPromedio.Text) * (1D + Decimal.Parse(txtPromesaPagoPorcCalculoPorMonto.Text) / 100D)
            Dim importeDeCuota As Decimal = 0
            Dim pila As New Stack(Of String)
            ' Walks the owed rows in grid order and adds each Contado to the current installment
            ' while the running total stays below the cap. With a cap of 120 and Contado values
            ' 50, 60 and 30, the totals 50 and 110 stay below it, but 140 does not. The first two
            ' rows become installment 1 at 110, and the 30 starts installment 2.
            If Me.dgvPeriodosAdeudados.Rows.Count > 0 Then
                Dim importePeriodo As Decimal
                Dim nroCuota As Integer = 1
                For Each rowPeriodo As DataGridViewRow In Me.dgvPeriodosAdeudados.Rows
                    importePeriodo = Decimal.Parse(rowPeriodo.Cells("Contado").Value.ToString)
                    ' The comparison is strict, so a total that exactly reaches the cap closes the
                    ' installment.
                    If importeDeCuota + importePeriodo < importeMaximoTotalCuota Then
                        pila.Push(rowPeriodo.Cells("IdMulta").Value.ToString)
                        nroCuota = nroCuota
                        importeDeCuota = importeDeCuota + importePeriodo
                    Else
                        ' The pending rows become one installment, and the current row opens the
                        ' next; nroCuota advances in both branches.
                        If pila.Count > 0 Then
                            InsertarDetallePago(pila, nroCuota, importeDeCuota)
                            pila.Clear()
                            importeDeCuota = importePeriodo
                            pila.Push(rowPeriodo.Cells("IdMulta").Value.ToString)
                        Else
                            pila.Push(rowPeriodo.Cells("IdMulta").Value.ToString)
                            importeDeCuota = importePeriodo
                            InsertarDetallePago(pila, nroCuota, importeDeCuota)
                            pila.Clear()
                            importeDeCuota = 0
                        End If
                        nroCuota = nroCuota + 1
                    End If
                Next
                ' The leftover rows form a last installment only while its number fits the
                ' configured count; otherwise they are added to the previous installment number.
                If pila.Count > 0 Then
                    If nroCuota <= Integer.Parse(txtNroCuotas.Text) Then
                        InsertarDetallePago(pila, nroCuota, importeDeCuota)
                    Else
                        '''''ACTUALIZA EL IMPORTE DE CADA CUOTA'''' (LAS CUOTAS TRATAN DE MANTENER EL MISMO IMPORTE)
                        InsertarDetallePago(pila, nroCuota - 1, importeDeCuota)
                        ' If the previous installment was 110 and the leftover is 30, every row of
                        ' that installment shows 140.
                        ActualizarImporteCuotaDetallePago(nroCuota - 1, importeDeCuota)
                    End If
                End If
            End If
        End If
        txtCantPeriodos.Text = ugvPromesaDePago.Rows.Count.ToString
    End Sub
    ''' <summary>
    ''' Takes the ImporteCuota of the first row with this number, adds totalCuota and writes the sum
    ''' to every row with this number. The leftover rows were inserted after the earlier rows, so
    ''' the earlier total is the one that gets extended.
    ''' </summary>
    Private Sub ActualizarImporteCuotaDetallePago(ByVal nroCuota As Integer, ByVal totalCuota As Decimal)
        Dim totalInserreCuota As Decimal = 0
        For Each row As UltraGridRow In ugvPromesaDePago.Rows
            If totalInserreCuota = 0 And Integer.Parse(row.Cells("Cuota").Value.ToString) = nroCuota Then
                totalInserreCuota = Decimal.Parse(row.Cells("ImporteCuota").Value.ToString) + totalCuota
            End If

            If Integer.Parse(row.Cells("Cuota").Value.ToString) = nroCuota Then

                row.Cells("ImporteCuota").Value = totalInserreCuota
            End If
        Next

    End Sub
    ''' <summary>
    ''' Adds one schedule row for each owed row whose IdMulta matches an entry in pila, all with
    ''' the same installment number and ImporteCuota. Rows follow the stack's last-in-first-out
    ''' order.
    ''' </summary>
    Private Sub InsertarDetallePago(ByVal pila As Stack(Of String), ByVal nroCuota As Integer, ByVal totalCuota As Decimal)


        For Each tempIdPago As Decimal In pila
            For Each rowTemp As DataGridViewRow In dgvPeriodosAdeudados.Rows
                If tempIdPago = Long.Parse(rowTemp.Cells("IdMulta").Value.ToString) Then
                    Dim drDetalleNoPagaCorriente As Data.DataRow = CType(ugvPromesaDePago.DataSource, Data.DataTable).NewRow()
                    drDetalleNoPagaCorriente("Cuota") = nroCuota
                    drDetalleNoPagaCorriente("Periodo") = nroCuota
                    ' ImporteAproximado is the owed row's own Contado, while ImporteCuota is the
                    ' total of the whole pile passed in.
                    drDetalleNoPagaCorriente("ImporteAproximado") = Decimal.Parse(rowTemp.Cells("Contado").Value.ToString)
                    drDetalleNoPagaCorriente("ImporteCuota") = totalCuota
                    ' Due dates follow the same rule as the fixed-installment mode: installment N
                    ' falls N-1 months after the first due date.
                    If nroCuota > 0 Then
                        drDetalleNoPagaCorriente("FechaVencimiento") = txtPrimerVencimiento.Value.AddMonths(Integer.Parse(drDetalleNoPagaCorriente("Cuota").ToString) - 1)
                    Else
                        drDetalleNoPagaCorriente("FechaVencimiento") = txtPrimerVencimiento.Value
                    End If
                    drDetalleNoPagaCorriente("Usuario") = Brivitia.Entidades.Usuario.Actual.Nombre

                    CType(ugvPromesaDePago.DataSource, Data.DataTable).Rows.Add(drDetalleNoPagaCorriente)
                End If
            Next
        Next
    End Sub
    Private Overloads Sub btnAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAceptar.Click
        ' The form stays open whenever HayError is true.
        If Not (HayError) Then
            Me.Close()
        End If
    End Sub
    Private Sub rabDiaFijo_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rabDiaFijo.CheckedChanged
        ' A fixed day starts from today; unchecking restores the last day of the current month,
        ' the same value OnLoad sets.
        If rabDiaFijo.Checked Then
            txtPrimerVencimiento.Value = Now
        Else
            txtPrimerVencimiento.Value = Date.Parse(Now.ToString("1/MM/yyyy"), New Globalization.CultureInfo("es-AR")).AddMonths(1).AddDays(-1)
        End If
    End Sub
    Private Sub ugvPromesaDePago_AfterExitEditMode(ByVal sender As Object, ByVal e As EventArgs) Handles ugvPromesaDePago.AfterExitEditMode
        ' After a cell is edited the totals are summed again, so a changed amount or installment
        ' number appears in ImporteCuota.
        recalcularImporteDeCuota()
    End Sub

    Private Sub ugvPromesaDePago_CellChange(ByVal sender As Object, ByVal e As CellEventArgs) Handles ugvPromesaDePago.CellChange
        ' Each edited row records the current user, and ValidarDetalle saves that as the row's
        ' IdUsuario.
        ugvPromesaDePago.ActiveRow.Cells("Usuario").Value = Brivitia.Entidades.Usuario.Actual.Nombre
    End Sub
    Private Sub chbTodos_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbTodos.CheckedChanged
        Me.Cursor = Cursors.WaitCursor
        CalcularTotalesPlanDePagos()
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub dgvPeriodosAdeudados_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvPeriodosAdeudados.CellContentClick
        ' EndEdit commits a pending checkbox value before the totals are computed; a ColumnIndex
        ' of -1 is the row header.
        dgvPeriodosAdeudados.EndEdit()
        If dgvPeriodosAdeudados.CurrentCell IsNot Nothing AndAlso dgvPeriodosAdeudados.CurrentCell.ColumnIndex <> -1 Then
            CalcularTotalesPlanDePagos()
        End If

    End Sub
    Private Sub txtNroCuotas_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtNroCuotas.LostFocus
        ' The average depends on the count, so it is refreshed when the box loses focus, before
        ' Insertar reads it.
        CalcularTotalesPlanDePagos()
    End Sub
    Private Sub rabUnidad_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rabUnidad.CheckedChanged
        ' The percentage is read only by the amount mode of btnInsertar.
        txtPromesaPagoPorcCalculoPorMonto.Enabled = False
    End Sub
    Private Sub rabMonto_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rabMonto.CheckedChanged
        txtPromesaPagoPorcCalculoPorMonto.Enabled = True
    End Sub
    Private Sub setEnabledGrbConfiguracion(ByVal value As Boolean)
        txtNroCuotas.Enabled = value
        grpVencimiento.Enabled = value
        txtPrimerVencimiento.Enabled = value
        grpCalculo.Enabled = value
        txtPromesaPagoPorcCalculoPorMonto.Enabled = value
        btnInsertar.Enabled = value
    End Sub
    ''' <summary>
    ''' Only rows with a DBNull FechaPago, meaning unpaid, let the payment date be edited; the
    ''' number, due date and total are locked on every row.
    ''' </summary>
    Private Sub HabilitarEdicionCuotasNoPagas()

        For Each row As UltraGridRow In ugvPromesaDePago.Rows
            row.Cells("Cuota").Activation = Activation.NoEdit
            row.Cells("FechaVencimiento").Activation = Activation.NoEdit
            If IsDBNull(row.Cells("FechaPago").Value) Then
                row.Cells("FechaPago").Activation = Activation.AllowEdit
            Else
                row.Cells("FechaPago").Activation = Activation.NoEdit
            End If
            row.Cells("ImporteCuota").Activation = Activation.NoEdit
        Next row
    End Sub
    ''' <summary>
    ''' The table is created on the first item only if none is bound yet; an empty list adds no rows
    ''' and leaves the grid's source as it was.
    ''' </summary>
    Private Sub cargarDetalle(ByVal detalle As List(Of AcuerdoMultaDetalle))
        For Each ItemDet As AcuerdoMultaDetalle In detalle
            If ugvPromesaDePago.DataSource Is Nothing Then
                LimpiarGrillaCuotas()
            End If
            Dim drpromesaDePago = CType(ugvPromesaDePago.DataSource, Data.DataTable).NewRow()
            drpromesaDePago("Cuota") = Integer.Parse(ItemDet.NumeroCuota.ToString)
            drpromesaDePago("Periodo") = ItemDet.Periodo.ToString
            drpromesaDePago("ImporteAproximado") = Decimal.Parse(ItemDet.importe.ToString)
            drpromesaDePago("FechaVencimiento") = Date.Parse(ItemDet.FechaCuota.ToString)
            ' Date.MinValue marks an unpaid installment, so its cell is left as DBNull.
            If ItemDet.FechaPago <> Date.MinValue Then
                drpromesaDePago("FechaPago") = Date.Parse(ItemDet.FechaPago.ToString)
            End If

            drpromesaDePago("Usuario") = ItemDet.IdUsuario.ToString
            CType(ugvPromesaDePago.DataSource, Data.DataTable).Rows.Add(drpromesaDePago)
        Next
        txtCantPeriodos.Text = ugvPromesaDePago.Rows.Count.ToString
    End Sub
    ''' <summary>
    ''' Sums ImporteAproximado by Cuota, then writes each sum into every row of that installment.
    ''' Rows of installment 1 at 50 and 60 and of installment 2 at 30 give 110, 110 and 30. Removing
    ''' and adding the key replaces the running sum.
    ''' </summary>
    Private Sub recalcularImporteDeCuota()
        Dim dicCuotas As New Dictionary(Of Integer, Decimal)
        Dim totalCuota As Decimal = 0
        For Each row As UltraGridRow In ugvPromesaDePago.Rows
            If dicCuotas.ContainsKey(CInt(row.Cells("Cuota").Value)) Then
                totalCuota = dicCuotas(CInt(row.Cells("Cuota").Value))
                dicCuotas.Remove(CType(row.Cells("Cuota").Value, Integer))
                dicCuotas.Add(CType(row.Cells("Cuota").Value, Integer), Decimal.Add(totalCuota, Decimal.Parse(row.Cells("ImporteAproximado").Value.ToString)))
            Else
                dicCuotas.Add(CType(row.Cells("Cuota").Value, Integer), Decimal.Parse(row.Cells("ImporteAproximado").Value.ToString))
            End If
        Next
        For Each row As UltraGridRow In ugvPromesaDePago.Rows
            row.Cells("ImporteCuota").Value = dicCuotas(CInt(row.Cells("Cuota").Value))
        Next
    End Sub
    ''' <summary>
    ''' Sums ImporteMulta over every owed row and divides by the installment count. A count that is
    ''' not numeric or is below 1 is treated as 1, so 900 with "3" shows an average of 300.00.
    ''' </summary>
    Private Sub CalcularTotalesPlanDePagos()
        Dim seleccionado As Double = 0
        Dim pendiente As Double = 0
        Dim cantidadSeleccionados As Integer = 0
        For Each row As DataGridViewRow In dgvPeriodosAdeudados.Rows
            seleccionado = seleccionado + Double.Parse(row.Cells("ImporteMulta").Value.ToString)
            cantidadSeleccionados = cantidadSeleccionados + 1
        Next
        Dim cantPeriodos As Double = 1
        If IsNumeric(txtNroCuotas.Text) Then
            cantPeriodos = Double.Parse(txtNroCuotas.Text)
            If cantPeriodos < 1 Then
                cantPeriodos = 1
            End If
        End If
        txtSeleccionado.Text = seleccionado.ToString("0.00")
        txtPendiente.Text = pendiente.ToString("0.00")
        txtPromedio.Text = (seleccionado / cantPeriodos).ToString("0.00")
        txtRegistrosSeleccionados.Text = cantidadSeleccionados.ToString
    End Sub
    Private Sub CargarColumnasASumar()
        ' The guard stops a second summary from being added, which would clash with the key
        ' ValidarDetalle reads.
        If ugvPromesaDePago.DisplayLayout.Bands(0).Summaries.Count = 0 Then
            ugvPromesaDePago.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed

            ugvPromesaDePago.DisplayLayout.Override.SummaryValueAppearance.BackColor = Color.DarkSeaGreen
            Dim summary As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugvPromesaDePago.DisplayLayout.Bands(0).Summaries.Add("ImporteAproximado", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Me.ugvPromesaDePago.DisplayLayout.Bands(0).Columns("ImporteAproximado"))
            ' {0:c} formats the total as currency in the current culture.
            summary.DisplayFormat = "{0:c}"
            summary.Appearance.TextHAlign = HAlign.Right
            ugvPromesaDePago.DisplayLayout.Bands(0).SummaryFooterCaption = "Importe Total:"
        End If

    End Sub
    ''' <summary>
    ''' Puts a checkbox column named "CheckBox" at position 0 of the given grid, with beige cells.
    ''' </summary>
    Private Sub InsertarColumnaCheckBox(ByVal dgv As Brivitia.Controles.DataGridView)
        Dim actionsButton As DataGridViewCheckBoxColumn = New DataGridViewCheckBoxColumn()
        actionsButton.HeaderText = ""
        actionsButton.Name = "CheckBox"
        actionsButton.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        actionsButton.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Dim cell As DataGridViewCheckBoxCell = New DataGridViewCheckBoxCell()
        cell.Style.BackColor = Color.Beige
        actionsButton.CellTemplate = cell
        ''agregando la columna creada
        dgv.Columns.Insert(0, actionsButton)
    End Sub
    ''' <summary>
    ''' Returns an empty string when the count is a positive whole number, and the message for zero,
    ''' negative or non-numeric text.
    ''' </summary>
    Private Function ValidarParametrosDeGeneracion() As String
        'se debe validar que los campos se ingresen bien
        Dim msgError As String = ""
        Dim nroCuotas As Integer
        If Not Integer.TryParse(txtNroCuotas.Text, nroCuotas) OrElse nroCuotas <= 0 Then
            msgError = "Debe establecer un nro de cuotas para generar la Promesa De Pago."
            Return msgError
        End If
        Return msgError
    End Function
    ''' <summary>
    ''' Every other method reads these columns by name and type; FechaPago starts as DBNull on new
    ''' rows, which is how unpaid rows are recognised.
    ''' </summary>
    Private Sub LimpiarGrillaCuotas()
        Dim table As New DataTable
        With table
            .Columns.Add("Cuota", GetType(Integer))
            .Columns.Add("Periodo", GetType(String))
            .Columns.Add("ImporteAproximado", GetType(Decimal))
            .Columns.Add("ImporteCuota", GetType(Decimal))
            .Columns.Add("FechaVencimiento", GetType(DateTime))
            .Columns.Add("FechaPago", GetType(DateTime))
            .Columns.Add("Usuario", GetType(String))
        End With
        ugvPromesaDePago.DataSource = table
        txtCantPeriodos.Text = ""
    End Sub
    ''' <summary>
    ''' With a coefficient of 0.5, nro values 0, 1, 2 and 3 give installments 1, 1, 2 and 2.
    ''' </summary>
    Private Function CalcularNumeroDeCuota(ByVal coe As Double, ByVal nro As Integer) As Integer
        Return Integer.Parse(Math.Truncate(nro * coe).ToString) + 1
    End Function
    ''' <summary>
    ''' Returns 1 whatever the number of owed rows, so the fixed-installment mode numbers its rows
    ''' consecutively.
    ''' </summary>
    Private Function CalcularCoeficienteDeCuotas() As Double
        Dim Coe As Double = 1
        Dim cantPeriodos As Double = CType(dgvPeriodosAdeudados.Rows.Count, Double)
        Return Coe
    End Function
End Class
End Namespace

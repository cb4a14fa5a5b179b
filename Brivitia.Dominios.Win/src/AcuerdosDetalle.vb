' Edits a payment agreement for one account. On load it shows the account, lists the account's
' owed periods with a leading check column and, when updating, refills the instalment grid from
' the stored detail. Checking periods and entering an instalment count update the selected,
' pending and average totals. The insert button rebuilds the instalment table in one of two ways:
' it spreads the checked periods evenly over instalment numbers, or it groups consecutive periods
' until a target amount is reached. Instalment amounts are per-number sums kept in ImporteCuota,
' and ValidarDetalle copies the grid back into the Acuerdo before handing over to the base form.
' Option Strict Off lets Object cell values pass straight into Integer and Boolean uses.
Option Strict Off
Imports Brivitia.Dominios.Entidades
Imports Infragistics.Win.UltraWinGrid
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Entidades
Namespace Brivitia.Dominios.Win
''' <summary>
''' Column names such as "CheckBox", "Cuota", "ImporteAproximado" and "ImporteCuota" are shared
''' string keys across the methods below, so renaming one means changing every lookup.
''' </summary>
Public Class AcuerdosDetalle
    Inherits BaseDetalle

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Stores the agreement to edit. OnLoad reads its Cuenta, so it must be set before the form
    ''' loads.
    ''' </summary>
    Public Sub New(entidad As Acuerdo)
        Me.New()
        _entidad = entidad
    End Sub

    Private _publicos As Publicos

    ''' <summary>
    ''' Fills the form in a fixed order: the parameter, the account fields, the owed periods, the
    ''' check column, the default first due date, the grid summary, the stored detail when updating,
    ''' and then the totals and instalment amounts. Any exception is shown as a message and can
    ''' leave the form partly filled.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            Dim acuerdoActual As Acuerdo = _entidad
            _publicos = New Publicos
            Me.Cursor = Cursors.WaitCursor
            Dim prm As New Brivitia.Reglas.Parametros
            ' The text box's Tag holds the parameter key. The stored value for that key becomes
            ' the default percentage used in amount mode.
            txtPromesaPagoPorcCalculoPorMonto.Text = prm.GetValor(txtPromesaPagoPorcCalculoPorMonto.Tag.ToString)
            With acuerdoActual.Cuenta
                txtNombre.Text = .Nombre
                txtTelefono2.Text = .Telefono2
                ' Address parts are joined with single spaces, so missing parts leave extra
                ' spaces.
                txtDomicilio2.Text = .Calle2 & " " & .Nro & " " & .Piso & " " & .Dp
                txtLocalidad.Text = .Localidad2

                txtCuenta.Text = .Cuenta.ToString
                txtTipoSepultura.Text = .TipoSepultura
                txtSeccion.Text = .Seccion
                txtFila.Text = .Fila
                txtNro.Text = .Nro.ToString
                If (Not String.IsNullOrEmpty(.NomCatastral)) Then
                    txtNomCatastral.Text = .NomCatastral.ToString
                End If
                txtUbicacion.Text = .Calle.ToString

                ' The tax type decides where the owed periods come from: generic types read from
                ' DeudasGenericas and others from Deudas. Both are queried by account, tax type
                ' and municipality.
                Dim tipo As Entidades.TipoImpuesto = New TiposImpuestos().GetUno(.IdTipoImpuesto)
                If tipo.EsGenerico Then
                    dgvPeriodosAdeudados.DataSource = New DeudasGenericas().GetDeUnDato(.Cuenta, .IdTipoImpuesto, .IdMunicipio)
                Else
                    dgvPeriodosAdeudados.DataSource = New Deudas().GetDeUnDato(.Cuenta, .IdTipoImpuesto, .IdMunicipio)
                End If

                ' The check column is inserted at position 0 after binding, and every later method
                ' finds it by the name "CheckBox".
                InsertarColumnaCheckBox(Me.dgvPeriodosAdeudados)
                ' Sets the last day of the current month: first of the month, plus one month,
                ' minus one day, so 14/03 gives 31/03. "1/MM/yyyy" is read as es-AR, day first.
                txtPrimerVencimiento.Value = Date.Parse(Now.ToString("1/MM/yyyy"), New Globalization.CultureInfo("es-AR")).AddMonths(1).AddDays(-1)

                ' Adds the ImporteAproximado sum that ValidarDetalle later reads as the agreement
                ' total.
                CargarColumnasASumar()
                ' When updating, the owed list and the generation settings are locked, so only the
                ' promise type and the due dates of unpaid instalments stay editable.
                If Me.StateForm = Brivitia.Win.StateForm.Actualizar Then
                    dgvPeriodosAdeudados.Enabled = False
                    grbPlanDePago.Enabled = False
                    setEnabledGrbConfiguracion(False)
                    grbTipoDePromesa.Enabled = True
                    txtNroCuotas.Text = acuerdoActual.CantidadCuotas.ToString
                    rabPostal.Checked = acuerdoActual.TipoPromesa = "P"
                    rabOnline.Checked = acuerdoActual.TipoPromesa = "O"
                    rabDiaFijo.Checked = acuerdoActual.FormaVencimiento = "D"
                    rabFinDeMes.Checked = acuerdoActual.FormaVencimiento = "M"
                    ' This is set after the radio buttons because their change handler overwrites
                    ' the first due date with today or the month end.
                    txtPrimerVencimiento.Value = acuerdoActual.PrimerVencimiento
                    cargarDetalle(acuerdoActual.Detalle)

                    ' A QUEBRADA agreement keeps its whole promise group disabled.
                    If acuerdoActual.Estado = "QUEBRADA" Then
                        grbPromesaDePago.Enabled = False
                    End If
                    HabilitarEdicionCuotasNoPagas()

                End If
                CalcularTotalesPlanDePagos()
                ' These appearance settings apply to ImporteCuota, which holds the same total on
                ' every row of an instalment.
                ugvPromesaDePago.DisplayLayout.Bands(0).Columns("ImporteCuota").MergedCellStyle = MergedCellStyle.Never
                ugvPromesaDePago.DisplayLayout.Bands(0).Columns("ImporteCuota").MergedCellEvaluationType = MergedCellEvaluationType.MergeSameText
                ugvPromesaDePago.DisplayLayout.Bands(0).Columns("ImporteCuota").MergedCellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
                ugvPromesaDePago.DisplayLayout.Bands(0).Columns("ImporteCuota").MergedCellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                ugvPromesaDePago.DisplayLayout.Bands(0).Columns("ImporteCuota").MergedCellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                ' Recomputes the per-instalment totals for whatever rows the grid now holds.
                recalcularImporteDeCuota()
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Switches all generation settings together. OnLoad calls it with False when updating, so the
    ''' count, due form, first due date, calculation mode, percentage and insert button cannot
    ''' change.
    ''' </summary>
    Private Sub setEnabledGrbConfiguracion(value As Boolean)
        txtNroCuotas.Enabled = value
        grpVencimiento.Enabled = value
        txtPrimerVencimiento.Enabled = value
        grpCalculo.Enabled = value
        txtPromesaPagoPorcCalculoPorMonto.Enabled = value
        btnInsertar.Enabled = value
    End Sub

    ''' <summary>
    ''' A row with no payment date (DBNull) is unpaid, and only its due date may be edited. Paid
    ''' rows lock both cells. Instalment number and amount are never editable here.
    ''' </summary>
    Private Sub HabilitarEdicionCuotasNoPagas()
        Dim row As UltraGridRow
        For Each row In ugvPromesaDePago.Rows
            If IsDBNull(row.Cells("FechaPago").Value) Then
                row.Cells("Cuota").Activation = Activation.NoEdit
                row.Cells("FechaVencimiento").Activation = Activation.AllowEdit
            Else
                row.Cells("Cuota").Activation = Activation.NoEdit
                row.Cells("FechaVencimiento").Activation = Activation.NoEdit
            End If
            row.Cells("ImporteCuota").Activation = Activation.NoEdit
        Next
    End Sub

    ''' <summary>
    ''' Builds grid rows from the stored detail, creating the empty table on the first item if the
    ''' grid has no source. An empty list adds nothing, but the period count is still refreshed.
    ''' </summary>
    Private Sub cargarDetalle(detalle As List(Of AcuerdoDetalle))
        Dim Det As AcuerdoDetalle
        For Each Det In detalle
            If ugvPromesaDePago.DataSource Is Nothing Then
                LimpiarGrillaCuotas()
            End If
            Dim row As DataRow = CType(ugvPromesaDePago.DataSource, DataTable).NewRow

            row("Cuota") = Integer.Parse(Det.NumeroCuota.ToString)
            row("Periodo") = Det.Periodo.ToString
            row("ImporteAproximado") = Decimal.Parse(Det.importe.ToString)
            row("FechaVencimiento") = Date.Parse(Det.FechaCuota.ToString)
            ' A default Date means unpaid, so FechaPago stays DBNull, which
            ' HabilitarEdicionCuotasNoPagas relies on.
            If Det.FechaPago <> New Date Then row("FechaPago") = Date.Parse(Det.FechaPago.ToString)
            row("Usuario") = Det.IdUsuario.ToString
            CType(ugvPromesaDePago.DataSource, DataTable).Rows.Add(row)
        Next
        txtCantPeriodos.Text = ugvPromesaDePago.Rows.Count.ToString

    End Sub
    ''' <summary>
    ''' Supplies the agreement rules object to the base form.
    ''' </summary>
    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Reglas.Acuerdos
    End Function


    ''' <summary>
    ''' Turns each grid row into an AcuerdoDetalle, then checks numbering and count before filling
    ''' the entity. A non-empty return value is the error message shown to the user.
    ''' </summary>
    Protected Overrides Function ValidarDetalle() As String
        Dim entityDetalle As List(Of AcuerdoDetalle) = New List(Of AcuerdoDetalle)
        Dim Det As AcuerdoDetalle
        Dim AcumuladorDeRows As Integer = 0
        Dim cantCuota As Integer = 0
        Dim nroCuotasTotal As Integer = 0
        ' Flags which instalment numbers appear, indexed by number from 0 to 1024.
        Dim banderaDeCuotas(1024) As Byte
        'VALIDAR DEL DETALLE DEL ACUERDO
        If Me.ugvPromesaDePago.Rows.Count > 0 Then
            For Each row As UltraGridRow In ugvPromesaDePago.Rows
                Det = New AcuerdoDetalle
                Det.Periodo = (row.Cells("Periodo").Value).ToString
                Det.importe = Decimal.Parse((row.Cells("ImporteAproximado").Value).ToString)
                Det.NumeroCuota = Short.Parse((row.Cells("Cuota").Value).ToString)
                Det.FechaCuota = Date.Parse((row.Cells("FechaVencimiento").Value).ToString)
                If (row.Cells("FechaPago").Value).ToString.Length > 0 Then Det.FechaPago = Date.Parse((row.Cells("FechaPago").Value).ToString)
                Det.IdUsuario = (row.Cells("Usuario").Value).ToString
                entityDetalle.Add(Det)
                ' An empty Cuota counts as 0, and nroCuotasTotal keeps the highest number seen.
                cantCuota = CInt(IIf((row.Cells("Cuota").Value).ToString = "", 0, (row.Cells("Cuota").Value).ToString))
                nroCuotasTotal = CInt(IIf(nroCuotasTotal > cantCuota, nroCuotasTotal, cantCuota))
                If cantCuota >= 0 Then banderaDeCuotas(cantCuota) = 1 'Bandera de cuotas ingresadas validas.
            Next
        End If
        ' Every number from 1 up to the highest must be flagged. For rows numbered 1, 1 and 3, the
        ' highest is 3 and the message names 2.
        For i As Integer = 1 To nroCuotasTotal 'Validar que las cuotas se hayan colocado de manera ascendente

            If banderaDeCuotas(i) = 0 Then
                Return "Los numero de cuotas deben ser establecidos en un orden continuo. No se encuentra la cuota nro " & i.ToString & "."
            End If
        Next
        ' The highest instalment number must not exceed the configured count. The entity is filled
        ' only after every check passes. A box that holds no whole number counts as 0.
        Dim nroCuotasConfiguradas As Integer
        Integer.TryParse(txtNroCuotas.Text, nroCuotasConfiguradas)
        If nroCuotasTotal > nroCuotasConfiguradas Then
            Return "El numero de cuotas asignadas excede el numero de cuotas establecidas en la Configuracion."
        ElseIf Me.ugvPromesaDePago.Rows.Count <= 0 Then
            Return "Debe generar una promesa de Pagos antes de Aceptar"
        Else


            'GENERAR LA ENTIDAD ACUERDO
            If Me.StateForm <> Brivitia.Win.StateForm.Actualizar Then CType(_entidad, Acuerdo).FechaCreacion = Now()
            ' The current user, instalment count, row count, due form, summary total and promise
            ' type overwrite the entity on every validation. Creation date and the ACTIVA state
            ' are set only for new agreements.
            CType(_entidad, Acuerdo).IdUsuario = Usuario.Actual.Nombre
            CType(_entidad, Acuerdo).Cuenta = CType(_entidad, Acuerdo).Cuenta
            If Me.StateForm <> Brivitia.Win.StateForm.Actualizar Then CType(_entidad, Acuerdo).Estado = "ACTIVA"
            CType(_entidad, Acuerdo).CantidadCuotas = Short.Parse(txtNroCuotas.Text)
            CType(_entidad, Acuerdo).CantidadPeriodos = Short.Parse(Me.ugvPromesaDePago.Rows.Count.ToString)
            CType(_entidad, Acuerdo).FormaVencimiento = IIf(rabFinDeMes.Checked, "M", "D").ToString
            ' Reads the sum summary that CargarColumnasASumar adds, so that summary must exist
            ' under the key ImporteAproximado.
            CType(_entidad, Acuerdo).importeTotal = Decimal.Parse((ugvPromesaDePago.Rows.SummaryValues("ImporteAproximado").Value).ToString)
            CType(_entidad, Acuerdo).TipoPromesa = IIf(rabPostal.Checked, "P", "O").ToString
            CType(_entidad, Acuerdo).PrimerVencimiento = txtPrimerVencimiento.Value
            CType(_entidad, Acuerdo).Detalle = entityDetalle
            ' The base check runs only after this form's checks pass and the entity is filled.
            Return MyBase.ValidarDetalle()
        End If

    End Function

    Protected Overrides Sub LimpiarControles()
        MyBase.LimpiarControles()

    End Sub

    ''' <summary>
    ''' Regenerates the whole promise from the checked periods. The grid is cleared first, so any
    ''' earlier or loaded instalments are lost.
    ''' </summary>
    Private Sub btnInsertar_Click(sender As Object, e As EventArgs) Handles btnInsertar.Click
        Dim msj As String = ValidarParametrosDeGeneracion()
        If msj.Length > 0 Then
            MessageBox.Show(msj, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        LimpiarGrillaCuotas()

        ' Unit mode gives each checked period, in list order, an instalment number derived from
        ' the coefficient, which spreads the periods evenly.
        If rabUnidad.Checked Then
            Dim Porc As Double = CalcularCoeficienteDeCuotas()
            Dim row As DataRow
            Dim contador As Integer = 0
            If Me.dgvPeriodosAdeudados.Rows.Count > 0 Then
                Dim item As Object
                For Each item In Me.dgvPeriodosAdeudados.Rows
                    If CType(item, DataGridViewRow).Cells("CheckBox").Value Then
                        row = CType(ugvPromesaDePago.DataSource, DataTable).NewRow()
                        ' With 3 instalments and 6 checked periods the coefficient is 0.5, so
                        ' counters 0 to 5 give the numbers 1, 1, 2, 2, 3 and 3.
                        row("Cuota") = CalcularNumeroDeCuota(Porc, contador)
                        row("Periodo") = CType(item, DataGridViewRow).Cells("ppPeriodo").Value.ToString
                        row("ImporteAproximado") = Decimal.Parse(CType(item, DataGridViewRow).Cells("Importe1").Value.ToString)
                        ' The first row takes the first due date. Later rows add one month for
                        ' each instalment number after the first, so instalment 3 falls two months
                        ' later.
                        If contador > 0 Then
                            row("FechaVencimiento") = txtPrimerVencimiento.Value.AddMonths(Integer.Parse(row("Cuota").ToString) - 1)
                        Else
                            row("FechaVencimiento") = txtPrimerVencimiento.Value
                        End If
                        row("Usuario") = Usuario.Actual.Nombre

                        CType(ugvPromesaDePago.DataSource, DataTable).Rows.Add(row)
                        contador += 1

                    End If
                Next
            End If
            ' Fills ImporteCuota with the sum of each instalment's rows.
            recalcularImporteDeCuota()
        Else
            ' The percentage is added to one as a fraction of 100. So "15" gives a factor of
            ' 1.15, and an average of 100 gives a target of 115 per instalment.
            Dim ImporteCuota As Decimal = Decimal.Parse(txtPromedio.Text) * (1D + Decimal.Parse(txtPromesaPagoPorcCalculoPorMonto.Text) / 100D)
            ' Amount mode pushes checked periods, in list order, onto a stack until adding the
            ' next one would reach the target. Each closed group becomes one instalment whose
            ' ImporteCuota is the group's Importe1 sum.
            Dim ImporteAcumulado As Decimal = 0
            Dim pila As New Stack(Of String)
            If Me.dgvPeriodosAdeudados.Rows.Count > 0 Then
                Dim nroCuota As Integer = 1
                Dim item As Object
                For Each item In Me.dgvPeriodosAdeudados.Rows
                    If CType(item, DataGridViewRow).Cells("CheckBox").Value Then
                        Dim importe As Decimal = Decimal.Parse(CType(item, DataGridViewRow).Cells("Importe1").Value.ToString)
                        ' With a target of 115 and four periods of 50: the running sums 50 and 100
                        ' stay below the target, but the third period makes 150. So the first two
                        ' periods become instalment 1, and the third starts instalment 2 at 50.
                        If ImporteAcumulado + importe < ImporteCuota Then
                            pila.Push(CType(item, DataGridViewRow).Cells("ppPeriodo").Value.ToString)
                            nroCuota = nroCuota
                            ImporteAcumulado = ImporteAcumulado + importe
                        Else
                            ' A non-empty stack is closed as the current instalment, and the
                            ' current period starts the next one. An empty stack means this single
                            ' period reaches the target by itself, so it forms its own instalment
                            ' and the sum restarts at 0.
                            If pila.Count > 0 Then
                                InsertarDetallePago(pila, nroCuota, ImporteAcumulado) : pila.Clear() 'INSERTAR Y VACIAR PILA
                                ImporteAcumulado = importe
                                pila.Push(CType(item, DataGridViewRow).Cells("ppPeriodo").Value.ToString)
                            Else
                                pila.Push(CType(item, DataGridViewRow).Cells("ppPeriodo").Value.ToString)
                                ImporteAcumulado = importe
                                InsertarDetallePago(pila, nroCuota, ImporteAcumulado) : pila.Clear() : ImporteAcumulado = 0
                            End If
                            nroCuota += 1
                        End If

                    End If
                Next
                ' Leftover periods form one more instalment if that number still fits the
                ' configured count. Otherwise they join the previous instalment, and its
                ' ImporteCuota grows by their sum.
                If pila.Count > 0 Then
                    If nroCuota <= Integer.Parse(txtNroCuotas.Text) Then
                        InsertarDetallePago(pila, nroCuota, ImporteAcumulado)
                    Else
                        InsertarDetallePago(pila, nroCuota - 1, ImporteAcumulado)
                        ActualizarImporteCuotaDetallePago(nroCuota - 1, ImporteAcumulado)
                    End If
                End If
            End If
        End If
        txtCantPeriodos.Text = ugvPromesaDePago.Rows.Count.ToString
    End Sub

    ''' <summary>
    ''' Adds totalCuota to the amount already on instalment nroCuota and writes the result to every
    ''' row of it. The first matching row, inserted before the leftovers, supplies the old amount,
    ''' so 100 plus leftovers of 40 puts 140 on all rows. A zero amount counts as not yet found, so
    ''' the next matching row computes it again.
    ''' </summary>
    Private Sub ActualizarImporteCuotaDetallePago(nroCuota As Integer, totalCuota As Decimal)
        Dim importeCuota As Decimal = 0
        For Each row As UltraGridRow In ugvPromesaDePago.Rows
            If importeCuota = 0 And Integer.Parse((row.Cells("Cuota").Value).ToString) = nroCuota Then
                importeCuota = Decimal.Parse((row.Cells("ImporteCuota").Value).ToString) + totalCuota
            End If
            If Integer.Parse((row.Cells("Cuota").Value).ToString) = nroCuota Then
                row.Cells("ImporteCuota").Value = importeCuota
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds one grid row per stacked period. ToArray yields the last pushed period first, so
    ''' reversing restores list order. Each period text is matched against every owed row, so a
    ''' repeated period text adds a row for each match.
    ''' </summary>
    Private Sub InsertarDetallePago(pila As Stack(Of String), nroCuota As Integer, totalCuota As Decimal)
        Dim row As DataRow
        Dim Periodo As String
        Dim enumerator As IEnumerable
        Dim ar As Array = pila.ToArray
        Array.Reverse(ar)
        For Each Periodo In ar
            enumerator = Me.dgvPeriodosAdeudados.Rows()
            For Each item As DataGridViewRow In enumerator
                If Periodo = item.Cells("ppPeriodo").Value.ToString Then
                    row = CType(ugvPromesaDePago.DataSource, DataTable).NewRow()
                    row("Cuota") = nroCuota
                    row("Periodo") = item.Cells("ppPeriodo").Value.ToString
                    ' Every row of the instalment gets the same group total as its ImporteCuota.
                    row("ImporteCuota") = totalCuota
                    If nroCuota > 0 Then
                        row("FechaVencimiento") = txtPrimerVencimiento.Value.AddMonths(Integer.Parse(row("Cuota").ToString) - 1)
                    Else
                        row("FechaVencimiento") = txtPrimerVencimiento.Value
                    End If
                    ' The approximate amount is the first ImporteN whose ActualizacionN date is on
                    ' or after the due date, or Importe12 when the due date is after
                    ' Actualizacion11. For example, a due date of 31/05 with Actualizacion1 on
                    ' 30/04 and Actualizacion2 on 31/05 picks Importe2.
                    If CDate(row("FechaVencimiento").ToString) <= CDate(item.Cells("Actualizacion1").Value.ToString) Then
                        row("ImporteAproximado") = Decimal.Parse(item.Cells("Importe1").Value.ToString)
                    ElseIf CDate(row("FechaVencimiento").ToString) <= CDate(item.Cells("Actualizacion2").Value.ToString) Then
                        row("ImporteAproximado") = Decimal.Parse(item.Cells("Importe2").Value.ToString)
                    ElseIf CDate(row("FechaVencimiento").ToString) <= CDate(item.Cells("Actualizacion3").Value.ToString) Then
                        row("ImporteAproximado") = Decimal.Parse(item.Cells("Importe3").Value.ToString)
                    ElseIf CDate(row("FechaVencimiento").ToString) <= CDate(item.Cells("Actualizacion4").Value.ToString) Then
                        row("ImporteAproximado") = Decimal.Parse(item.Cells("Importe4").Value.ToString)
                    ElseIf CDate(row("FechaVencimiento").ToString) <= CDate(item.Cells("Actualizacion5").Value.ToString) Then
                        row("ImporteAproximado") = Decimal.Parse(item.Cells("Importe5").Value.ToString)
                    ElseIf CDate(row("FechaVencimiento").ToString) <= CDate(item.Cells("Actualizacion6").Value.ToString) Then
                        row("ImporteAproximado") = Decimal.Parse(item.Cells("Importe6").Value.ToString)
                    ElseIf CDate(row("FechaVencimiento").ToString) <= CDate(item.Cells("Actualizacion7").Value.ToString) Then
                        row("ImporteAproximado") = Decimal.Parse(item.Cells("Importe7").Value.ToString)
                    ElseIf CDate(row("FechaVencimiento").ToString) <= CDate(item.Cells("Actualizacion8").Value.ToString) Then
                        row("ImporteAproximado") = Decimal.Parse(item.Cells("Importe8").Value.ToString)
                    ElseIf CDate(row("FechaVencimiento").ToString) <= CDate(item.Cells("Actualizacion9").Value.ToString) Then
                        row("ImporteAproximado") = Decimal.Parse(item.Cells("Importe9").Value.ToString)
                    ElseIf CDate(row("FechaVencimiento").ToString) <= CDate(item.Cells("Actualizacion10").Value.ToString) Then
                        row("ImporteAproximado") = Decimal.Parse(item.Cells("Importe10").Value.ToString)
                    ElseIf CDate(row("FechaVencimiento").ToString) <= CDate(item.Cells("Actualizacion11").Value.ToString) Then
                        row("ImporteAproximado") = Decimal.Parse(item.Cells("Importe11").Value.ToString)
                    Else
                        row("ImporteAproximado") = Decimal.Parse(item.Cells("Importe12").Value.ToString)

                    End If
                    row("Usuario") = Usuario.Actual.Nombre

                    CType(ugvPromesaDePago.DataSource, DataTable).Rows.Add(row)
                End If

            Next
        Next
    End Sub

    ''' <summary>
    ''' Closes only when HayError is false. Otherwise the form stays open.
    ''' </summary>
    Private Sub btnAceptar_Click(sender As System.Object, e As System.EventArgs) Handles btnAceptar.Click
        If (Not HayError) Then Me.Close()
    End Sub

    ''' <summary>
    ''' A fixed day starts from today, while month end starts from the last day of the current
    ''' month, computed the same way as on load.
    ''' </summary>
    Private Sub rabDiaFijo_CheckedChanged(sender As Object, e As EventArgs) Handles rabDiaFijo.CheckedChanged
        If rabDiaFijo.Checked Then
            txtPrimerVencimiento.Value = Now()
        Else
            txtPrimerVencimiento.Value = Date.Parse(Now.ToString("1/MM/yyyy"), New Globalization.CultureInfo("es-AR")).AddMonths(1).AddDays(-1)
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the instalment totals whenever a cell edit ends, so edited numbers or amounts
    ''' show up in ImporteCuota.
    ''' </summary>
    Private Sub ugvPromesaDePago_AfterExitEditMode(sender As Object, e As EventArgs) Handles ugvPromesaDePago.AfterExitEditMode
        recalcularImporteDeCuota()
    End Sub

    ''' <summary>
    ''' Stamps the current user on the row being edited.
    ''' </summary>
    Private Sub ugvPromesaDePago_CellChange(sender As Object, e As CellEventArgs) Handles ugvPromesaDePago.CellChange
        ugvPromesaDePago.ActiveRow.Cells("Usuario").Value = Usuario.Actual.Nombre
    End Sub

    ''' <summary>
    ''' Sets every period's check to match the box, then refreshes the totals once.
    ''' </summary>
    Private Sub chbTodos_CheckedChanged(sender As Object, e As EventArgs) Handles chbTodos.CheckedChanged
        Me.Cursor = Cursors.WaitCursor

        For Each item As DataGridViewRow In Me.dgvPeriodosAdeudados.Rows
            item.Cells("CheckBox").Value = chbTodos.Checked
        Next
        CalcularTotalesPlanDePagos()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub dgvPeriodosAdeudados_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPeriodosAdeudados.CellContentClick
        ' Commits the pending checkbox edit so the totals read the new value.
        dgvPeriodosAdeudados.EndEdit()

        If Not dgvPeriodosAdeudados.CurrentCell Is Nothing Then
            ' Only clicks on the check column trigger a recompute, and a column index of -1 is
            ' skipped.
            If Not dgvPeriodosAdeudados.CurrentCell.ColumnIndex = -1 And dgvPeriodosAdeudados.Columns(dgvPeriodosAdeudados.CurrentCell.ColumnIndex).Name = "CheckBox" Then
                CalcularTotalesPlanDePagos()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the average when the instalment count box loses focus.
    ''' </summary>
    Private Sub txtNroCuotas_LostFocus(sender As Object, e As EventArgs) Handles txtNroCuotas.LostFocus
        CalcularTotalesPlanDePagos()
    End Sub

    ''' <summary>
    ''' The percentage only matters in amount mode, so these two handlers enable it only with that
    ''' option.
    ''' </summary>
    Private Sub rabUnidad_CheckedChanged(sender As Object, e As EventArgs) Handles rabUnidad.CheckedChanged
        txtPromesaPagoPorcCalculoPorMonto.Enabled = False
    End Sub

    Private Sub rabMonto_CheckedChanged(sender As Object, e As EventArgs) Handles rabMonto.CheckedChanged
        txtPromesaPagoPorcCalculoPorMonto.Enabled = True
    End Sub

    ''' <summary>
    ''' Sums ImporteAproximado per instalment number in a dictionary, then writes each sum to every
    ''' row of that number. For example, rows of instalment 1 with 40 and 60 both get 100.
    ''' </summary>
    Private Sub recalcularImporteDeCuota()
        Dim dicc As New Dictionary(Of Integer, Decimal)
        Dim importePorCuota As Decimal = 0
        For Each row As UltraGridRow In ugvPromesaDePago.Rows
            If dicc.ContainsKey(row.Cells("Cuota").Value) Then
                importePorCuota = dicc.Item(CInt(row.Cells("Cuota").Value))
                dicc.Remove(row.Cells("Cuota").Value)
                dicc.Add(row.Cells("Cuota").Value, importePorCuota + Decimal.Parse((row.Cells("ImporteAproximado").Value).ToString))
            Else
                dicc.Add(row.Cells("Cuota").Value, Decimal.Parse((row.Cells("ImporteAproximado").Value).ToString))
            End If
        Next
        For Each row As UltraGridRow In ugvPromesaDePago.Rows
            row.Cells("ImporteCuota").Value = dicc.Item(CInt(row.Cells("Cuota").Value))
        Next
    End Sub

    ''' <summary>
    ''' Adds Importe1 of checked rows to the selected total, and of unchecked or never-touched rows
    ''' to the pending total. It then divides the selected total by the instalment count. A
    ''' non-numeric or below-1 count divides by 1, and 300 over 3 instalments shows 100.00. Amount
    ''' mode reads this average back from txtPromedio.
    ''' </summary>
    Private Sub CalcularTotalesPlanDePagos()

        Dim Total As Double = 0
        Dim NoTotal As Double = 0
        Dim CuentaCheck As Integer = 0
        For Each item As DataGridViewRow In Me.dgvPeriodosAdeudados.Rows
            If Not item.Cells("CheckBox").Value Is Nothing Then
                If Boolean.Parse(item.Cells("CheckBox").Value.ToString) Then
                    Total += Double.Parse(item.Cells("Importe1").Value.ToString)
                    CuentaCheck += 1
                Else
                    NoTotal += Double.Parse(item.Cells("Importe1").Value.ToString)
                End If
            Else
                NoTotal += Double.Parse(item.Cells("Importe1").Value.ToString)
            End If


        Next
        Dim nroCuota As Double = 1
        If IsNumeric(txtNroCuotas.Text) Then
            nroCuota = Double.Parse(txtNroCuotas.Text)
            If nroCuota < 1 Then nroCuota = 1
        End If

        txtSeleccionado.Text() = Total.ToString("0.00")
        txtPendiente.Text() = NoTotal.ToString("0.00")
        txtPromedio.Text() = (Total / nroCuota).ToString("0.00")
        txtRegistrosSeleccionados.Text = CuentaCheck.ToString


    End Sub

    ''' <summary>
    ''' Adds the currency sum of ImporteAproximado only when the band has no summaries yet, so it is
    ''' never added twice.
    ''' </summary>
    Private Sub CargarColumnasASumar()
        If Me.ugvPromesaDePago.DisplayLayout.Bands(0).Summaries.Count = 0 Then

            Me.ugvPromesaDePago.DisplayLayout.Override.SummaryDisplayArea = SummaryDisplayAreas.BottomFixed
            Me.ugvPromesaDePago.DisplayLayout.Override.SummaryValueAppearance.BackColor = Color.DarkSeaGreen

            Dim Column As Infragistics.Win.UltraWinGrid.UltraGridColumn = Me.ugvPromesaDePago.DisplayLayout.Bands(0).Columns("ImporteAproximado")
            Dim Settings As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugvPromesaDePago.DisplayLayout.Bands(0).Summaries.Add("ImporteAproximado", SummaryType.Sum, Column)
            Settings.DisplayFormat = "{0:c}"
            Settings.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Me.ugvPromesaDePago.DisplayLayout.Bands(0).SummaryFooterCaption = "Importe Total:"

        End If

    End Sub

    ''' <summary>
    ''' The name "CheckBox" is the key every other method uses to read the selection.
    ''' </summary>
    Private Sub InsertarColumnaCheckBox(dgv As Brivitia.Controles.DataGridView)

        Dim dgvchk As New DataGridViewCheckBoxColumn()
        dgvchk.HeaderText = ""
        dgvchk.Name = "CheckBox"
        dgvchk.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        dgvchk.FlatStyle = FlatStyle.Standard
        dgvchk.CellTemplate = New DataGridViewCheckBoxCell()
        dgvchk.CellTemplate.Style.BackColor = Color.Beige
        dgv.Columns.Insert(0, dgvchk)

    End Sub

    Private Function ValidarParametrosDeGeneracion() As String
        Dim msj As String = ""
        ' Requires only a positive instalment count; the checked periods are not looked at here.
        ' An empty box or one that holds no whole number (letters pasted in) gets the message.
        Dim nroCuotas As Integer
        If Not Integer.TryParse(txtNroCuotas.Text, nroCuotas) OrElse nroCuotas <= 0 Then
            msj = "Debe establecer un nro de cuotas para generar la Promesa De Pago."
            Return msj
        End If
        Return msj
    End Function

    ''' <summary>
    ''' Replaces the grid's source with a new empty table holding the seven columns that generation,
    ''' loading and validation use, and clears the period count.
    ''' </summary>
    Private Sub LimpiarGrillaCuotas()
        Dim TablaEstados As New DataTable
        With TablaEstados
            .Columns.Add("Cuota", GetType(Integer))
            .Columns.Add("Periodo", GetType(String))
            .Columns.Add("ImporteAproximado", GetType(Decimal))
            .Columns.Add("ImporteCuota", GetType(Decimal))
            .Columns.Add("FechaVencimiento", GetType(DateTime))
            .Columns.Add("FechaPago", GetType(DateTime))
            .Columns.Add("Usuario", GetType(String))
        End With
        ugvPromesaDePago.DataSource = TablaEstados
        txtCantPeriodos.Text = ""
    End Sub

    ''' <summary>
    ''' Truncates nro times coe and adds 1, so numbering starts at 1. For example, counter 3 with a
    ''' coefficient of 0.5 gives 2.
    ''' </summary>
    Private Function CalcularNumeroDeCuota(coe As Double, nro As Integer) As Integer

        Return Integer.Parse(Math.Truncate(nro * coe).ToString) + 1

    End Function

    ''' <summary>
    ''' Divides the instalment count by the number of checked periods. When the count exceeds the
    ''' checked periods, the box is lowered to that number and the coefficient is 1, so each period
    ''' gets its own instalment. For example, 5 instalments for 3 periods becomes 3.
    ''' </summary>
    Private Function CalcularCoeficienteDeCuotas() As Double
        Dim Resultado As Double = 1
        Dim NroDiv As Double = 0
        Dim NroCuotas As Double = 0
        If Me.dgvPeriodosAdeudados.Rows.Count > 0 Then
            For Each item As DataGridViewRow In Me.dgvPeriodosAdeudados.Rows
                If CType(item.Cells("CheckBox").Value, Boolean) Then
                    NroDiv += 1
                End If
            Next
        End If
        NroCuotas = Double.Parse(txtNroCuotas.Text)
        If NroCuotas > NroDiv Then
            txtNroCuotas.Text = NroDiv.ToString
            Resultado = 1
        Else
            Resultado = NroCuotas / NroDiv
        End If
        Return Resultado
    End Function

End Class
End Namespace

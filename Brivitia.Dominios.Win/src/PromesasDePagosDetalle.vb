' Builds or edits a payment promise over the owed periods of one vehicle data record. OnLoad fills
' the lookup combos, the holder and vehicle boxes and the grid of owed periods from the promise's
' Dato; in Modificar state it reloads the saved installments and locks the generation settings.
' Pressing btnInsertar rebuilds the installment grid from the ticked periods, either spreading
' them evenly over the configured installment count or grouping consecutive periods until an
' amount limit derived from the average is reached. CalcularTotalesPlanDePagos refreshes the
' selected, pending and average totals whenever ticks or the installment count change, and that
' average feeds the amount-based grouping. ValidarDetalle checks the installment numbering, then
' copies the grid and settings into the promise entity before deferring to the base validation.
Imports Brivitia.Entidades
Imports Infragistics.Win.UltraWinGrid

Namespace Brivitia.Dominios.Win
Public Class PromesasDePagosDetalle

#Region "Campos"

    Private _publicos As Publicos

#End Region

#Region "Constuctores"

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Stores the promise in the inherited _entidad field; OnLoad and ValidarDetalle cast it back
    ''' to PromesaDePago, so this is the entity the whole form reads from and writes to.
    ''' </summary>
    Public Sub New(ByVal entidad As Brivitia.Dominios.Entidades.PromesaDePago)
        MyBase.New()
        InitializeComponent()
        _entidad = entidad
    End Sub

#End Region

#Region "Metodos Heredados"

    ''' <summary>
    ''' Order matters here: combos are bound before their Text is set so the text can select an
    ''' item, and the period grid is bound before the checkbox column is added. Any exception is
    ''' rethrown unchanged, and the Finally block restores the cursor either way.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            Dim promesa As Dominios.Entidades.PromesaDePago = DirectCast(Me._entidad, Dominios.Entidades.PromesaDePago)
            _publicos = New Publicos
            Me.Cursor = Cursors.WaitCursor
            Dim entidadesLocalidades As New Brivitia.Reglas.Localidades
            Dim listaLocalidades As DataTable = entidadesLocalidades.GetAll()
            cmbLocalidad2.DisplayMember = "NombreLocalidad"
            cmbLocalidad2.ValueMember = "IdLocalidad"
            ' Copy gives the combo its own table rather than the one GetAll returned.
            cmbLocalidad2.DataSource = listaLocalidades.Copy()
            ' Starts with no locality selected; the holder's locality is chosen by text further
            ' down.
            cmbLocalidad2.SelectedIndex = -1

            Dim listaTiposVehiculos As New Reglas.TiposVehiculos
            cmbTipoVehiculo.ValueMember = Dominios.Entidades.TipoVehiculo.Columnas.IdTipoVehiculo.ToString
            cmbTipoVehiculo.DisplayMember = Dominios.Entidades.TipoVehiculo.Columnas.NombreTipoVehiculo.ToString
            cmbTipoVehiculo.DataSource = listaTiposVehiculos.GetTodos

            'Levanto la Configuracion Interna para calculo Promesas de Pago por Porcentaje del Monto Total
            Dim r As New Brivitia.Reglas.Parametros
            ' The parameter key is the text box's Tag. The value shown here is parsed later as the
            ' percentage for amount-based generation.
            txtPromesaPagoPorcCalculoPorMonto.Text = r.GetValor(txtPromesaPagoPorcCalculoPorMonto.Tag.ToString())


            Dim _Dato As Dominios.Entidades.Dato = promesa.Dato
            'Datos del Tenedor del Vehiculo
            txtNombre.Text = _Dato.Titular2
            txtTelefono2.Text = _Dato.Telefono2
            txtDomicilio2.Text = _Dato.Domicilio2
            ' Setting Text on a bound combo selects the item whose display text matches the name.
            cmbLocalidad2.Text = _Dato.Localidad2.NombreLocalidad

            'Datos del Vehiculo                    
            txtMarcaModelo.Text = _Dato.MarcaVehiculo
            txtPatente.Text = _Dato.PatenteVehiculo
            txtAnioVehiculo.Text = _Dato.AnioVehiculo.ToString()

            'Podria cargar de la tabla dato?
            txtCorreoElectronicoTenedor.Text = _Dato.MotorVehiculo ' <ojo
            txtTelefono2Tenedor.Text = _Dato.ChasisVehiculo 'ojo
            cmbTipoVehiculo.Text = _Dato.TipoVehiculo.NombreTipoVehiculo

            'datos del telefono y correo                              
            txtCorreoElectronicoTenedor.Text = _Dato.CorreoElectronicoTenedor
            txtTelefono2Tenedor.Text = _Dato.Telefono2Tenedor

            'Grilla Periodos
            Dim entidadesPagos As New Reglas.Pagos


            ' The columns ppIdPago, ppPeriodo and ppImporteAproximado, read by the totals and
            ' generation code, come from this table.
            dgvPeriodosAdeudados.DataSource = entidadesPagos.GetDeUnDato_DataTable(_Dato.IdDato)
            ' Adds the "CheckBox" column at position 0 after binding. Its cells start as Nothing,
            ' which the selection code treats as unticked.
            InsertarColumnaCheckBox(dgvPeriodosAdeudados)

            ' Default first due date is the last day of the current month: any day in March parses
            ' to 1 March, adding a month gives 1 April, and subtracting a day gives 31 March.
            txtPrimerVencimiento.Value = Date.Parse(Now.ToString("1/MM/yyyy"), New Globalization.CultureInfo("es-AR")).AddMonths(1).AddDays(-1)


            Me.CargarColumnasASumar()

            ' Editing an existing promise: the period grid and generation settings are locked, so
            ' only the loaded installments can change.
            If Me.StateForm = Brivitia.Win.StateForm.Modificar Then
                Me.dgvPeriodosAdeudados.Enabled = False
                Me.grbPlanDePago.Enabled = False
                Me.setEnabledGrbConfiguracion(False)

                Me.txtNroCuotas.Text = promesa.CantidadCuotas.ToString
                rabPostal.Checked = (promesa.TipoPromesa = "P")
                rabOnline.Checked = (promesa.TipoPromesa = "O")
                rabDiaFijo.Checked = (promesa.FormaVencimiento = "D")
                rabFinDeMes.Checked = (promesa.FormaVencimiento = "M")
                ' Set after the radio buttons because rabDiaFijo_CheckedChanged overwrites this
                ' date when the check changes; this order keeps the saved value.
                txtPrimerVencimiento.Value = promesa.PrimerVencimiento

                ' Fills the installment grid from the saved detail rows; ImporteCuota is left
                ' empty there and filled by recalcularImporteDeCuota at the end of OnLoad.
                Me.cargarDetalle(promesa.Detalle)

                'Al cargarDetalle ya recalcula el importe total de la promesa, para esto es necesario las fechas de Pagos
                'Entonces deberia cambiar el importe menos la suma de las Cuotas pagas

                If promesa.Estado = "QUEBRADA" Then
                    ' A promise in the QUEBRADA state has its whole promise group disabled.
                    grbPromesaDePago.Enabled = False
                End If

                ' Runs after cargarDetalle, so it sees the loaded rows and their payment dates.
                HabilitarEdicionCuotasNoPagas()

            End If

            ' In Modificar state nothing in the period grid is ticked yet, so every amount lands
            ' in the pending total.
            CalcularTotalesPlanDePagos()

            ' Adjacent rows with the same ImporteCuota text are shown as one merged, centered,
            ' bold cell, so an installment that covers several periods shows its amount once.
            Me.ugvPromesaDePago.DisplayLayout.Bands(0).Columns("ImporteCuota").MergedCellStyle = MergedCellStyle.Always
            Me.ugvPromesaDePago.DisplayLayout.Bands(0).Columns("ImporteCuota").MergedCellEvaluationType = MergedCellEvaluationType.MergeSameText
            Me.ugvPromesaDePago.DisplayLayout.Bands(0).Columns("ImporteCuota").MergedCellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.ugvPromesaDePago.DisplayLayout.Bands(0).Columns("ImporteCuota").MergedCellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.ugvPromesaDePago.DisplayLayout.Bands(0).Columns("ImporteCuota").MergedCellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            ' Fills ImporteCuota for any rows already in the grid, such as those loaded from a
            ' saved promise.
            Me.recalcularImporteDeCuota()
        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Enables or disables, together, every control used to generate installments, including the
    ''' generate button.
    ''' </summary>
    Private Sub setEnabledGrbConfiguracion(ByVal value As Boolean)
        Me.txtNroCuotas.Enabled = value
        Me.grpVencimiento.Enabled = value
        Me.txtPrimerVencimiento.Enabled = value
        Me.grpCalculo.Enabled = value
        Me.txtPromesaPagoPorcCalculoPorMonto.Enabled = value
        Me.btnInsertar.Enabled = value
    End Sub


    ''' <summary>
    ''' Rows whose FechaPago is DBNull keep Cuota and FechaVencimiento editable; paid rows are
    ''' locked. ImporteCuota is read-only on every row because it is computed from the other rows.
    ''' </summary>
    Private Sub HabilitarEdicionCuotasNoPagas()
        Dim rowEnumerator = ugvPromesaDePago.Rows.GetEnumerator

        While rowEnumerator.MoveNext()
            Dim objRow = DirectCast(rowEnumerator.Current, UltraGridRow)
            If IsDBNull(objRow.Cells("FechaPago").Value) Then
                objRow.Cells("Cuota").Activation = Activation.AllowEdit
                objRow.Cells("FechaVencimiento").Activation = Activation.AllowEdit
            Else
                objRow.Cells("Cuota").Activation = Activation.NoEdit
                objRow.Cells("FechaVencimiento").Activation = Activation.NoEdit
            End If
            objRow.Cells("ImporteCuota").Activation = Activation.NoEdit
        End While
    End Sub

    ''' <summary>
    ''' The grid table is created only when the first detail arrives, so an empty list leaves the
    ''' grid without a data source and the period count at 0.
    ''' </summary>
    Private Sub cargarDetalle(ByVal detalle As Generic.List(Of Brivitia.Dominios.Entidades.PromesaDePagoDetalle))
        For Each elemento As Entidades.PromesaDePagoDetalle In detalle
            If ugvPromesaDePago.DataSource Is Nothing Then
                Me.LimpiarGrillaCuotas()
            End If

            'cargo la grilla
            Dim nuevaFila As DataRow = CType(ugvPromesaDePago.DataSource, DataTable).NewRow()

            nuevaFila("Cuota") = Int32.Parse(elemento.NumeroCuota.ToString)
            nuevaFila("Periodo") = elemento.Periodo.ToString
            nuevaFila("ImporteAproximado") = Decimal.Parse(elemento.importe.ToString)
            nuevaFila("FechaVencimiento") = Date.Parse(elemento.FechaCuota.ToString)
            ' A default date marks an unpaid installment; the cell then stays DBNull, which
            ' HabilitarEdicionCuotasNoPagas reads as editable.
            If elemento.FechaPago <> Nothing Then
                nuevaFila("FechaPago") = Date.Parse(elemento.FechaPago.ToString)
            End If
            nuevaFila("Usuario") = elemento.IdUsuario.ToString
            DirectCast(ugvPromesaDePago.DataSource, DataTable).Rows.Add(nuevaFila)
        Next

        ' Each grid row is one period, so this count is the number of periods in the promise.
        Me.txtCantPeriodos.Text = Me.ugvPromesaDePago.Rows.Count.ToString

    End Sub

    ''' <summary>
    ''' Supplies the base form with the promise rules object.
    ''' </summary>
    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Brivitia.Dominios.Reglas.PromesasDePagos
    End Function

    ''' <summary>
    ''' Returns the first problem found as a message. With none, it fills the promise entity from
    ''' the grid and settings and returns the base form's result.
    ''' </summary>
    Protected Overrides Function ValidarDetalle() As String

        Dim listaDetalle As New Generic.List(Of Dominios.Entidades.PromesaDePagoDetalle)

        Dim _Detalle As Dominios.Entidades.PromesaDePagoDetalle

        Dim nroCuota As Integer = 0
        Dim MaxNumeroCuota As Integer = 0

        ' Marks which installment numbers appear in the grid, using the number as the index.
        Dim arrCuotas(1024) As Byte

        If ugvPromesaDePago.Rows.Count > 0 Then
            Dim rowEnumerator = ugvPromesaDePago.Rows.GetEnumerator

            While rowEnumerator.MoveNext()
                Dim objRow = DirectCast(rowEnumerator.Current, UltraGridRow)

                _Detalle = New Dominios.Entidades.PromesaDePagoDetalle
                ' One detail entity is built per grid row, so periods that share an installment
                ' number each keep their own row.
                _Detalle.Periodo = objRow.Cells("Periodo").Value.ToString
                _Detalle.importe = Decimal.Parse(objRow.Cells("ImporteAproximado").Value.ToString)
                _Detalle.NumeroCuota = Short.Parse(objRow.Cells("Cuota").Value.ToString)
                _Detalle.FechaCuota = Date.Parse(objRow.Cells("FechaVencimiento").Value.ToString)

                If objRow.Cells("FechaPago").Value.ToString.Length > 0 Then
                    _Detalle.FechaPago = Date.Parse(objRow.Cells("FechaPago").Value.ToString)
                End If
                _Detalle.IdUsuario = objRow.Cells("Usuario").Value.ToString
                listaDetalle.Add(_Detalle)

                nroCuota = IIf(objRow.Cells("Cuota").Value.ToString = "", 0, objRow.Cells("Cuota").Value.ToString)
                MaxNumeroCuota = IIf(MaxNumeroCuota > nroCuota, MaxNumeroCuota, nroCuota)

                If nroCuota >= 0 Then
                    arrCuotas(nroCuota) = 1
                End If
            End While
        End If

        'Debe iniciar con la coutas nro 1.
        'Las cuotas deben ser establecidas de manera continua.

        For i As Integer = 1 To MaxNumeroCuota
            ' Numbers must run from 1 without gaps up to the highest one. Rows numbered 1, 2 and 4
            ' give a maximum of 4, index 3 is unmarked, and the message names installment 3; rows
            ' numbered only 2 and 3 fail on 1.
            If arrCuotas(i) = 0 Then
                Return "Los numero de cuotas deben ser establecidos en un orden continuo. No se encuentra la cuota nro " & i.ToString() & "."
            End If
        Next

        ' In Unidad mode the cuota box may already have been lowered to the number of ticked
        ' periods. A box that holds no whole number (empty, or letters pasted in) counts as 0.
        Dim nroCuotasConfiguradas As Integer
        Integer.TryParse(Me.txtNroCuotas.Text, nroCuotasConfiguradas)
        If MaxNumeroCuota > nroCuotasConfiguradas Then
            Return "El numero de cuotas asignadas excede el numero de cuotas establecidas en la Configuracion."
        End If

        ' An empty grid leaves the maximum at 0, so the checks above pass and this message is the
        ' one returned.
        If (ugvPromesaDePago.Rows.Count <= 0) Then
            Return "Debe generar una promesa de Pagos antes de Aceptar"
        End If


        ' Each successful validation stamps the current user, also when an existing promise is
        ' modified. Only a new promise gets the current time and the ACTIVA state.
        If Me.StateForm = Brivitia.Win.StateForm.Insertar Then DirectCast(Me._entidad, Dominios.Entidades.PromesaDePago).FechaCreacion = Now
        DirectCast(Me._entidad, Dominios.Entidades.PromesaDePago).IdUsuario = Brivitia.Entidades.Usuario.Actual.Nombre
        DirectCast(Me._entidad, Dominios.Entidades.PromesaDePago).IdDato = DirectCast(Me._entidad, Dominios.Entidades.PromesaDePago).Dato.IdDato
        DirectCast(Me._entidad, Dominios.Entidades.PromesaDePago).PatenteVehiculo = Me.txtPatente.Text
        If Me.StateForm = Brivitia.Win.StateForm.Insertar Then DirectCast(Me._entidad, Dominios.Entidades.PromesaDePago).Estado = "ACTIVA"

        ' The installment count comes from the settings box, while the period count comes from the
        ' number of grid rows.
        DirectCast(Me._entidad, Dominios.Entidades.PromesaDePago).CantidadCuotas = Int16.Parse(Me.txtNroCuotas.Text)
        DirectCast(Me._entidad, Dominios.Entidades.PromesaDePago).CantidadPeriodos = Int16.Parse(Me.ugvPromesaDePago.Rows.Count.ToString)
        DirectCast(Me._entidad, Dominios.Entidades.PromesaDePago).FormaVencimiento = IIf(rabFinDeMes.Checked, "M", "D").ToString
        ' Reads the "ImporteAproximado" summary that CargarColumnasASumar added, which is the sum
        ' of all period amounts in the grid.
        DirectCast(Me._entidad, Dominios.Entidades.PromesaDePago).importeTotal = Decimal.Parse(ugvPromesaDePago.Rows.SummaryValues("ImporteAproximado").Value.ToString)
        DirectCast(Me._entidad, Dominios.Entidades.PromesaDePago).TipoPromesa = IIf(rabPostal.Checked, "P", "O").ToString
        DirectCast(Me._entidad, Dominios.Entidades.PromesaDePago).PrimerVencimiento = txtPrimerVencimiento.Value
        DirectCast(Me._entidad, Dominios.Entidades.PromesaDePago).Detalle = listaDetalle
        ' The base validation runs only after the entity is fully filled, and its result is what
        ' the caller receives.
        Return MyBase.ValidarDetalle()
    End Function

    Protected Overrides Sub LimpiarControles()
        MyBase.LimpiarControles()

    End Sub

#End Region

#Region "Metodos"

    ''' <summary>
    ''' Each generation discards the previous installment grid and rebuilds it from the currently
    ''' ticked periods.
    ''' </summary>
    Private Sub btnInsertar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertar.Click


        Dim resultado As String = ValidarParametrosDeGeneracion()
        If resultado.Length > 0 Then

            MessageBox.Show(resultado, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        Else

            LimpiarGrillaCuotas()

            'Asignacion por Unidad
            If rabUnidad.Checked Then

                ' Also lowers the installment box when there are fewer ticked periods than
                ' installments.
                Dim coeDeCuotas As Double = CalcularCoeficienteDeCuotas()

                Dim fila As DataRow
                Dim filasAgregadas As Int32 = 0
                If (Me.dgvPeriodosAdeudados.Rows.Count > 0) Then

                    For Each fila2 As DataGridViewRow In dgvPeriodosAdeudados.Rows

                        If CType(fila2.Cells("CheckBox").Value, Boolean) Then
                            fila = CType(ugvPromesaDePago.DataSource, DataTable).NewRow()

                            ' Spreads the ticked periods evenly. With 6 ticked and 3 installments
                            ' the factor is 0.5, so rows 0 to 5 get installments 1, 1, 2, 2, 3, 3.
                            fila("Cuota") = Me.CalcularNumeroDeCuota(coeDeCuotas, filasAgregadas)
                            fila("Periodo") = fila2.Cells("ppPeriodo").Value.ToString
                            fila("ImporteAproximado") = Decimal.Parse(fila2.Cells("ppImporteAproximado").Value.ToString)

                            ' The first row takes the first due date; each later row is that date
                            ' plus one month per installment after the first, so rows of
                            ' installment 1 share the first date.
                            If filasAgregadas > 0 Then
                                fila("FechaVencimiento") = Me.txtPrimerVencimiento.Value.AddMonths(Int32.Parse(fila("Cuota").ToString) - 1)
                            Else
                                fila("FechaVencimiento") = Me.txtPrimerVencimiento.Value
                            End If

                            fila("Usuario") = Brivitia.Entidades.Usuario.Actual.Nombre

                            CType(ugvPromesaDePago.DataSource, DataTable).Rows.Add(fila)
                            filasAgregadas += 1
                        End If
                    Next
                End If
                ' ImporteCuota is filled once all rows exist, as the sum of the periods sharing
                ' each installment number.
                Me.recalcularImporteDeCuota()

                '########################################################
                'Se asignan las cuotas al igual al Monto Seleccionado
                'Segun el porcentaje de variacion establecida en la Configuracion <Porc. Monto Total>
            Else
                ' The factor is one plus the configured percentage as a fraction of 100. An
                ' average of 1000.00 with "10" gives 1.10 and a limit of 1100.00; with "5" it
                ' gives 1.05 and a limit of 1050.00.
                Dim montoParaNuevasCuotas As Decimal = Decimal.Multiply(Decimal.Parse(Me.txtPromedio.Text), 1D + Decimal.Parse(Me.txtPromesaPagoPorcCalculoPorMonto.Text) / 100D)

                Dim importeCuota As Decimal = 0
                ' Holds the payment ids of the group being built. InsertarDetallePago walks the
                ' stack newest first, so a group's rows are added in reverse order of ticking.
                Dim pago As Stack(Of Long) = New Stack(Of Long)
                Dim nuevoImporte As Decimal

                If (Me.dgvPeriodosAdeudados.Rows.Count > 0) Then
                    Dim nroCuota As Integer = 1

                    For Each fila As DataGridViewRow In dgvPeriodosAdeudados.Rows
                        If CType(fila.Cells("CheckBox").Value, Boolean) Then
                            nuevoImporte = Decimal.Parse(fila.Cells("ppImporteAproximado").Value.ToString)
                            ' Periods are added to the current installment while the running sum
                            ' stays strictly below the limit. With a limit of 1100 and periods of
                            ' 600, 400 and 300: 600 and 1000 stay below, 1300 does not, so 600 and
                            ' 400 become installment 1 for 1000 and 300 starts installment 2.
                            If Decimal.Add(importeCuota, nuevoImporte) < montoParaNuevasCuotas Then
                                pago.Push(Long.Parse(fila.Cells("ppIdPago").Value.ToString))

                                nroCuota = nroCuota

                                importeCuota = Decimal.Add(importeCuota, nuevoImporte)
                            Else
                                If pago.Count > 0 Then
                                    InsertarDetallePago(pago, nroCuota, importeCuota)

                                    pago.Clear()
                                    importeCuota = nuevoImporte

                                    pago.Push(Long.Parse(fila.Cells("ppIdPago").Value.ToString))

                                Else
                                    pago.Push(Long.Parse(fila.Cells("ppIdPago").Value.ToString))
                                    importeCuota = nuevoImporte

                                    InsertarDetallePago(pago, nroCuota, importeCuota)

                                    pago.Clear()
                                    importeCuota = 0

                                End If

                                nroCuota += 1
                            End If
                        End If
                    Next
                    ' Periods still accumulated after the loop form one more installment. If that
                    ' would exceed the configured count, they join the last installment and its
                    ' amount grows by their sum.
                    If pago.Count > 0 Then
                        If nroCuota <= Int32.Parse(Me.txtNroCuotas.Text) Then
                            InsertarDetallePago(pago, nroCuota, importeCuota)

                        Else
                            'en caso de ser recalculado, se insertan los pagos pendientes afectando la ultima cuota
                            'Y se actualiza el Importe de la Coutas agregando el resto del importe

                            InsertarDetallePago(pago, nroCuota - 1, importeCuota)
                            ActualizarImporteCuotaDetallePago(nroCuota - 1, importeCuota)

                        End If
                    End If
                End If
            End If

        End If
        ' Shows how many periods the new plan covers.
        Me.txtCantPeriodos.Text = Me.ugvPromesaDePago.Rows.Count.ToString

    End Sub

    ''' <summary>
    ''' Adds totalCuota to the ImporteCuota of the first row with that installment number, then
    ''' writes the result to every row with that number. If installment 3 held 1000 and 300 more was
    ''' appended, all of its rows show 1300.
    ''' </summary>
    Private Sub ActualizarImporteCuotaDetallePago(ByVal nroCuota As Integer, ByVal totalCuota As Decimal)

        Dim ImporteTotalCuota As Decimal = Decimal.Zero

        Dim rowEnumerator = ugvPromesaDePago.Rows.GetEnumerator

        While rowEnumerator.MoveNext()
            Dim objRow = DirectCast(rowEnumerator.Current, UltraGridRow)

            If Decimal.Compare(ImporteTotalCuota, Decimal.Zero) = 0 And Int32.Parse(objRow.Cells("Cuota").Value.ToString) = nroCuota Then
                ImporteTotalCuota = Decimal.Add(Decimal.Parse(objRow.Cells("ImporteCuota").Value.ToString), totalCuota)
            End If

            If Int32.Parse(objRow.Cells("Cuota").Value.ToString) = nroCuota Then
                objRow.Cells("ImporteCuota").Value = ImporteTotalCuota
            End If
        End While


    End Sub

    ''' <summary>
    ''' Adds one grid row for each stacked payment id, matched against the period grid, and gives
    ''' each row the installment number and the group total passed in. The due date is the first due
    ''' date plus one month per installment after the first.
    ''' </summary>
    Private Sub InsertarDetallePago(ByVal pila As Stack(Of Long), ByVal nroCuota As Integer, ByVal totalCuota As Decimal)
        Dim fila As DataRow

        ' The Long ids are read as Decimal here, which is why the comparison below uses
        ' Decimal.Compare.
        For Each idPago As Decimal In pila

            For Each fila2 As DataGridViewRow In dgvPeriodosAdeudados.Rows
                If Decimal.Compare(idPago, Long.Parse(fila2.Cells("ppIdPago").Value.ToString)) = 0 Then
                    fila = CType(ugvPromesaDePago.DataSource, DataTable).NewRow()

                    fila("Cuota") = nroCuota
                    fila("Periodo") = fila2.Cells("ppPeriodo").Value.ToString
                    fila("ImporteAproximado") = Decimal.Parse(fila2.Cells("ppImporteAproximado").Value.ToString)
                    fila("ImporteCuota") = totalCuota

                    If nroCuota > 0 Then
                        fila("FechaVencimiento") = Me.txtPrimerVencimiento.Value.AddMonths(Int32.Parse(fila("Cuota").ToString) - 1)
                    Else
                        fila("FechaVencimiento") = Me.txtPrimerVencimiento.Value
                    End If

                    fila("Usuario") = Brivitia.Entidades.Usuario.Actual.Nombre

                    CType(ugvPromesaDePago.DataSource, DataTable).Rows.Add(fila)
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Two passes: the first sums ImporteAproximado per installment number, and the second writes
    ''' each sum into ImporteCuota on every row with that number. Rows (1, 500), (1, 300) and (2,
    ''' 700) give 800 on both rows of 1 and 700 on the row of 2.
    ''' </summary>
    Private Sub recalcularImporteDeCuota()
        Dim ImporteTotalCuota As Decimal = 0

        Dim dic As Dictionary(Of Integer, Decimal) = New Dictionary(Of Integer, Decimal)

        Dim rowEnumerator = ugvPromesaDePago.Rows.GetEnumerator

        While rowEnumerator.MoveNext()
            Dim objRow = DirectCast(rowEnumerator.Current, UltraGridRow)

            If dic.ContainsKey(CType(objRow.Cells("Cuota").Value, Int32)) Then
                ImporteTotalCuota = dic.Item(CType(objRow.Cells("Cuota").Value, Int32))

                ' The entry is removed and re-added with the new running sum.
                dic.Remove(CType(objRow.Cells("Cuota").Value, Int32))
                dic.Add(CType(objRow.Cells("Cuota").Value, Int32), Decimal.Add(ImporteTotalCuota, Decimal.Parse(objRow.Cells("ImporteAproximado").Value.ToString)))
            Else
                dic.Add(CType(objRow.Cells("Cuota").Value, Int32), Decimal.Parse(objRow.Cells("ImporteAproximado").Value.ToString))
            End If

        End While

        Dim rowEnumerator2 = ugvPromesaDePago.Rows.GetEnumerator

        While rowEnumerator2.MoveNext()
            Dim objRow = DirectCast(rowEnumerator2.Current, UltraGridRow)

            objRow.Cells("ImporteCuota").Value = dic.Item(CType(objRow.Cells("Cuota").Value, Int32))
        End While

    End Sub

    ''' <summary>
    ''' Ticked periods add to the selected total and unticked ones, including cells still Nothing,
    ''' to the pending total. The average divides the selected total by the installment count, which
    ''' falls back to 1 when the box is not numeric or is below 1. Ticked amounts of 1200 and 800
    ''' with 4 installments give 2000.00 selected and 500.00 average.
    ''' </summary>
    Private Sub CalcularTotalesPlanDePagos()

        Dim sumSel As Double = 0
        Dim sumNoSel As Double = 0
        Dim cantSel As Int32 = 0

        For Each fila As DataGridViewRow In Me.dgvPeriodosAdeudados.Rows
            If (fila.Cells("CheckBox").Value IsNot Nothing) Then
                If (Boolean.Parse(fila.Cells("CheckBox").Value.ToString)) Then
                    sumSel += Double.Parse(fila.Cells("ppImporteAproximado").Value.ToString)
                    cantSel = cantSel + 1
                Else
                    sumNoSel += Double.Parse(fila.Cells("ppImporteAproximado").Value.ToString)
                End If

            Else
                sumNoSel += Double.Parse(fila.Cells("ppImporteAproximado").Value.ToString)
            End If
        Next

        Dim nroCuota As Double = 1
        If IsNumeric(Me.txtNroCuotas.Text) Then
            nroCuota = Double.Parse(Me.txtNroCuotas.Text)
            If nroCuota < 1 Then
                nroCuota = 1
            End If
        End If

        Me.txtSeleccionado.Text = sumSel.ToString("0.00")
        Me.txtPendiente.Text = sumNoSel.ToString("0.00")
        Me.txtPromedio.Text = (sumSel / nroCuota).ToString("0.00")

        Me.txtRegistrosSeleccionados.Text = cantSel.ToString

    End Sub

    ''' <summary>
    ''' The Count check adds the sum summary only once. Its key "ImporteAproximado" is what
    ''' ValidarDetalle reads to get the promise total.
    ''' </summary>
    Private Sub CargarColumnasASumar()
        If Me.ugvPromesaDePago.DisplayLayout.Bands(0).Summaries.Count = 0 Then
            Me.ugvPromesaDePago.DisplayLayout.Override.SummaryDisplayArea = SummaryDisplayAreas.BottomFixed
            Me.ugvPromesaDePago.DisplayLayout.Override.SummaryValueAppearance.BackColor = Drawing.Color.DarkSeaGreen

            Dim colImporteAproximado As UltraGridColumn = Me.ugvPromesaDePago.DisplayLayout.Bands(0).Columns("ImporteAproximado")
            Dim sumImporteAproximado As SummarySettings = Me.ugvPromesaDePago.DisplayLayout.Bands(0).Summaries.Add("ImporteAproximado", SummaryType.Sum, colImporteAproximado)

            sumImporteAproximado.DisplayFormat = "{0:c}"
            sumImporteAproximado.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.ugvPromesaDePago.DisplayLayout.Bands(0).SummaryFooterCaption = "Importe Total:"
        End If
    End Sub

    ''' <summary>
    ''' The column name "CheckBox" is the key every selection check in the form reads.
    ''' </summary>
    Private Sub InsertarColumnaCheckBox(ByVal dgv As Brivitia.Controles.DataGridView)
        Dim colChkBox As DataGridViewCheckBoxColumn = New DataGridViewCheckBoxColumn()
        colChkBox.HeaderText = ""
        colChkBox.Name = "CheckBox"
        colChkBox.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        colChkBox.FlatStyle = FlatStyle.Standard
        colChkBox.CellTemplate = New DataGridViewCheckBoxCell()
        colChkBox.CellTemplate.Style.BackColor = Drawing.Color.Beige
        dgv.Columns.Insert(0, colChkBox)
    End Sub

    ''' <summary>
    ''' Returns an empty string when generation may go ahead, otherwise the message btnInsertar
    ''' shows.
    ''' </summary>
    Private Function ValidarParametrosDeGeneracion() As String

        Dim Msg As String = ""
        ' An empty box, one that holds no whole number (letters pasted in) or a number below 1
        ' produces the message.
        Dim nroCuotas As Int32
        If Not Int32.TryParse(Me.txtNroCuotas.Text, nroCuotas) OrElse nroCuotas <= 0 Then
            Msg = "Debe establecer un nro de cuotas para generar la Promesa De Pago."
            Return Msg
        End If

        Return Msg
    End Function

    ''' <summary>
    ''' Replaces the grid's data source with a new empty table whose column names and types are the
    ''' ones cargarDetalle, generation and validation use by name.
    ''' </summary>
    Private Sub LimpiarGrillaCuotas()

        Dim tabla As New DataTable

        With tabla
            .Columns.Add("Cuota", GetType(Int32))
            .Columns.Add("Periodo", GetType(String))
            .Columns.Add("ImporteAproximado", GetType(Decimal))
            .Columns.Add("ImporteCuota", GetType(Decimal))
            .Columns.Add("FechaVencimiento", GetType(Date))
            .Columns.Add("FechaPago", GetType(DateTime))
            .Columns.Add("Usuario", GetType(String))
        End With

        ugvPromesaDePago.DataSource = tabla
        txtCantPeriodos.Text = ""
    End Sub

    ''' <summary>
    ''' Truncates the row position times the factor and adds 1, so numbering starts at 1. With a
    ''' factor of 0.5, position 3 gives 1.5, which truncates to 1, so installment 2.
    ''' </summary>
    Private Function CalcularNumeroDeCuota(ByVal coe As Double, ByVal nro As Integer) As Int32
        Return Int32.Parse(Math.Truncate(nro * coe).ToString) + 1
    End Function

    ''' <summary>
    ''' Compares the installment count with the number of ticked periods. More installments than
    ''' periods (5 against 3) lowers the box to 3 and returns 1, so each period is its own
    ''' installment; otherwise the factor is installments over periods, such as 2 over 4 giving 0.5.
    ''' </summary>
    Private Function CalcularCoeficienteDeCuotas() As Double
        Dim coeficiente As Double = 1
        Dim cntChequeados As Double = 0

        'Cantidad de Periodos Seleccionados
        If (Me.dgvPeriodosAdeudados.Rows.Count > 0) Then
            For Each fila As DataGridViewRow In dgvPeriodosAdeudados.Rows
                If CType(fila.Cells("CheckBox").Value, Boolean) Then
                    cntChequeados = cntChequeados + 1
                End If
            Next
        End If

        'cantidad de Cuotas a pagar

        Dim cntCuotas As Double = Double.Parse(Me.txtNroCuotas.Text)

        If cntCuotas > cntChequeados Then
            Me.txtNroCuotas.Text = cntChequeados.ToString
            coeficiente = 1

        Else
            coeficiente = cntCuotas / cntChequeados
        End If

        Return coeficiente
    End Function
#End Region

#Region "Eventos"


    ''' <summary>
    ''' HayError comes from the base form; the form closes only when it is False.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Not HayError Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' A fixed day starts from today; month-end uses the last day of the current month, as in
    ''' OnLoad.
    ''' </summary>
    Private Sub rabDiaFijo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rabDiaFijo.CheckedChanged
        If rabDiaFijo.Checked Then
            txtPrimerVencimiento.Value = Now
        Else
            txtPrimerVencimiento.Value = Date.Parse(Now.ToString("1/MM/yyyy"), New Globalization.CultureInfo("es-AR")).AddMonths(1).AddDays(-1)
        End If
    End Sub

    ''' <summary>
    ''' After any cell edit, such as moving a period to another installment number, the installment
    ''' totals and their merged display are recomputed.
    ''' </summary>
    Private Sub ugvPromesaDePago_AfterExitEditMode(ByVal sender As Object, ByVal e As System.EventArgs) Handles ugvPromesaDePago.AfterExitEditMode
        Me.recalcularImporteDeCuota()
    End Sub

    Private Sub ugvPromesaDePago_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles ugvPromesaDePago.CellChange

    End Sub

    ''' <summary>
    ''' Ticks or unticks every period, then refreshes the totals once instead of per row.
    ''' </summary>
    Private Sub chbTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTodos.CheckedChanged
        Me.Cursor = Cursors.WaitCursor

        For Each fila As DataGridViewRow In dgvPeriodosAdeudados.Rows
            fila.Cells("CheckBox").Value = Me.chbTodos.Checked
        Next

        Me.CalcularTotalesPlanDePagos()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub dgvPeriodosAdeudados_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPeriodosAdeudados.CellContentClick
        ' Commits the pending checkbox edit so the totals below read the new tick rather than the
        ' previous value.
        dgvPeriodosAdeudados.EndEdit()


        If (Me.dgvPeriodosAdeudados.CurrentCell IsNot Nothing) Then
            ' Totals are refreshed only when the click landed in the CheckBox column.
            If ((Not Me.dgvPeriodosAdeudados.CurrentCell.ColumnIndex = -1) And Me.dgvPeriodosAdeudados.Columns(Me.dgvPeriodosAdeudados.CurrentCell.ColumnIndex).Name = "CheckBox") Then
                Me.CalcularTotalesPlanDePagos()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Leaving the installment box refreshes the average, which amount-based generation reads from
    ''' txtPromedio.
    ''' </summary>
    Private Sub txtNroCuotas_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNroCuotas.LostFocus
        Me.CalcularTotalesPlanDePagos()
    End Sub

    ''' <summary>
    ''' The percentage box is enabled only in amount mode, the one mode that reads it.
    ''' </summary>
    Private Sub rabUnidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rabUnidad.CheckedChanged
        Me.txtPromesaPagoPorcCalculoPorMonto.Enabled = False
    End Sub

    Private Sub rabMonto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rabMonto.CheckedChanged
        Me.txtPromesaPagoPorcCalculoPorMonto.Enabled = True
    End Sub

#End Region

End Class
End Namespace

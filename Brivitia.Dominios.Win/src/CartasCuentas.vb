Imports Brivitia.Dominios.Reglas
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Entidades
Imports Infragistics.Win.UltraWinGrid
Imports System.Text
Imports Microsoft.Reporting.WinForms
Imports Brivitia.Entidades.Extensiones

Namespace Brivitia.Dominios.Win
''' <summary>
''' Screen that lists accounts by filter and lets staff tick them. It emits letters for each tax
''' type, records each sending and shows the letters in a report viewer.
''' </summary>
Public Class CartasCuentas
    ''' <summary>
    ''' Only CargarValoresIniciales reads this field, and it tests for Nothing first, so the field
    ''' can stay Nothing for the life of the form.
    ''' </summary>
    Private _dt As DataTable
    ''' <summary>
    ''' Created at the start of OnLoad and used only there, to fill the tax-type and municipality
    ''' combos before anything reads their SelectedValue.
    ''' </summary>
    Private _publicos As Publicos
    ''' <summary>
    ''' Starts True so that SelectedIndexChanged events raised while OnLoad fills and selects the
    ''' tax-type combo do nothing. OnLoad sets it False as its very last step, and no other code
    ''' changes it.
    ''' </summary>
    Private _estaCargando As Boolean = True

    ''' <summary>
    ''' Load order matters. Tax types and municipalities must be filled before CargaComboCartas
    ''' reads both combos.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The base call raises the form's Load event, so any Load handler runs before the combos
        ' below are filled and cannot rely on them.
        MyBase.OnLoad(e)

        _publicos = New Publicos
        ' Every method of the form turns this combo's SelectedValue into an Integer with
        ' Integer.Parse, so the items placed here must carry integer type ids as their values. A
        ' non-numeric value or no selection makes each of those calls throw.
        _publicos.CargaComboTipoImpuesto(Me.cmbTipoCuenta)
        ' Setting the index fires SelectedIndexChanged. _estaCargando stops that handler from
        ' calling CargaComboCartas while the municipality combo is still empty.
        Me.cmbTipoCuenta.SelectedIndex = 2

        ' CargaComboCartas, Buscar and every emission parse this combo's SelectedValue as the
        ' municipality id. CargaComboCartas looks the municipality up even for types that never
        ' use it, so the combo must have a selected item before the next call.
        _publicos.CargaComboMunicipiosParaCuentas(Me.cmbLocalidades)

        ' The type-change handler was skipped above, so the letter list for the initial type is
        ' loaded here directly. Because that handler did not run, the filter captions and the
        ' Inmobiliario group keep the state they had before the form loaded.
        Me.CargaComboCartas()

        ' The selected text itself is what goes to the queries.
        Me.cmbEnvio.Items.Insert(0, "TODAS")
        Me.cmbEnvio.Items.Insert(1, "SI")
        Me.cmbEnvio.Items.Insert(2, "NO")
        ' Index 0 starts every session on "TODAS", which is the text the first search sends.
        Me.cmbEnvio.SelectedIndex = 0

        ' The five comparison operators, kept in ascending order. Binding the list as DataSource
        ' makes the combo's Text return the operator string itself, for example ">=".
        Dim opciones As New ArrayList
        ' Each Insert uses the current count as its index, so these calls behave like Add and keep
        ' the order as written.
        opciones.Insert(0, "<")
        opciones.Insert(1, "<=")
        opciones.Insert(2, "=")
        opciones.Insert(3, ">=")
        opciones.Insert(4, ">")

        ' Buscar joins the chosen operator text to the amount.
        cmbFiltrosPeriodos.DataSource = opciones

        ' Runs while _estaCargando is still True. Its check-box resets raise their handlers only
        ' for boxes whose state actually changes, so on a fresh form most of them do nothing.
        CargarValoresIniciales()

        ' From here on, a tax-type change reloads the letter combo and relabels the Cuenta and
        ' Titular filters.
        _estaCargando = False
    End Sub

    ''' <summary>
    ''' Checks the letter type and the two text filters, runs the search, and ends with either a
    ''' filled grid or an information message when nothing matched.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try

            ' Buscar sends cmbTipoCarta.Text to every query, so a search with no letter chosen is
            ' refused here rather than sending empty text.
            If Me.cmbTipoCarta.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar un Tipo de Carta", Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.cmbTipoCarta.Focus()
                Exit Sub
            End If

            ' An enabled text box is how a filter is marked active. The check box handlers keep
            ' the two in step.
            If Me.txtTitular.Enabled And Me.txtTitular.Text = "" Then
                MessageBox.Show("ATENCION: Atención activo filtro de Titular, ingrese un texto.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Buscar parses this text with Int64.Parse. Text that is not a whole number therefore
            ' throws there and is reported by the Catch below, not by this message.
            If Me.txtCuenta.Enabled And Me.txtCuenta.Text = "" Then
                MessageBox.Show("ATENCION: Atención activo filtro de Cuenta, ingrese un texto.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Set before Buscar so the wait cursor shows during the queries and, for type 1,
            ' during the per-row debt lookups. The Finally block restores it on every path.
            Cursor = Cursors.WaitCursor
            Buscar()
            ' Enabled after the first search whatever its result, and nothing in the form disables
            ' it again.
            chkExpandAll.Enabled = True

            ' The cursor is reset before the message so it does not keep spinning behind the
            ' dialog.
            If Me.ugDetalle.Rows.Count = 0 Then
                Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            ' Parse failures, lookup errors and query errors from Buscar all end here. The grid
            ' keeps whatever Buscar had bound before the error.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbSalir.Click
        ' Closing records nothing. Ticks only reach the database through the emission methods.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets every row's Check to match the box. Nothing is recorded until emission.
    ''' </summary>
    Private Sub chbTodos_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbTodos.CheckedChanged
        ' Each change walks every top-level row, so on a large result the wait cursor stays for
        ' the whole pass.
        Cursor = Cursors.WaitCursor
        Dim ddr As RowEnumerator = Me.ugDetalle.Rows.GetEnumerator

        While ddr.MoveNext
            ' Writes the box's state into every row and overwrites individual ticks. The emission
            ' loops later read these values back as text through Boolean.Parse.
            ddr.Current.Cells("Check").Value = Me.chbTodos.Checked
        End While
        Cursor = Cursors.Default
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            ' Resets the filters and empties the grid's table. The tax type, municipality and
            ' letter combos keep their selections.
            Me.CargarValoresIniciales()
        Catch ex As Exception
            ' An error from the reset, such as a grid source that is not a DataTable, is shown as
            ' a message and the form stays open.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' This runs because KeyPreview is on, so F5 works from any control.
    ''' </summary>
    Private Sub Cartas_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Fires on key release. The toolbar handler is called directly with tsbRefrescar as
        ' sender, so F5 and the button share one code path and one error message.
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New EventArgs)
        End If
    End Sub

    Private Sub tsbEmitirCartas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEmitirCartas.Click
        Try
            ' The emission opens the dates dialog and then the report viewer modally, so the wait
            ' cursor stays until both are closed and Finally restores it.
            Cursor = Cursors.WaitCursor
            ' Errors from the Cementerio, Tasa and generic paths reach the Catch below, while the
            ' Inmobiliario path shows its own. An error raised after a sending was recorded does
            ' not undo that record.
            EmitirCartas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub chbFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbFecha.CheckedChanged
        ' Buscar reads the pickers only while this box is checked. When it is unchecked, both
        ' dates go to the query as the default Date value.
        Me.dtpFechaDesde.Enabled = Me.chbFecha.Checked
        Me.dtpFechaHasta.Enabled = Me.chbFecha.Checked

        ' Enabling the date range resets both ends to today.
        If Me.chbFecha.Checked Then
            ' Date.Now carries the time of day, and Buscar passes the picker values unchanged. The
            ' range therefore ends at the moment the box was checked unless the user edits it.
            Me.dtpFechaDesde.Value = Date.Now
            Me.dtpFechaHasta.Value = Date.Now
        End If

        ' Focus is requested even when unchecking. A disabled picker cannot take focus, so in that
        ' case the call has no effect.
        Me.dtpFechaDesde.Focus()
    End Sub

    Private Sub chbRebeldia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbRebeldia.CheckedChanged
        Try
            ' Buscar and btnConsultar_Click test the enabled state of txtCuenta, not this box's
            ' Checked value. The box's caption switches between Cuenta and Partida with the tax
            ' type, but the same text box feeds both.
            Me.txtCuenta.Enabled = Me.chbRebeldia.Checked

            If Not Me.chbRebeldia.Checked Then
                ' Emptying the text on uncheck means a later recheck starts blank.
                ' btnConsultar_Click then rejects the search until a value is typed.
                Me.txtCuenta.Text = ""
            End If

            Me.txtCuenta.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub chbInfractor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbInfractor.CheckedChanged
        Try
            ' As with the account filter, txtTitular.Enabled is the flag Buscar reads. The caption
            ' becomes Contribuyente for the Inmobiliario type, and the same text still goes to the
            ' query as titular.
            Me.txtTitular.Enabled = Me.chbInfractor.Checked

            If Not Me.chbInfractor.Checked Then
                ' Cleared so the query receives an empty titular string once the filter is turned
                ' off.
                Me.txtTitular.Text = ""
            End If

            Me.txtTitular.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The grid raises this event when it is bound to a data source. Each search therefore
    ''' reapplies these layout settings before ConfigurarGrilla shows and sizes the columns.
    ''' </summary>
    Private Sub ugDetalle_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        e.Layout.Override.SpecialRowSeparator = CType(32, SpecialRowSeparator)
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = System.Drawing.Color.FromArgb(&HDA, &HD9, &HF1)
        e.Layout.Override.SpecialRowSeparatorHeight = 6
        e.Layout.Override.BorderStyleSpecialRowSeparator = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        e.Layout.ViewStyle = CType(0, Infragistics.Win.UltraWinGrid.ViewStyle)
        ' OutlookGroupBy adds a group-by area where users can drag column headers to group rows.
        ' While rows are grouped, the top level of Rows holds the group rows.
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy

        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
    End Sub

    Private Sub chkExpandAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        ' ExpandAll and CollapseAll with True also act on descendants, so nested and grouped rows
        ' open or close together with their parents.
        If Me.chkExpandAll.Checked Then
            Me.ugDetalle.Rows.ExpandAll(True)
        Else
            Me.ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    Private Sub cmbTipoCuenta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoCuenta.SelectedIndexChanged
        Try
            ' Skipped during load. Later, a type change reloads the letter list and relabels the
            ' filters. Index 0 and 2 use Cuenta and Titular. Index 1 uses Partida and
            ' Contribuyente and enables the Inmobiliario filters.
            If Not _estaCargando Then
                ' Rebinding cmbTipoCarta replaces its items. The letter chosen for the previous
                ' type is dropped, and the first letter of the new list becomes selected when that
                ' list is not empty.
                CargaComboCartas()
                If Me.cmbTipoCuenta.SelectedIndex = 0 Or Me.cmbTipoCuenta.SelectedIndex = 2 Then
                    Me.chbRebeldia.Text = "Cuenta"
                    Me.chbInfractor.Text = "Titular"
                    ' Buscar sends the debt, locality and CUIT filters only to the Inmobiliario
                    ' query, so for the other types those filters do not change the results.
                    Me.grbInmobiliario.Enabled = False
                ElseIf Me.cmbTipoCuenta.SelectedIndex = 1 Then
                    Me.chbRebeldia.Text = "Partida"
                    Me.chbInfractor.Text = "Contribuyente"
                    Me.grbInmobiliario.Enabled = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Turns the debt filter on or off as a pair of controls, the operator and the amount.
    ''' </summary>
    Private Sub chbDeuda_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbDeuda.CheckedChanged
        Try
            ' Both controls follow the box. Buscar builds the debt filter only while the box is
            ' checked, joining whatever the operator combo shows with the amount text.
            Me.txtDeuda.Enabled = Me.chbDeuda.Checked
            Me.cmbFiltrosPeriodos.Enabled = Me.chbDeuda.Checked
            If Not Me.chbDeuda.Checked Then
                Me.txtDeuda.Text = ""
                ' Clears the operator so an unchecked filter keeps no old choice.
                Me.cmbFiltrosPeriodos.SelectedIndex = -1
            End If
            ' The amount box gets focus whether the filter was turned on or off.
            Me.txtDeuda.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub chbLocalidad_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbLocalidad.CheckedChanged
        Try
            ' Unlike the account and titular filters, this filter's active state is the box's
            ' Checked value. Buscar tests that value before it copies the text.
            Me.txtLocalidad.Enabled = Me.chbLocalidad.Checked

            If Not Me.chbLocalidad.Checked Then
                Me.txtLocalidad.Text = ""
            End If

            Me.txtLocalidad.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Works like the locality filter, but for the CUIT text.
    ''' </summary>
    Private Sub chbCUIT_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbCUIT.CheckedChanged
        Try
            ' The CUIT text is sent as typed, and its format is not checked.
            Me.txtCUIT.Enabled = Me.chbCUIT.Checked

            If Not Me.chbCUIT.Checked Then
                Me.txtCUIT.Text = ""
            End If

            Me.txtCUIT.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Fixed Spanish day names keep the letter date independent of the machine's culture. The empty
    ''' branch is not reached by a defined DayOfWeek.
    ''' </summary>
    Private Function NombreDia(ByVal dia As DayOfWeek) As String
        Select Case dia
            Case DayOfWeek.Sunday
                Return "Domingo"
            Case DayOfWeek.Monday
                Return "Lunes"
            Case DayOfWeek.Tuesday
                Return "Martes"
            Case DayOfWeek.Wednesday
                Return "Miercoles"
            Case DayOfWeek.Thursday
                Return "Jueves"
            Case DayOfWeek.Friday
                Return "Viernes"
            Case DayOfWeek.Saturday
                Return "Sabado"
            Case Else
                Return ""
        End Select
    End Function

#Region "Metodos privados"
    ''' <summary>
    ''' Gathers the active filters, chooses the query by the tax type's id and flags, and binds the
    ''' result to the grid. It then rebuilds the Deuda footer and the visible columns, fills Deuda
    ''' for type 1 and clears the ticks. It runs from the search button and again after each
    ''' emission, so it always rereads the current filter controls.
    ''' </summary>
    Private Sub Buscar()
        ' Left as Nothing, a Date holds its default value, which is what the queries receive when
        ' the date filter is off.
        Dim fechaD As Date = Nothing
        Dim fechaH As Date = Nothing
        ' Zero stands for no account filter. That happens when the box is off, and also when it is
        ' on with empty text. btnConsultar_Click refuses the second case, but the emission paths
        ' call Buscar without that check.
        Dim cuenta As Long = 0
        Dim titular As String = String.Empty
        ' Empty text is the inactive value for every text filter sent to the queries.
        Dim deuda As String = String.Empty
        Dim localidad As String = String.Empty
        Dim cuit As String = String.Empty

        Dim tipoImpuesto As Dominios.Entidades.TipoImpuesto
        ' The type is looked up from the combo's value. ConfigurarGrilla repeats the same lookup
        ' later in this search, so both see the same type as long as the combo does not change in
        ' between.
        tipoImpuesto = New Dominios.Reglas.TiposImpuestos().GetUno(Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString()))

        ' Both picker values are taken whole, including the time of day.
        If Me.chbFecha.Checked Then
            fechaD = Me.dtpFechaDesde.Value
            fechaH = Me.dtpFechaHasta.Value
        End If

        If Me.txtCuenta.Enabled Then
            If Me.txtCuenta.Text <> "" Then
                ' Int64.Parse accepts only an integer, so "12a" throws FormatException.
                ' btnConsultar_Click shows that error, or an emission handler shows it when Buscar
                ' runs after a sending.
                cuenta = Int64.Parse(Me.txtCuenta.Text)
            End If
        End If

        If Me.txtTitular.Enabled Then
            ' Sent as typed, with no trimming, so leading or trailing spaces reach the query.
            titular = Me.txtTitular.Text
        End If

        If Me.chbDeuda.Checked Then
            ' The operator and amount go as one string, for example ">= 1500". An unchecked filter
            ' sends an empty string.
            deuda = String.Concat(Me.cmbFiltrosPeriodos.Text, " ", Me.txtDeuda.Text)
        End If

        If Me.chbLocalidad.Checked Then
            localidad = Me.txtLocalidad.Text
        End If

        If Me.chbCUIT.Checked Then
            cuit = Me.txtCUIT.Text
        End If
        ' This local hides the field of the same name, so a search does not set the field.
        Dim _dt As DataTable

        ' Both rule objects are created on every search, even though only one query runs.
        Dim cue As New Cuentas
        Dim inm As New Reglas.Inmobiliario


        ' Order matters here. Types 1 and 3, and any type with CartaGenerica, take the accounts
        ' query before the Inmobiliario and EsGenerico branches are tried. When no branch matches,
        ' the grid is bound to Nothing.
        If tipoImpuesto.IdTipoImpuesto = 1 Or tipoImpuesto.IdTipoImpuesto = 3 Or tipoImpuesto.CartaGenerica Then
            ' cuenta is narrowed to Integer here, so an account number above Integer.MaxValue
            ' throws an OverflowException. The Inmobiliario query takes the Long.
            _dt = cue.ConsultarCuentasCartas(fechaD, fechaH, CType(cuenta, Integer), Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString()), Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString()), CType(titular, String), Me.cmbEnvio.Text, Me.cmbTipoCarta.Text)

        ElseIf tipoImpuesto.IdTipoImpuesto = 2 Then
            ' Localidad and CUIT are read from the text boxes directly. Their check boxes empty
            ' the text when unchecked, so an unchecked filter sends an empty string.
            _dt = inm.ConsultarInmobiliarioCartas(fechaD, fechaH, cuenta, Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString()), Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString()), CType(titular, String), Me.cmbEnvio.Text, CType(deuda, String), CType(Me.txtLocalidad.Text, String), CType(Me.txtCUIT.Text, String), Me.cmbTipoCarta.Text)
        ElseIf tipoImpuesto.EsGenerico Then
            ' Generic types reach this query only when they are not id 1, 2 or 3 and do not have
            ' CartaGenerica. Like the accounts query, it narrows the account number to Integer.
            _dt = cue.ConsultarCuentasGenericasCartas(fechaD, fechaH, CType(cuenta, Integer), Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString()), Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString()), CType(titular, String), Me.cmbEnvio.Text, Me.cmbTipoCarta.Text)
        End If

        ' Binding raises the grid's InitializeLayout handler before the footer and columns below
        ' are set.
        Me.ugDetalle.DataSource = _dt
        ' The summary is rebuilt on the new band before ConfigurarGrilla decides which columns to
        ' show. Both steps need the table to contain Deuda.
        Me.CargarColumnasASumar()
        Me.ConfigurarGrilla()
        ' Counts only the grid's top-level rows, the same count btnConsultar_Click tests for its
        ' no-results message.
        tslInfo.Text = Me.ugDetalle.Rows.Count.ToString & " Registros"

        ' Only type 1 computes Deuda here, with one GetTotalDeuda call per grid row. Every type
        ' resets Check to False, so selections are also cleared after each emission.
        If tipoImpuesto.IdTipoImpuesto = 1 Then
            ' Only top-level rows are walked, and each one triggers its own debt query. A result
            ' of 200 accounts therefore makes 200 GetTotalDeuda calls before the grid is ready.
            Dim ddr As RowEnumerator = Me.ugDetalle.Rows.GetEnumerator
            While ddr.MoveNext
                ddr.Current.Cells("Check").Value = False

                Dim _dtDeuda As New DataTable()
                Dim bo As New Deudas()
                ' The row must hold Cuenta, IdTipoImpuesto and IdMunicipio as numeric text. An
                ' empty cell makes these Parse calls throw and stops the search partway, and the
                ' earlier rows keep their computed Deuda.
                _dtDeuda = bo.GetTotalDeuda(Int64.Parse(ddr.Current.Cells("Cuenta").Value.ToString()), Integer.Parse(ddr.Current.Cells("IdTipoImpuesto").Value.ToString()), Integer.Parse(ddr.Current.Cells("IdMunicipio").Value.ToString()))
                ' Starts at zero for each account, so totals never carry over between rows.
                Dim deudaTotal As Decimal = Decimal.Parse("0")
                For Each row As DataRow In _dtDeuda.Rows
                    ' The due dates come from the first row only, so all periods of the account
                    ' use one tier. The first update date today has not passed picks the Importe
                    ' column. If today is after Actualizacion1 but not after Actualizacion2, every
                    ' period adds its Importe2.
                    If Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion1").ToString) Then
                        ' Tiers 1 to 4 are parsed without an emptiness check, so an empty
                        ' Actualizacion1 to Actualizacion4 that is reached makes Date.Parse throw.
                        deudaTotal += Decimal.Parse(row.Item("Importe1").ToString)
                    ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion2").ToString) Then
                        deudaTotal += Decimal.Parse(row.Item("Importe2").ToString)
                    ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion3").ToString) Then
                        deudaTotal += Decimal.Parse(row.Item("Importe3").ToString)
                    ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion4").ToString) Then
                        deudaTotal += Decimal.Parse(row.Item("Importe4").ToString)
                    ElseIf Not String.IsNullOrEmpty(_dtDeuda.Rows(0)("Actualizacion5").ToString) AndAlso Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion5").ToString) Then
                        deudaTotal += Decimal.Parse(row.Item("Importe5").ToString)
                    ElseIf Not String.IsNullOrEmpty(_dtDeuda.Rows(0)("Actualizacion6").ToString) AndAlso Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion6").ToString) Then
                        deudaTotal += Decimal.Parse(row.Item("Importe6").ToString)
                    ElseIf Not String.IsNullOrEmpty(_dtDeuda.Rows(0)("Actualizacion7").ToString) AndAlso Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion7").ToString) Then
                        deudaTotal += Decimal.Parse(row.Item("Importe7").ToString)
                    ElseIf Not String.IsNullOrEmpty(_dtDeuda.Rows(0)("Actualizacion8").ToString) AndAlso Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion8").ToString) Then
                        deudaTotal += Decimal.Parse(row.Item("Importe8").ToString)
                    ElseIf Not String.IsNullOrEmpty(_dtDeuda.Rows(0)("Actualizacion9").ToString) AndAlso Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion9").ToString) Then
                        deudaTotal += Decimal.Parse(row.Item("Importe9").ToString)
                    ElseIf Not String.IsNullOrEmpty(_dtDeuda.Rows(0)("Actualizacion10").ToString) AndAlso Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion10").ToString) Then
                        deudaTotal += Decimal.Parse(row.Item("Importe10").ToString)
                    ElseIf Not String.IsNullOrEmpty(_dtDeuda.Rows(0)("Actualizacion11").ToString) AndAlso Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion11").ToString) Then
                        deudaTotal += Decimal.Parse(row.Item("Importe11").ToString)
                    ElseIf Not String.IsNullOrEmpty(row.Item("Importe12").ToString) Then
                        deudaTotal += Decimal.Parse(row.Item("Importe12").ToString)

                    End If

                    ' This is set on every pass, so the cell ends with the account's full total.
                    ' An account with no debt rows keeps the value the query returned.
                    ddr.Current.Cells("Deuda").Value = deudaTotal
                Next
            End While
        ElseIf (tipoImpuesto.IdTipoImpuesto = 2 Or tipoImpuesto.IdTipoImpuesto = 3 Or tipoImpuesto.EsGenerico Or tipoImpuesto.CartaGenerica) Then
            ' For the other known types, the Deuda returned by the query is kept and only the
            ' ticks are cleared.
            Dim ddr As RowEnumerator = Me.ugDetalle.Rows.GetEnumerator
            While ddr.MoveNext
                ddr.Current.Cells("Check").Value = False
            End While
        End If

        ' Select all is offered only when there is at least one row to tick.
        If Me.ugDetalle.Rows.Count > 0 Then
            Me.chbTodos.Enabled = True
        Else
            Me.chbTodos.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The bound table must have Check, Cuenta, Nombre, Calle, Localidad, Deuda, NomCatastral,
    ''' Calle2 and Localidad2, since each is looked up by key.
    ''' </summary>
    Private Sub ArmaFormatoGrillaParaCuentas()
        ' ConfigurarGrilla has already hidden every column before calling this, so this pass
        ' repeats that step. Either way, the method ends with only the listed columns visible.
        Dim c As ColumnEnumerator = Me.ugDetalle.DisplayLayout.Bands(0).Columns.GetEnumerator
        While c.MoveNext
            c.Current.Hidden = True
        End While

        With Me.ugDetalle.DisplayLayout.Bands(0)
            ' Visible positions are fixed only for Check, Cuenta, Nombre and Deuda. The other
            ' shown columns keep the positions the grid already gave them.
            .Columns("Check").Hidden = False
            .Columns("Check").Width = 50
            .Columns("Check").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Check").Header.VisiblePosition = 0

            .Columns("Cuenta").Hidden = False
            .Columns("Cuenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Cuenta").Width = 80
            .Columns("Cuenta").Header.VisiblePosition = 1

            .Columns("Nombre").Hidden = False
            .Columns("Nombre").Header.Caption = "Titular"
            .Columns("Nombre").Width = 250
            .Columns("Nombre").Header.VisiblePosition = 2

            .Columns("Calle").Hidden = False
            .Columns("Calle").Header.Caption = "Domicilio Propiedad"
            .Columns("Calle").Width = 200

            .Columns("Localidad").Hidden = False
            .Columns("Localidad").Header.Caption = "Localidad Propiedad"
            .Columns("Localidad").Width = 200

            .Columns("Deuda").Hidden = False
            .Columns("Deuda").Width = 100
            .Columns("Deuda").Header.Caption = "Deuda"
            ' N2 shows two decimals with group separators in the current culture, so 1234.5
            ' appears as 1,234.50 under an English culture.
            .Columns("Deuda").Format = "N2"
            .Columns("Deuda").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Deuda").Header.VisiblePosition = 4

            .Columns("NomCatastral").Hidden = False
            .Columns("NomCatastral").Header.Caption = "Nom. Catastral"
            .Columns("NomCatastral").Width = 100

            .Columns("Calle2").Hidden = False
            .Columns("Calle2").Header.Caption = "Domicilio Envío"
            .Columns("Calle2").Width = 200

            .Columns("Localidad2").Hidden = False
            ' No width is set for Localidad2, so it keeps the width the grid already gave it.
            .Columns("Localidad2").Header.Caption = "Localidad Envío"

        End With
    End Sub

    ''' <summary>
    ''' Clears rows but keeps the binding and column layout. Both the grid source and the field are
    ''' cleared, since they can be different tables.
    ''' </summary>
    Private Sub CargarValoresIniciales()
        ' Both ends return to the current date and time. Buscar ignores them until the date box is
        ' checked again.
        Me.dtpFechaDesde.Value = Date.Now
        Me.dtpFechaHasta.Value = Date.Now
        ' Unchecking raises chbFecha_CheckedChanged only when the box was checked, and that
        ' handler disables the pickers. The Rebeldia and Infractor resets likewise disable and
        ' empty their text boxes. The debt, locality and CUIT boxes are left as they are.
        Me.chbFecha.Checked = False
        Me.chbRebeldia.Checked = False
        Me.chbInfractor.Checked = False

        If Me.ugDetalle.DataSource IsNot Nothing Then
            ' The cast needs the grid source to be a DataTable, which is the type every query in
            ' Buscar returns into. Clearing the rows keeps the columns, so the grid layout and the
            ' Deuda footer survive.
            CType(Me.ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

        If Me._dt IsNot Nothing Then
            Me._dt.Rows.Clear()
        End If

        ' With no rows left, select all stays disabled until the next search finds rows.
        Me.chbTodos.Enabled = False
    End Sub

    Private Sub CargarColumnasASumar()
        ' Turns on row filtering for every band of the grid on each search.
        Me.ugDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        ' Cleared first so repeated searches do not add a second Deuda summary. The bound table
        ' must have a Deuda column.
        Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Clear()
        Me.ugDetalle.DisplayLayout.Override.SummaryDisplayArea = CType(16, SummaryDisplayAreas)
        Dim col As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("Deuda")
        ' The summary key is "Deuda" and it sums the Deuda column of band 0. For type 1 it
        ' therefore totals the values Buscar computes into that column.
        Dim sum As SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("Deuda", SummaryType.Sum, col)
        ' For a column total of 2500.5, the footer shows 2,500.50 under an English culture.
        sum.DisplayFormat = "{0:N2}"
        sum.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' Caption shown at the start of the band's summary footer.
        Me.ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"

    End Sub
#End Region

#Region "Varios"

    ''' <summary>
    ''' Both the type and municipality combos must have a selection. Generic types list letters of
    ''' kind "GENERICA". CartaGenerica types list letters for each municipality and type. Other
    ''' types list letters keyed by the type's display text.
    ''' </summary>
    Public Sub CargaComboCartas()
        ' Cartas
        Dim _reglas As New Reglas.Cartas
        ' Used only when the tax type has CartaGenerica set and is not generic.
        Dim _reglasCartasTiposImpuestsMunicipio As New Reglas.CartasTiposImpuestosMunicipios

        Dim tipoImpuesto As Dominios.Entidades.TipoImpuesto
        ' Both lookups parse the combos' SelectedValue, so this method throws if either combo has
        ' no selection. OnLoad calls it only after both combos are filled.
        tipoImpuesto = New Dominios.Reglas.TiposImpuestos().GetUno(Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString()))

        Dim municipio As Dominios.Entidades.Municipio
        municipio = New Dominios.Reglas.Municipios().GetUno(Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString()))

        ' EsGenerico is tested first, so a type with both flags lists the "GENERICA" letters.
        If tipoImpuesto.EsGenerico Then
            Me.cmbTipoCarta.DataSource = _reglas.GetxTipo("GENERICA", Carta.Columnas.Nombre.ToString)
        Else
            If tipoImpuesto.CartaGenerica Then
                Me.cmbTipoCarta.DataSource = _reglasCartasTiposImpuestsMunicipio.GetxTipo(municipio.IdMunicipio, tipoImpuesto.IdTipoImpuesto, Carta.Columnas.Nombre.ToString)
            Else
                ' The list is keyed by the type's display text, so the letters shown depend on the
                ' exact text in the tax-type combo.
                Me.cmbTipoCarta.DataSource = _reglas.GetxTipo(Me.cmbTipoCuenta.Text, Carta.Columnas.Nombre.ToString)
            End If

        End If

        ' The display and value members follow the Carta column names. The emission methods read
        ' the selected row by the same names.
        Me.cmbTipoCarta.DisplayMember = Carta.Columnas.Nombre.ToString
        ' The emission methods read columns such as Id, Dias, CartaSiguienteId, Texto and Firma
        ' from the selected row, so every list bound here must carry the columns that its emission
        ' path reads.
        Me.cmbTipoCarta.ValueMember = Carta.Columnas.Id.ToString
    End Sub

#End Region

#Region "EmitirCartas"

    ''' <summary>
    ''' Chooses the emission path from the tax type selected in the combo now. That need not be the
    ''' type the grid was last searched with.
    ''' </summary>
    Private Sub EmitirCartas()
        ' Commits any pending cell edit so the loops below see the last ticked Check.
        Me.ugDetalle.UpdateData()

        Dim tp As New TiposImpuestos
        ' The fetched type is used only for its CartaGenerica flag. A type 3 with that flag still
        ' takes the Tasa path.
        Dim tipoImpuesto = tp.GetUno(Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString))
        ' Dispatch goes by the raw type ids 1, 2 and 3 first. Only other types are split by
        ' CartaGenerica.
        If Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString) = 1 Then
            EmitirCartasCementerio()
        Else
            If Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString) = 2 Then
                EmitirCartasInmobiliario()
            ElseIf Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString) = 3 Then
                EmitirCartasTasa()
            ElseIf tipoImpuesto.CartaGenerica Then
                ' Reached for types other than 1, 2 and 3 that have CartaGenerica. Every remaining
                ' type, generic or not, goes to EmitirCartasGenericas.
                EmitirCartaGenerica()
            Else
                EmitirCartasGenericas()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Builds one letter per ticked account with period count, total, letter date and payment
    ''' barcode. It then records the sending and previews the letters.
    ''' </summary>
    Private Sub EmitirCartasCementerio()

        ' A typed table from DominiosDS. Each ticked account becomes one row here and one letter
        ' in the report.
        Dim dt As New DominiosDS.CuentasDataTable()
        Dim dr As DominiosDS.CuentasRow

        ' Holds the account numbers sent to EnvioCartasCuentas, parsed as Long from the raw grid
        ' value.
        Dim lst As New List(Of Long)
        Dim str As New StringBuilder("")

        Dim _tipoCartaId As Integer = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Id.ToString).ToString)
        ' Boolean.Parse needs the column text to be True or False, so a letter with an empty
        ' EsLiquidacionParcial throws here before the dialog opens.
        Dim esParcial As Boolean = Boolean.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.EsLiquidacionParcial.ToString).ToString)
        ' Both values depend on Dias. When Dias is empty, the next letter id is -1 and the days
        ' are 0, whatever CartaSiguienteId holds.
        Dim _cartaIdSiguiente As Integer = If(Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Dias.ToString).ToString), Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.CartaSiguienteId.ToString).ToString), -1)
        ' For example, a letter with Dias 30 and CartaSiguienteId 9 gives _dias 30 and next id 9.
        ' The same letter with empty Dias gives 0 and -1.
        Dim _dias As Integer = If(Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Dias.ToString).ToString), Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Dias.ToString).ToString), 0)

        ' The dialog receives the letter, its successor and the days. After it closes, the
        ' emission reads its link check box and three date pickers, so it is disposed only at the
        ' very end.
        Dim _c As New CartasFechas(_tipoCartaId, _cartaIdSiguiente, _dias)

        ' Nothing is built or recorded unless the dates dialog returns Yes.
        If _c.ShowDialog = Windows.Forms.DialogResult.Yes Then
            Dim reglasCarta As New Reglas.Cartas


            ' Reset for each emission, then set by any ticked account whose first pending quota
            ' has type P.
            Dim esAcuerdoDePromesa As Boolean = False

            ' Only top-level rows are visited, in grid order.
            For Each ddr As UltraGridRow In Me.ugDetalle.Rows
                ' A Check that was never set is Nothing and counts as unticked.
                If Not ddr.Cells("Check").Value Is Nothing Then
                    If Boolean.Parse(ddr.Cells("Check").Value.ToString) Then

                        ' A fresh typed row for each ticked account. Nothing is added to dt until
                        ' the barcode has been built.
                        dr = dt.NewCuentasRow
                        Dim cuenta As String = ""
                        ' Puts "/" before the last digit for the printed letter, so "12345"
                        ' becomes "1234/5". An empty account makes Remove throw. The barcode and
                        ' the list of sent accounts use the raw value.
                        cuenta = String.Concat(ddr.Cells("Cuenta").Value.ToString.Remove(ddr.Cells("Cuenta").Value.ToString.Length - 1), "/", Strings.Right(ddr.Cells("Cuenta").Value.ToString, 1))

                        dr.Cuenta = cuenta.ToString
                        ' The letter takes the name and sending address from the columns ending in
                        ' 2. The type 1 grid layout shows the columns without that suffix, so the
                        ' printed letter can differ from what the grid displays.
                        dr.Nombre = ddr.Cells("Titular2").Value.ToString
                        dr.Calle = ddr.Cells("Calle2").Value.ToString
                        dr.Nro = ddr.Cells("Nro2").Value.ToString
                        dr.Bis = ddr.Cells("Bis2").Value.ToString
                        dr.Piso = ddr.Cells("Piso2").Value.ToString
                        dr.Dp = ddr.Cells("Dp2").Value.ToString
                        dr.CP = ddr.Cells("CP2").Value.ToString
                        dr.Localidad = ddr.Cells("Localidad2").Value.ToString
                        ' These three totals start fresh for each account. They are filled from
                        ' either the agreement quotas or the debt periods, never both.
                        Dim contPeriodos As Integer = 0
                        Dim sumTotal As Decimal = Decimal.Parse("0")
                        Dim strPeriodos As String = String.Empty
                        ' The debt periods are fetched even when an agreement exists. They are
                        ' used only in the branch with no agreement.
                        Dim _dtDeuda As DataTable = New Deudas().GetDeuda(Int64.Parse(ddr.Cells("Cuenta").Value.ToString), Integer.Parse(ddr.Cells("IdTipoImpuesto").Value.ToString), Integer.Parse(ddr.Cells("IdMunicipio").Value.ToString), "")

                        'buscamos promesa activa si es q tiene
                        Dim bgAcuerdo As Acuerdos = New Acuerdos()
                        ' The lookup uses account, tax type and municipality, the same three keys
                        ' used by the debt and quota queries.
                        Dim idAcuerdo As Long = bgAcuerdo.GetPromesaActiva(Int64.Parse(ddr.Cells("Cuenta").Value.ToString), Integer.Parse(ddr.Cells("IdTipoImpuesto").Value.ToString), Integer.Parse(ddr.Cells("IdMunicipio").Value.ToString))

                        Dim bgDetail As AcuerdosDetalles = New AcuerdosDetalles()
                        Dim _dtPromesaOCuotasPendientes As New DataTable()
                        ' Zero is replaced in both branches below before it is used.
                        Dim nroAcuerdoExterno As Long = 0


                        ' GetPromesaActiva returns -1 when the account has no active agreement.
                        If (idAcuerdo <> -1) Then 'tiene promesa y cuotas pendientes
                            ' Quotas are queried for the agreement found above, using the same
                            ' three account keys.
                            _dtPromesaOCuotasPendientes = bgDetail.GetCuotasPendientes(idAcuerdo, Int64.Parse(ddr.Cells("Cuenta").Value.ToString), Integer.Parse(ddr.Cells("IdTipoImpuesto").Value.ToString), Integer.Parse(ddr.Cells("IdMunicipio").Value.ToString), 1)

                            For Each row As DataRow In _dtPromesaOCuotasPendientes.Rows
                                ' With an agreement, the letter counts and sums the pending quotas
                                ' instead of the debt periods.
                                contPeriodos += 1
                                sumTotal += Decimal.Parse(row.Item("Importe").ToString)
                                ' Each period is followed by " - ", so periods A and B give "A - B
                                ' - ", trailing separator included. This text becomes the letter's
                                ' Observacion.
                                strPeriodos = String.Concat(strPeriodos, row.Item("Periodo").ToString, " - ")
                            Next

                            ' This reads row 0, so an account with an active agreement must return
                            ' at least one pending quota or this line throws. That first row also
                            ' gives the letter date.
                            nroAcuerdoExterno = 8000 + Int64.Parse(_dtPromesaOCuotasPendientes.Rows(0)("NumeroAcuerdoExterno").ToString)
                            ' For example, NumeroAcuerdoExterno 25 gives 8025, which fills the
                            ' four agreement digits of the payment code. The letter date is the
                            ' due date of that first pending quota.
                            dr.Fecha = Date.Parse(_dtPromesaOCuotasPendientes.Rows(0)("FechaCuota").ToString)
                            If _dtPromesaOCuotasPendientes.Rows(0)("TipoPromesa").ToString = "P" Then
                                ' Once any ticked account has a promise-type agreement, this flag
                                ' stays True for the whole batch passed to EnvioCartasCuentas.
                                esAcuerdoDePromesa = True
                            End If
                        Else 'no tiene cuotas pdtes ni promesa
                            ' Without an agreement, the agreement part of the code is 8000 alone.
                            nroAcuerdoExterno = 8000

                            ' The letter date is the first update date that has not yet passed.
                            ' After the eleventh it falls to Actualizacion12. The dates come from
                            ' the first debt row only, so an account with no debt rows throws
                            ' here.
                            If Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion1").ToString) Then
                                ' Once a tier is chosen here, the loop below picks its amount
                                ' column by the same comparisons, so the date and the amounts
                                ' always come from one tier.
                                dr.Fecha = Date.Parse(_dtDeuda.Rows(0)("Actualizacion1").ToString)
                            ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion2").ToString) Then
                                dr.Fecha = Date.Parse(_dtDeuda.Rows(0)("Actualizacion2").ToString)
                            ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion3").ToString) Then
                                dr.Fecha = Date.Parse(_dtDeuda.Rows(0)("Actualizacion3").ToString)
                            ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion4").ToString) Then
                                dr.Fecha = Date.Parse(_dtDeuda.Rows(0)("Actualizacion4").ToString)
                            ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion5").ToString) Then
                                ' These dates get no emptiness check, so an empty date reached in
                                ' this chain makes Date.Parse throw. The exception ends the whole
                                ' batch before anything is recorded.
                                dr.Fecha = Date.Parse(_dtDeuda.Rows(0)("Actualizacion5").ToString)
                            ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion6").ToString) Then
                                dr.Fecha = Date.Parse(_dtDeuda.Rows(0)("Actualizacion6").ToString)
                            ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion7").ToString) Then
                                dr.Fecha = Date.Parse(_dtDeuda.Rows(0)("Actualizacion7").ToString)
                            ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion8").ToString) Then
                                dr.Fecha = Date.Parse(_dtDeuda.Rows(0)("Actualizacion8").ToString)
                            ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion9").ToString) Then
                                dr.Fecha = Date.Parse(_dtDeuda.Rows(0)("Actualizacion9").ToString)
                            ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion10").ToString) Then
                                dr.Fecha = Date.Parse(_dtDeuda.Rows(0)("Actualizacion10").ToString)
                            ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion11").ToString) Then
                                dr.Fecha = Date.Parse(_dtDeuda.Rows(0)("Actualizacion11").ToString)
                            Else
                                ' Taken when all eleven earlier dates have passed, even if
                                ' Actualizacion12 itself is already past.
                                dr.Fecha = Date.Parse(_dtDeuda.Rows(0)("Actualizacion12").ToString)
                            End If


                            For Each row As DataRow In _dtDeuda.Rows
                                contPeriodos += 1

                                ' Every period is priced from the Importe column of the same tier
                                ' chosen for the date. All periods of one account therefore share
                                ' one tier.
                                If Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion1").ToString) Then
                                    sumTotal += Decimal.Parse(row.Item("Importe1").ToString)
                                ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion2").ToString) Then
                                    sumTotal += Decimal.Parse(row.Item("Importe2").ToString)
                                ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion3").ToString) Then
                                    sumTotal += Decimal.Parse(row.Item("Importe3").ToString)
                                ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion4").ToString) Then
                                    sumTotal += Decimal.Parse(row.Item("Importe4").ToString)
                                ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion5").ToString) Then
                                    sumTotal += Decimal.Parse(row.Item("Importe5").ToString)
                                ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion6").ToString) Then
                                    sumTotal += Decimal.Parse(row.Item("Importe6").ToString)
                                ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion7").ToString) Then
                                    sumTotal += Decimal.Parse(row.Item("Importe7").ToString)
                                ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion8").ToString) Then
                                    sumTotal += Decimal.Parse(row.Item("Importe8").ToString)
                                ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion9").ToString) Then
                                    sumTotal += Decimal.Parse(row.Item("Importe9").ToString)
                                ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion10").ToString) Then
                                    sumTotal += Decimal.Parse(row.Item("Importe10").ToString)
                                ElseIf Date.Today <= Date.Parse(_dtDeuda.Rows(0)("Actualizacion11").ToString) Then
                                    sumTotal += Decimal.Parse(row.Item("Importe11").ToString)
                                Else
                                    ' Importe12 is parsed here without an emptiness check, so an
                                    ' empty value throws FormatException.
                                    sumTotal += Decimal.Parse(row.Item("Importe12").ToString)
                                End If
                                ' Uses the same " - " joining as the agreement quotas.
                                strPeriodos = String.Concat(strPeriodos, row.Item("Periodo").ToString, " - ")
                            Next
                        End If

                        ' For example, three periods of 100, 150 and 250 at the chosen tier give
                        ' CantPeriodos 3 and ImporteTotal 500.
                        dr.CantPeriodos = contPeriodos
                        dr.ImporteTotal = sumTotal
                        ' Mnbl2 must exist in the grid's table even though the type 1 layout keeps
                        ' it hidden, and so must Numero, Seccion, TipoSepultura and Fila.
                        dr.Mnbl = ddr.Cells("Mnbl2").Value.ToString
                        dr.Numero = ddr.Cells("Numero").Value.ToString
                        dr.Seccion = ddr.Cells("Seccion").Value.ToString
                        dr.TipoSepultura = ddr.Cells("TipoSepultura").Value.ToString
                        dr.Fila = ddr.Cells("Fila").Value.ToString
                        ' Text and signature come from the selected letter row and are the same
                        ' for every account.
                        dr.Texto = CType(Me.cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto.ToString).ToString
                        dr.Firma = CType(Me.cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Firma.ToString).ToString
                        ' Puts the list of periods or quotas built above on the letter.
                        dr.Observacion = strPeriodos
                        ' dr.Fecha goes through its text and back to a Date before the Julian day
                        ' is taken.
                        Dim diaJuliano = DevolverDiaJuliano(Date.Parse(dr.Fecha.ToString))
                        ' The 53 characters come from fixed widths. There is a 17-character
                        ' prefix, then the account padded to 7, then nroAcuerdoExterno as 4 digits
                        ' and "1". Next come the Julian day as 4 characters and the amount as 8,
                        ' and then the day and amount again. The amount is written with six whole
                        ' digits and two decimals and then loses its ".", so 1234.50 becomes
                        ' "001234.50" and then "00123450". Three things change the length and make
                        ' GetDVCodigoBarrasParaSIAP throw: an account longer than 7 digits, an
                        ' agreement number past four digits, or an amount of a million or more.
                        Dim numero2 As String = String.Concat("00004811000000002", ddr.Cells("Cuenta").Value.ToString.PadLeft(7, "0"), nroAcuerdoExterno.ToString, "1", diaJuliano.PadLeft(4, "0"), dr.ImporteTotal.ToString("000000.00", System.Globalization.CultureInfo.InvariantCulture).Replace(".", ""), diaJuliano.PadLeft(4, "0"), dr.ImporteTotal.ToString("000000.00", System.Globalization.CultureInfo.InvariantCulture).Replace(".", ""))

                        Dim _dvcode As Long = GetDVCodigoBarrasParaSIAP(numero2)
                        ' The check digit is below 10, so it adds a single character and the
                        ' stored code has 54 characters. For a digit of 8, the code is the 53
                        ' characters followed by "8".
                        dr.CodigoBarra = String.Concat(numero2, _dvcode)

                        ' BarcodeLib turns the numeric code into an image for the letter.
                        Dim codeB As New BarcodeLib.Barcode
                        codeB.Alignment = BarcodeLib.AlignmentPositions.CENTER

                        Dim type As BarcodeLib.TYPE = BarcodeLib.TYPE.Interleaved2of5
                        codeB.IncludeLabel = False

                        ' Interleaved 2 of 5 encodes digits in pairs, so it needs an even count.
                        ' The 53 digits plus the check digit give 54. The image is 1000 by 130
                        ' pixels with no printed label.
                        codeB.Encode(type, dr.CodigoBarra, Color.Black, Color.White, 1000, 130)
                        ' The image is kept as PNG bytes in the CB column of the letter row.
                        Dim imageBytes As Byte() = codeB.GetImageData(BarcodeLib.SaveTypes.PNG)

                        dr.CB = imageBytes

                        ' A row joins the table only after every field and the barcode succeed. A
                        ' failure for one account leaves dt with the earlier accounts, and the
                        ' exception ends the batch before anything is recorded.
                        dt.AddCuentasRow(dr)
                        ' The list holds the raw account numbers, one per letter, in grid order.
                        lst.Add(Long.Parse(ddr.Cells("Cuenta").Value.ToString))
                    End If
                End If
            Next

            ' With no ticked rows, nothing is recorded, no preview opens and no message is shown.
            ' The dialog is still disposed below.
            If dt.Rows.Count > 0 Then
                ' With the chain option off, zero days are recorded instead of the letter's Dias.
                If Not _c.chbEnlazaProxCarta.Checked Then
                    ' Only the days value that is recorded changes. The dialog's three dates are
                    ' recorded as chosen.
                    _dias = 0
                End If
                ' The sending is recorded before the preview opens, so closing the preview without
                ' printing does not undo it.
                reglasCarta.EnvioCartasCuentas(lst, Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString), Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString), _tipoCartaId, Usuario.Actual.Nombre, _dias, _c.dtpFechaLiquidacion.Value, _c.dtpFechaAlertaProxCarta.Value, _c.dtpFechaAlertaLlamado.Value, 0, esAcuerdoDePromesa)

                Dim frm As VisorReportes
                ' Letter ids 50 and 51 have their own templates. Any other cementerio letter uses
                ' the partial-liquidation template.
                Select Case _tipoCartaId
                    Case 50
                        ' Templates are chosen by letter id. The typed table goes with a name
                        ' formed from the DominiosDS dataset and its Cuentas table.
                        frm = New VisorReportes("Brivitia.Dominios.Win.CartaCuenta1.rdlc", "DominiosDS_Cuentas", dt)
                    Case 51
                        frm = New VisorReportes("Brivitia.Dominios.Win.CartaCuenta2.rdlc", "DominiosDS_Cuentas", dt)
                    Case Else
                        frm = New VisorReportes("Brivitia.Dominios.Win.CartaCuentaLiqParcial.rdlc", "DominiosDS_Cuentas", dt)
                End Select
                ' Opens in print layout, so the letters appear as pages.
                frm.DisplayModeInicial = DisplayMode.PrintLayout
                frm.Text = Me.cmbTipoCarta.Text
                ' Modal, so the search below runs only after the viewer is closed.
                frm.ShowDialog()
                frm.Dispose()
                ' Reloads the grid with the current filters. Buscar also sets every Check back to
                ' False.
                Buscar()
            End If
        End If
        ' Runs for every dialog result, including when the user does not confirm.
        _c.Dispose()
    End Sub

    ''' <summary>
    ''' Builds one Inmobiliario letter row per ticked partida from the grid's postal columns,
    ''' records the sending by partida and previews it. Unlike the Cementerio path, it computes no
    ''' totals and builds no barcode. EmitirCartas has already committed pending cell edits before
    ''' this runs.
    ''' </summary>
    Private Sub EmitirCartasInmobiliario()

        Dim dt As New DominiosDS.InmobiliarioDataTable()
        Dim dr As DominiosDS.InmobiliarioRow

        ' Partidas are kept as text, so values with non-digit characters are recorded unchanged.
        Dim lst As New List(Of String)
        Dim str As New StringBuilder("")

        Dim _tipoCartaId As Integer = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Id.ToString).ToString)
        Dim _cartaIdSiguiente As Integer = If(Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Dias.ToString).ToString), Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.CartaSiguienteId.ToString).ToString), -1)
        ' Follows the same Dias rule as the other paths: empty Dias gives 0 days and next letter
        ' -1.
        Dim _dias As Integer = If(Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Dias.ToString).ToString), Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Dias.ToString).ToString), 0)

        Dim _c As New CartasFechas(_tipoCartaId, _cartaIdSiguiente, _dias)

        If _c.ShowDialog = Windows.Forms.DialogResult.Yes Then
            Dim reglasCarta As New Reglas.Cartas

            ' Never set to True in this path, so the sending is always recorded without the
            ' promise flag.
            Dim esAcuerdoDePromesa As Boolean = False

            ' This branch has its own handler, so an error here shows its message and never
            ' reaches the caller's handler.
            Try
                ' The outer handler has already set the wait cursor. The Finally here resets it
                ' before this method returns, and the outer Finally then does the same.
                Me.Cursor = Cursors.WaitCursor

                For Each ddr As UltraGridRow In Me.ugDetalle.Rows
                    If Not ddr.Cells("Check").Value Is Nothing Then
                        If Boolean.Parse(ddr.Cells("Check").Value.ToString) Then

                            dr = dt.NewInmobiliarioRow

                            ' These columns are read under the same names the Inmobiliario grid
                            ' layout shows, so the letter matches the visible data.
                            dr.Partida = ddr.Cells("Partida").Value.ToString
                            dr.Contribuyente = ddr.Cells("Contribuyente").Value.ToString
                            dr.DomicilioPostal = ddr.Cells("DomicilioPostal").Value.ToString
                            dr.CodigoPostal = ddr.Cells("CodigoPostal").Value.ToString
                            dr.Localidad = ddr.Cells("Localidad").Value.ToString
                            dr.Provincia = ddr.Cells("Provincia").Value.ToString
                            dr.Ubicacion = ddr.Cells("Ubicacion").Value.ToString

                            dt.AddInmobiliarioRow(dr)
                            ' Inmobiliario records Partida as text, not as a number.
                            lst.Add(ddr.Cells("Partida").Value.ToString)

                        End If
                    End If
                Next

                If dt.Rows.Count > 0 Then
                    If Not _c.chbEnlazaProxCarta.Checked Then
                        _dias = 0
                    End If
                    ' Recorded before the viewer opens, with the partida list passed as strings.
                    reglasCarta.EnvioCartasCuentasInmobiliario(lst, Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString), Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString), _tipoCartaId, Usuario.Actual.Nombre, _dias, _c.dtpFechaLiquidacion.Value, _c.dtpFechaAlertaProxCarta.Value, _c.dtpFechaAlertaLlamado.Value, 0, esAcuerdoDePromesa)
                    Dim frm As VisorReportes
                    ' Letter id 70 has its own template. Any other letter uses the B template.
                    If _tipoCartaId = 70 Then
                        frm = New VisorReportes("Brivitia.Dominios.Win.Carta1Inmobiliario.rdlc", "DominiosDS_Inmobiliario", dt)
                    Else
                        frm = New VisorReportes("Brivitia.Dominios.Win.Carta1BInmobiliario.rdlc", "DominiosDS_Inmobiliario", dt)
                    End If
                    frm.DisplayModeInicial = DisplayMode.PrintLayout
                    ' Percent mode makes the viewer scale the report by its zoom percentage.
                    frm.rvReporte.ZoomMode = ZoomMode.Percent
                    frm.Text = Me.cmbTipoCarta.Text
                    frm.ShowDialog()
                    frm.Dispose()
                    Buscar()
                End If


            Catch ex As Exception
                ' Any error from building, recording, previewing or the following search ends
                ' here. An error raised after the recording call leaves that sending recorded.
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                Me.Cursor = Cursors.Default
            End Try

        End If
        _c.Dispose()
    End Sub

    ''' <summary>
    ''' Builds one letter row per ticked account with a recipient block, a reference, the letter
    ''' texts and today's date. It then records the batch through EnvioCartasTasa and previews it
    ''' with the CartasGenericas report.
    ''' </summary>
    Private Sub EmitirCartasGenericas()

        ' Repeats the commit that EmitirCartas made before dispatching.
        Me.ugDetalle.UpdateData()

        Dim dt As New DominiosDS.CartasDataTable()
        Dim dr As DominiosDS.CartasRow

        Dim lst As New List(Of Long)
        Dim str As New StringBuilder("")

        Dim _tipoCartaId As Integer = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Id.ToString).ToString)
        ' As in the other paths, an empty EsLiquidacionParcial makes Boolean.Parse throw before
        ' the dialog opens.
        Dim esParcial As Boolean = Boolean.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.EsLiquidacionParcial.ToString).ToString)
        Dim _cartaIdSiguiente As Integer = If(Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Dias.ToString).ToString), Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.CartaSiguienteId.ToString).ToString), -1)
        Dim _dias As Integer = If(Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Dias.ToString).ToString), Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Dias.ToString).ToString), 0)

        Dim _c As New CartasFechas(_tipoCartaId, _cartaIdSiguiente, _dias)
        ' The rules object is created only after the dialog returns Yes.
        Dim reglasCarta As Reglas.Cartas
        If _c.ShowDialog = Windows.Forms.DialogResult.Yes Then
            reglasCarta = New Reglas.Cartas

            For Each ddr As UltraGridRow In Me.ugDetalle.Rows
                If Not ddr.Cells("Check").Value Is Nothing Then
                    If Boolean.Parse(ddr.Cells("Check").Value.ToString) Then
                        dr = dt.NewCartasRow
                        ' The builder is reused for the address and the reference, so it is
                        ' emptied before each block.
                        str.Length = 0
                        ' Each AppendLine adds a line break. The recipient block therefore has
                        ' four lines, name, sending street, sending locality and postal code, and
                        ' it ends with a break.
                        str.AppendLine(ddr.Cells("Nombre").Value.ToString)
                        str.AppendLine(ddr.Cells("Calle2").Value.ToString)

                        str.AppendLine(ddr.Cells("Localidad2").Value.ToString)
                        ' Postal codes are cut to their first four characters for the letter.
                        If ddr.Cells("CP2").Value.ToString.Length > 4 Then
                            ' For example, the postal code "12345" prints as "1234". A code of
                            ' four characters or fewer prints unchanged.
                            str.AppendLine(ddr.Cells("CP2").Value.ToString.Substring(0, 4))
                        Else
                            str.AppendLine(ddr.Cells("CP2").Value.ToString)
                        End If

                        dr.Destinatario = str.ToString

                        str.Length = 0
                        ' The reference uses the account and the property street Calle, not the
                        ' sending street used above.
                        str.AppendLine(ddr.Cells("Cuenta").Value.ToString)
                        str.AppendLine(ddr.Cells("Calle").Value.ToString)
                        dr.Referencia = str.ToString

                        dr.Texto = CType(Me.cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto.ToString).ToString

                        ' Letter ids 1 and 4 print the account number as the highlighted text. All
                        ' others leave it empty.
                        If _tipoCartaId = 1 Or _tipoCartaId = 4 Then
                            ' The account text shown in the reference is printed again as the
                            ' highlight.
                            dr.Resaltado = ddr.Cells("Cuenta").Value.ToString
                        Else
                            If _tipoCartaId = 2 Then
                                Dim bgDato As New Dominios.Reglas.Datos
                                Dim bgPago As New Dominios.Reglas.Pagos
                                ' For letter id 2, the grid's table needs a ccIdDato column with a
                                ' Long value. Otherwise Long.Parse throws and ends the batch.
                                Dim newDataInfractor As Dominios.Entidades.Dato = bgDato.GetUno(Long.Parse(ddr.Cells("ccIdDato").Value.ToString))
                                newDataInfractor.Pagos = bgPago.GetDeUnDato(newDataInfractor.IdDato)
                                dr.Resaltado = String.Empty
                            End If
                            dr.Resaltado = String.Empty
                        End If

                        dr.Texto2 = CType(Me.cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto2.ToString).ToString
                        dr.Firma = CType(Me.cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Firma.ToString).ToString
                        ' Day names come from NombreDia and do not depend on culture. The month
                        ' name comes from the current culture, since seven Ms give the full name,
                        ' and "\d" keeps "de" literal.
                        dr.Fecha = String.Concat(NombreDia(Date.Now.DayOfWeek), ", ", Date.Now.ToString("dd \de MMMMMMM \de yyyy"))
                        ' The same text for every letter, taken from the municipality combo's
                        ' display text.
                        dr.Localidad = String.Concat("Expediente de ", Me.cmbLocalidades.Text)

                        dt.AddCartasRow(dr)
                        ' Recorded accounts must be numeric text, since each one is parsed as
                        ' Long.
                        lst.Add(Long.Parse(ddr.Cells("Cuenta").Value.ToString))
                    End If
                End If
            Next

            If dt.Rows.Count > 0 Then
                If Not _c.chbEnlazaProxCarta.Checked Then
                    _dias = 0
                End If
                ' Generic letters are recorded through the same EnvioCartasTasa call as Tasa, with
                ' the promise flag False.
                reglasCarta.EnvioCartasTasa(lst, Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString), Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString), _tipoCartaId, Usuario.Actual.Nombre, _dias, _c.dtpFechaLiquidacion.Value, _c.dtpFechaAlertaProxCarta.Value, _c.dtpFechaAlertaLlamado.Value, 0, False)
                ' No initial display mode or zoom is set here, unlike the Cementerio, Tasa and
                ' CartaGenerica viewers.
                Dim _f As New VisorReportes("Brivitia.Dominios.Win.CartasGenericas.rdlc", "DominiosDS_Cartas", dt)
                _f.Text = Me.cmbTipoCarta.Text
                _f.ShowDialog()
                _f.Dispose()

                Me.Buscar()
            End If
        End If
        _c.Dispose()
    End Sub

    ''' <summary>
    ''' Builds a Tasa letter row per ticked account with the sending and property addresses, the
    ''' letter texts and today's date, then records the batch and previews it.
    ''' </summary>
    Private Sub EmitirCartasTasa()
        Me.ugDetalle.UpdateData()

        ' EmitirCartaGenerica uses the same Tasa table and fills the same columns.
        Dim dt As New DominiosDS.TasaDataTable
        Dim dr As DominiosDS.TasaRow
        Dim lst As New List(Of Long)
        Dim str As New StringBuilder("")

        Dim _tipoCartaId As Integer = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Id.ToString).ToString)
        Dim esParcial As Boolean = Boolean.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.EsLiquidacionParcial.ToString).ToString)
        Dim _cartaIdSiguiente As Integer = If(Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Dias.ToString).ToString), Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.CartaSiguienteId.ToString).ToString), -1)
        Dim _dias As Integer = If(Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Dias.ToString).ToString), Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Dias.ToString).ToString), 0)

        Dim _c As New CartasFechas(_tipoCartaId, _cartaIdSiguiente, _dias)
        Dim reglasCarta As Reglas.Cartas
        If _c.ShowDialog() = Windows.Forms.DialogResult.Yes Then
            reglasCarta = New Reglas.Cartas
            For Each ddr As UltraGridRow In Me.ugDetalle.Rows
                If Not ddr.Cells("Check").Value Is Nothing Then
                    If Boolean.Parse(ddr.Cells("Check").Value.ToString) Then
                        dr = dt.NewTasaRow

                        dr.Cuenta = ddr.Cells("Cuenta").Value.ToString
                        ' Titular comes from Nombre, the same column the grid shows. The
                        ' Cementerio path uses Titular2 for the name instead.
                        dr.Titular = ddr.Cells("Nombre").Value.ToString
                        ' The sending street and locality come from the columns ending in 2. The
                        ' property address below uses the unsuffixed Calle, CP and Localidad.
                        dr.DominicilioEnvio = ddr.Cells("Calle2").Value.ToString
                        dr.LocalidadEnvio = ddr.Cells("Localidad2").Value.ToString

                        If ddr.Cells("CP2").Value.ToString.Length > 4 Then
                            dr.CP2 = ddr.Cells("CP2").Value.ToString.Substring(0, 4)
                        Else
                            dr.CP2 = ddr.Cells("CP2").Value.ToString
                        End If

                        dr.NomCatastral = ddr.Cells("NomCatastral").Value.ToString

                        dr.Domicilio = ddr.Cells("Calle").Value.ToString

                        ' The property postal code is cut to four characters by the same rule as
                        ' the sending one.
                        If ddr.Cells("CP").Value.ToString.Length > 4 Then
                            dr.CP = ddr.Cells("CP").Value.ToString.Substring(0, 4)
                        Else
                            dr.CP = ddr.Cells("CP").Value.ToString
                        End If

                        dr.Localidad = ddr.Cells("Localidad").Value.ToString

                        dr.Texto = CType(Me.cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto.ToString).ToString

                        If _tipoCartaId = 1 Or _tipoCartaId = 4 Then
                            dr.Resaltado = ddr.Cells("Cuenta").Value.ToString
                        Else
                            If _tipoCartaId = 2 Then
                                Dim bgDato As New Dominios.Reglas.Datos
                                Dim bgPago As New Dominios.Reglas.Pagos
                                ' For letter id 2, the grid needs a numeric ccIdDato. Otherwise
                                ' Long.Parse throws and stops the batch before anything is
                                ' recorded.
                                Dim newDataInfractor As Dominios.Entidades.Dato = bgDato.GetUno(Long.Parse(ddr.Cells("ccIdDato").Value.ToString))
                                newDataInfractor.Pagos = bgPago.GetDeUnDato(newDataInfractor.IdDato)
                                dr.Resaltado = String.Empty
                            End If
                            dr.Resaltado = String.Empty
                        End If

                        dr.Texto2 = CType(Me.cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto2.ToString).ToString
                        dr.Firma = CType(Me.cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Firma.ToString).ToString
                        ' Built from the clock for each row, so a batch that runs across midnight
                        ' can carry two different dates.
                        dr.Fecha = String.Concat(NombreDia(Date.Now.DayOfWeek), ", ", Date.Now.ToString("dd \de MMMMMMM \de yyyy"))

                        dt.AddTasaRow(dr)
                        lst.Add(Long.Parse(ddr.Cells("Cuenta").Value.ToString))
                    End If
                End If
            Next

            If dt.Rows.Count > 0 Then
                If Not _c.chbEnlazaProxCarta.Checked Then
                    _dias = 0
                End If
                ' Recorded with the promise flag fixed to False.
                reglasCarta.EnvioCartasTasa(lst, Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString), Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString), _tipoCartaId, Usuario.Actual.Nombre, _dias, _c.dtpFechaLiquidacion.Value, _c.dtpFechaAlertaProxCarta.Value, _c.dtpFechaAlertaLlamado.Value, 0, False)
                Dim _f As New VisorReportes("Brivitia.Dominios.Win.CartasTasa.rdlc", "DominiosDS_Tasa", dt)
                _f.DisplayModeInicial = DisplayMode.PrintLayout
                ' Print layout and percent zoom are set before the viewer is shown.
                _f.rvReporte.ZoomMode = ZoomMode.Percent
                _f.Text = Me.cmbTipoCarta.Text
                _f.ShowDialog()
                _f.Dispose()

                Me.Buscar()
            End If
        End If
        _c.Dispose()
    End Sub

    ''' <summary>
    ''' Builds Tasa-shaped letter rows whose texts carry the per-municipality account description,
    ''' then records the batch. It then opens the CartaGenerica report with headings, labels and
    ''' logos passed as report parameters.
    ''' </summary>
    Private Sub EmitirCartaGenerica()

        Me.ugDetalle.UpdateData()

        Dim dt As New DominiosDS.TasaDataTable
        Dim dr As DominiosDS.TasaRow
        Dim lst As New List(Of Long)
        Dim str As New StringBuilder("")
        Dim t As Dominios.Entidades.TipoImpuesto
        Dim bgTi As New Dominios.Reglas.TiposImpuestos
        ' The type and municipality are fetched from the combos to key the per-municipality letter
        ' settings below.
        t = bgTi.GetUno(Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString))

        Dim m As Dominios.Entidades.Municipio
        Dim bgMun As New Dominios.Reglas.Municipios
        ' This municipality also keys the logo lookup further down.
        m = bgMun.GetUno(Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString))

        Dim _tipoCartaId As Integer = Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Id.ToString).ToString)
        Dim esParcial As Boolean = Boolean.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.EsLiquidacionParcial.ToString).ToString)
        Dim _cartaIdSiguiente As Integer = If(Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Dias.ToString).ToString), Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.CartaSiguienteId.ToString).ToString), -1)
        Dim _dias As Integer = If(Not String.IsNullOrEmpty(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Dias.ToString).ToString), Integer.Parse(CType(cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Dias.ToString).ToString), 0)

        Dim _c As New CartasFechas(_tipoCartaId, _cartaIdSiguiente, _dias)
        Dim reglasCarta As Dominios.Reglas.CartasTiposImpuestosMunicipios
        Dim cartaAImprimir As Dominios.Entidades.CartaTipoImpuestoMunicipio
        If _c.ShowDialog() = Windows.Forms.DialogResult.Yes Then
            reglasCarta = New Dominios.Reglas.CartasTiposImpuestosMunicipios
            ' This empty instance is overwritten by the lookup right after it, which is keyed by
            ' letter id, municipality id and tax type id.
            cartaAImprimir = New Dominios.Entidades.CartaTipoImpuestoMunicipio
            ' This holds the per-municipality texts and labels for this letter and tax type. Its
            ' TipoCuentaDescripcion fills the "@TipoCuenta" placeholder in both texts.
            cartaAImprimir = reglasCarta.GetUno(_tipoCartaId, m.IdMunicipio, t.IdTipoImpuesto)

            For Each ddr As UltraGridRow In Me.ugDetalle.Rows

                If Not ddr.Cells("Check").Value Is Nothing Then
                    If Boolean.Parse(ddr.Cells("Check").Value.ToString) Then
                        dr = dt.NewTasaRow

                        dr.Cuenta = ddr.Cells("Cuenta").Value.ToString
                        dr.Titular = ddr.Cells("Nombre").Value.ToString
                        dr.DominicilioEnvio = ddr.Cells("Calle2").Value.ToString
                        dr.LocalidadEnvio = ddr.Cells("Localidad2").Value.ToString

                        If ddr.Cells("CP2").Value.ToString.Length > 4 Then
                            dr.CP2 = ddr.Cells("CP2").Value.ToString.Substring(0, 4)
                        Else
                            dr.CP2 = ddr.Cells("CP2").Value.ToString
                        End If

                        dr.NomCatastral = ddr.Cells("NomCatastral").Value.ToString

                        dr.Domicilio = ddr.Cells("Calle").Value.ToString

                        If ddr.Cells("CP").Value.ToString.Length > 4 Then
                            dr.CP = ddr.Cells("CP").Value.ToString.Substring(0, 4)
                        Else
                            dr.CP = ddr.Cells("CP").Value.ToString
                        End If

                        dr.Localidad = ddr.Cells("Localidad").Value.ToString

                        ' Replace swaps every exact, case-sensitive "@TipoCuenta". With a
                        ' description "D", the text "cuenta @TipoCuenta" becomes "cuenta D". A
                        ' description of Nothing makes ToString throw.
                        dr.Texto = CType(Me.cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto.ToString).ToString.Replace("@TipoCuenta", cartaAImprimir.TipoCuentaDescripcion.ToString)

                        ' This path has no special lookup for letter id 2. Every id other than 1
                        ' and 4 gets an empty highlight.
                        If _tipoCartaId = 1 Or _tipoCartaId = 4 Then
                            dr.Resaltado = ddr.Cells("Cuenta").Value.ToString
                        Else
                            dr.Resaltado = String.Empty

                        End If

                        ' Texto2 gets the same replacement, so both letter texts name the account
                        ' in the same way.
                        dr.Texto2 = CType(Me.cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Texto2.ToString).ToString.Replace("@TipoCuenta", cartaAImprimir.TipoCuentaDescripcion.ToString)
                        dr.Firma = CType(Me.cmbTipoCarta.SelectedItem, DataRowView).Row(Carta.Columnas.Firma.ToString).ToString
                        dr.Fecha = String.Concat(NombreDia(Date.Now.DayOfWeek), ", ", Date.Now.ToString("dd \de MMMMMMM \de yyyy"))

                        dt.AddTasaRow(dr)
                        lst.Add(Long.Parse(ddr.Cells("Cuenta").Value.ToString))
                    End If
                End If
            Next

            If dt.Rows.Count > 0 Then
                If Not _c.chbEnlazaProxCarta.Checked Then
                    _dias = 0
                End If
                ' Recorded through the per-municipality rules object, not Reglas.Cartas, with the
                ' promise flag False.
                reglasCarta.EnvioCartasTasa(lst, Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString), Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString), _tipoCartaId, Usuario.Actual.Nombre, _dias, _c.dtpFechaLiquidacion.Value, _c.dtpFechaAlertaProxCarta.Value, _c.dtpFechaAlertaLlamado.Value, 0, False)
                ' The report viewer matches parameters by name, so each name here must be one the
                ' report declares.
                Dim lstP As New List(Of ReportParameter)

                lstP.Add(New ReportParameter("Encabezado", cartaAImprimir.Encabezado))
                lstP.Add(New ReportParameter("LabelDeudor", cartaAImprimir.LabelDeudor))
                lstP.Add(New ReportParameter("LabelDomicilioDeudor", cartaAImprimir.LabelDomicilioDeudor))
                lstP.Add(New ReportParameter("LabelLocalidadDeudor", cartaAImprimir.LabelLocalidadDeudor))
                lstP.Add(New ReportParameter("LabelNomCatastral", cartaAImprimir.LabelNomCatastral))
                lstP.Add(New ReportParameter("TipoCuentaDescripcion", cartaAImprimir.TipoCuentaDescripcion))
                lstP.Add(New ReportParameter("LugaresCobro", cartaAImprimir.LugaresCobro))
                lstP.Add(New ReportParameter("PiePagina", cartaAImprimir.PiePagina))

                lstP.Add(New ReportParameter("NumeroCuenta", cartaAImprimir.NumeroCuenta))
                lstP.Add(New ReportParameter("UbicacionCuenta", cartaAImprimir.UbicacionCuenta))
                lstP.Add(New ReportParameter("LocalidadCuenta", cartaAImprimir.LocalidadCuenta))

                lstP.Add(New ReportParameter("Recuadro", cartaAImprimir.Recuadro))
                ' The booleans are passed as their text.
                lstP.Add(New ReportParameter("MuestraLogoSIAP", cartaAImprimir.MuestraLogoSIAP.ToString))
                ' Passed as the text True or False, from the Boolean's ToString.
                lstP.Add(New ReportParameter("MuestraLogoMunicipio", cartaAImprimir.MuestraLogoMunicipio.ToString))

                ' The SIAP logo comes from the stored image parameters, and the municipality logo
                ' comes from the municipality rules.
                Dim bgParam As New Dominios.Reglas.ParametrosImagenes


                ' Logos go to the report as Base64 text with their MIME type, since report
                ' parameter values are strings.
                Dim imageSiap As Image = bgParam.GetValor(Entidades.ParametroImagen.Parametros.LogoSIAP)
                ' ConvertImageToBase64 and MimeType are extension methods from the imported
                ' Entidades.Extensiones namespace.
                lstP.Add(New ReportParameter("LogoSIAP", imageSiap.ConvertImageToBase64))
                lstP.Add(New ReportParameter("LogoSIAPMime", imageSiap.MimeType))

                Dim bgMunicipio As New Dominios.Reglas.Municipios
                Dim imageMunicipio As Image = bgMunicipio.GetLogoMunicipio(m.IdMunicipio)
                lstP.Add(New ReportParameter("LogoCliente", imageMunicipio.ConvertImageToBase64))
                lstP.Add(New ReportParameter("LogoClienteMime", imageMunicipio.MimeType))

                ' Unlike the other paths, this viewer also receives the parameter list.
                Dim _f As New VisorReportes("Brivitia.Dominios.Win.CartaGenerica.rdlc", "DominiosDS_Tasa", dt, lstP)
                _f.DisplayModeInicial = DisplayMode.PrintLayout
                _f.rvReporte.ZoomMode = ZoomMode.Percent
                _f.Text = Me.cmbTipoCarta.Text
                _f.ShowDialog()
                _f.Dispose()

                ' The grid is reloaded with the current filters, and the ticks are cleared.
                Me.Buscar()
            End If
        End If
        _c.Dispose()
    End Sub

#End Region

#Region "Utilidades Inmobiliario"
    ''' <summary>
    ''' Sums ImporteAproximado over payments not marked DarDeBaja. With MiraAnoEnCurso False,
    ''' periods whose first four characters equal the current year are skipped. A Periodo shorter
    ''' than four characters throws, and an empty list gives 0.
    ''' </summary>
    Public Function TotalAdeudado(ByVal pagos As List(Of Pago), ByVal MiraAnoEnCurso As Boolean) As Decimal

        ' The Decimal sum starts at zero, so an empty list returns 0.
        Dim total As Decimal = 0

        For Each r As Pago In pagos
            If Not r.DarDeBaja Then
                If Not MiraAnoEnCurso Then
                    ' For example, with MiraAnoEnCurso False, payments of 100 from an earlier year
                    ' and 50 from the current year give 100. With it True they give 150. A payment
                    ' with DarDeBaja set adds nothing either way.
                    If r.Periodo.Substring(0, 4) = Now.ToString("yyyy") Then
                        Continue For
                    End If
                End If

                ' ImporteAproximado is added as stored, with no rounding.
                total += r.ImporteAproximado
            End If
        Next
        Return total
    End Function
#End Region

#Region "Rutinas Auxiliares"
    ''' <summary>
    ''' Returns the check digit added to the 53-character payment code. Each character from index 1
    ''' on is multiplied by the digit at the same index of the multiplier string. Index 0 takes no
    ''' part in the sum. The sum is halved, truncated and taken modulo 10. For example, a weighted
    ''' sum of 237 halves to 118.5, truncates to 118 and gives the digit 8. The result is always 0
    ''' to 9.
    ''' </summary>
    Public Function GetDVCodigoBarrasParaSIAP(ByVal numero As String) As Long

        'Verificamos que el número pasado por parametro tenga 53cc
        If (numero.Length <> 53) Then
            ' Any other length throws here, so the caller must build exactly 53 characters. A
            ' non-digit character makes Decimal.Parse throw in the loop.
            Throw New Exception("El parametro numero no tiene 53 caracteres.")
        End If

        ' Decimal keeps the halving exact, so the truncation below drops exactly the .5 of an odd
        ' sum.
        Dim resultado As Decimal = 0

        ' One digit weight for each position of numero, 53 in all. The weight at position 0 is
        ' never read.
        Dim multiplicadores As String = "13579357935793579357935793579357935793579357935793579"

        For i As Integer = 1 To numero.Length - 1 Step 1
            ' For example, with 2 at position 1, 3 at position 2 and zeros elsewhere, the weights
            ' 3 and 5 give 2*3 + 3*5 = 21.
            resultado += (Decimal.Parse(numero(i)) * Decimal.Parse(multiplicadores(i)))
        Next

        ' Continuing the example, 21 / 2 = 10.5, kept exactly by Decimal.
        resultado = resultado / 2

        Dim nroRedondeado As Long = 0

        ' Truncation gives 10, and its remainder by 10 is 0, the returned digit. The sum is never
        ' negative, so the remainder is always 0 to 9.
        Math.DivRem(Long.Parse(Math.Truncate(resultado).ToString), 10, nroRedondeado)

        Return nroRedondeado

    End Function

    ''' <summary>
    ''' Returns the last digit of the year followed by the day of the year in three digits. The 36th
    ''' day of a year ending in 4 gives "4036". The caller pads it to 4, which leaves it unchanged.
    ''' </summary>
    Public Function DevolverDiaJuliano(ByVal dtFecha As Date) As String
        ' obtengo Dia juliano igual para c++ y para vb

        ' declaros variables
        Dim lngDiaJuliano As Integer

        ' hago el calculo del dia juliano
        lngDiaJuliano = CInt(DateDiff(DateInterval.Day, DateSerial(Year(dtFecha), 1, 1), dtFecha)) + 1

        ' devuelvo o asigno el resultado obtenido.
        Return ("0101" & Year(dtFecha)).Substring(7, 1) & Format(lngDiaJuliano, "000")
    End Function
#End Region

#Region "Configuracion grilla"

    ''' <summary>
    ''' Hides every column, then shows the ones for the type. ArmaFormatoGrillaParaInmobiliario
    ''' hides nothing itself and relies on this step.
    ''' </summary>
    Private Sub ConfigurarGrilla()
        ' Called by Buscar after every binding, so the columns are set for the type in the combo
        ' at that moment.
        Dim tp As New TiposImpuestos
        ' The same lookup Buscar made, parsing the combo again.
        Dim tipoImpuesto = tp.GetUno(Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString))

        ' Every column is hidden first, so columns from a previous type's layout never stay
        ' visible.
        Dim c As ColumnEnumerator = Me.ugDetalle.DisplayLayout.Bands(0).Columns.GetEnumerator
        While c.MoveNext
            c.Current.Hidden = True
        End While

        ' Type 1 is tested before the flags, so a type 1 with CartaGenerica or EsGenerico keeps
        ' this layout.
        If tipoImpuesto.IdTipoImpuesto = 1 Then

            ' Shows type 1's columns. Each named column must exist in the bound table, or the
            ' lookup throws.
            With Me.ugDetalle.DisplayLayout.Bands(0)
                .Columns("Check").Hidden = False
                .Columns("Check").Width = 50
                .Columns("Check").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Check").Header.VisiblePosition = 0

                .Columns("Cuenta").Hidden = False
                .Columns("Cuenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Cuenta").Width = 60
                .Columns("Cuenta").Header.VisiblePosition = 1

                .Columns("Doc").Hidden = False
                .Columns("Doc").Header.Caption = "Doc."
                .Columns("Doc").Width = 50

                .Columns("NroDoc").Hidden = False
                .Columns("NroDoc").Header.Caption = "Nro. Doc."
                .Columns("NroDoc").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("NroDoc").Width = 70

                .Columns("Nombre").Hidden = False
                .Columns("Nombre").Width = 200
                .Columns("Nombre").Header.VisiblePosition = 2
                .Columns("Telefono").Hidden = False
                .Columns("Telefono").Width = 100
                .Columns("Calle").Hidden = False
                .Columns("Calle").Width = 130
                .Columns("Nro").Hidden = False
                .Columns("Nro").Width = 50
                .Columns("Nro").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Bis").Hidden = False
                .Columns("Bis").Width = 40
                .Columns("Piso").Hidden = False
                .Columns("Piso").Width = 45
                .Columns("Dp").Hidden = False
                .Columns("Dp").Header.Caption = "Depto."
                .Columns("Dp").Width = 50
                .Columns("Mnbl").Hidden = False
                .Columns("Mnbl").Header.Caption = "MonoBl."
                .Columns("Mnbl").Width = 50
                .Columns("Localidad").Hidden = False
                .Columns("Localidad").Header.Caption = "Localidad"

                .Columns("Seccion").Hidden = False
                .Columns("Seccion").Header.Caption = "Secc."
                .Columns("Seccion").Width = 45
                .Columns("Seccion").Header.VisiblePosition = 3


                .Columns("TipoSepultura").Hidden = False
                .Columns("TipoSepultura").Header.Caption = "Tipo Sepultura"
                .Columns("TipoSepultura").Width = 100
                .Columns("TipoSepultura").Header.VisiblePosition = 4

                .Columns("Numero").Hidden = False
                .Columns("Numero").Header.Caption = "Nro. Sep."
                .Columns("Numero").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Numero").Width = 50
                .Columns("Numero").Header.VisiblePosition = 5

                .Columns("Fila").Hidden = False
                .Columns("Fila").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Fila").Width = 50
                .Columns("Fila").Header.VisiblePosition = 6

                ' For type 1, Deuda gets no display format, unlike the Cuentas and Inmobiliario
                ' layouts, which use N2.
                .Columns("Deuda").Hidden = False
                .Columns("Deuda").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Deuda").Width = 100
                .Columns("Deuda").Header.VisiblePosition = 7

                .Columns("FEntrega").Hidden = False
                .Columns("FEntrega").Width = 80
                .Columns("FEntrega").Header.Caption = "Entrega"
                .Columns("FEntrega").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("FEntrega").Format = "dd/MM/yyyy"
                ' NoEdit keeps the delivery date from being changed in the grid. FVigencia below
                ' gets the same setting.
                .Columns("FEntrega").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("FEntrega").Header.VisiblePosition = 8

                .Columns("FVigencia").Hidden = False
                .Columns("FVigencia").Width = 80
                .Columns("FVigencia").Header.Caption = "Vigencia"
                .Columns("FVigencia").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("FVigencia").Format = "dd/MM/yyyy"
                .Columns("FVigencia").Header.VisiblePosition = 9
                .Columns("FVigencia").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit


                .Columns("Vigente").Hidden = False
                .Columns("Vigente").Width = 70
                .Columns("Vigente").Header.VisiblePosition = 10

                .Columns("TipoTelefono").Hidden = False
                .Columns("TipoTelefono").Header.Caption = "Tipo Telefono"

                .Columns("TipoTelefono2").Hidden = False
                .Columns("TipoTelefono2").Header.Caption = "Tipo Telefono 2"

                .Columns("Telefono2").Hidden = False
                .Columns("Telefono2").Header.Caption = "Telefono 2"

                .Columns("CorreoElectronico").Hidden = False
                .Columns("CorreoElectronico").Header.Caption = "Mail"
                .Columns("CorreoElectronico").Width = 80

            End With
        ElseIf tipoImpuesto.IdTipoImpuesto = 2 Then
            ' The Inmobiliario layout depends on the hiding pass just done.
            ArmaFormatoGrillaParaInmobiliario()

        ElseIf tipoImpuesto.IdTipoImpuesto = 3 Or tipoImpuesto.CartaGenerica Then
            ' Reached only for types other than 1 and 2, so here CartaGenerica takes priority over
            ' EsGenerico.
            ArmaFormatoGrillaParaCuentas()
        ElseIf tipoImpuesto.EsGenerico Then
            ' Only types that are not 1, 2 or 3 and do not have CartaGenerica get the generic
            ' layout.
            ArmaFormatoGrillaParaCuentasGenericas()
        End If
    End Sub

    ''' <summary>
    ''' Shows the generic-account columns at fixed positions from 0 to 16. The table bound for
    ''' generic types must contain every column named here.
    ''' </summary>
    Private Sub ArmaFormatoGrillaParaCuentasGenericas()
        Dim c As ColumnEnumerator = Me.ugDetalle.DisplayLayout.Bands(0).Columns.GetEnumerator
        While c.MoveNext
            c.Current.Hidden = True
        End While

        With Me.ugDetalle.DisplayLayout.Bands(0)
            .Columns("Check").Hidden = False
            .Columns("Check").Width = 50
            .Columns("Check").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Check").Header.VisiblePosition = 0

            .Columns("Cuenta").Hidden = False
            .Columns("Cuenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Cuenta").Width = 100
            .Columns("Cuenta").Header.VisiblePosition = 1

            .Columns("NomCatastral").Hidden = False
            .Columns("NomCatastral").Header.Caption = "Nom. Catastral"
            .Columns("NomCatastral").Width = 100
            .Columns("NomCatastral").Header.VisiblePosition = 2


            .Columns("NroDoc").Hidden = False
            ' The same NroDoc column is captioned DNI here and Nro. Doc. in the type 1 layout.
            .Columns("NroDoc").Header.Caption = "DNI"
            .Columns("NroDoc").Width = 100
            .Columns("NroDoc").Header.VisiblePosition = 3

            .Columns("Nombre").Hidden = False
            .Columns("Nombre").Header.Caption = "Titular"
            .Columns("Nombre").Width = 250
            .Columns("Nombre").Header.VisiblePosition = 4

            .Columns("Calle").Hidden = False
            .Columns("Calle").Header.Caption = "Domicilio"
            .Columns("Calle").Width = 200
            .Columns("Calle").Header.VisiblePosition = 5

            .Columns("CP").Hidden = False
            .Columns("CP").Header.Caption = "CP"
            .Columns("CP").Width = 60
            .Columns("CP").Header.VisiblePosition = 6

            .Columns("Localidad").Hidden = False
            .Columns("Localidad").Header.Caption = "Localidad"
            .Columns("Localidad").Width = 150
            .Columns("Localidad").Header.VisiblePosition = 7

            .Columns("Deuda").Hidden = False
            .Columns("Deuda").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Deuda").Width = 100
            .Columns("Deuda").Header.VisiblePosition = 7

            .Columns("Calle2").Hidden = False
            .Columns("Calle2").Header.Caption = "Domicilio Envio"
            .Columns("Calle2").Width = 150
            .Columns("Calle2").Header.VisiblePosition = 8

            .Columns("CP2").Hidden = False
            .Columns("CP2").Header.Caption = "CP Envio"
            .Columns("CP2").Width = 60
            .Columns("CP2").Header.VisiblePosition = 9

            .Columns("Localidad2").Hidden = False
            ' Localidad2 shares the caption Localidad with the property locality column.
            .Columns("Localidad2").Header.Caption = "Localidad"
            .Columns("Localidad2").Width = 100
            .Columns("Localidad2").Header.VisiblePosition = 10

            .Columns("Telefono").Hidden = False
            .Columns("Telefono").Header.Caption = "Telefono 1"
            .Columns("Telefono").Width = 100
            .Columns("Telefono").Header.VisiblePosition = 11

            .Columns("Telefono2").Hidden = False
            .Columns("Telefono2").Header.Caption = "Telefono 2"
            .Columns("Telefono2").Width = 100
            .Columns("Telefono2").Header.VisiblePosition = 12

            .Columns("CorreoElectronico").Hidden = False
            .Columns("CorreoElectronico").Header.Caption = "Correo Electronico"
            .Columns("CorreoElectronico").Width = 200
            .Columns("CorreoElectronico").Header.VisiblePosition = 13

            .Columns("Tipo").Hidden = False
            .Columns("Tipo").Header.Caption = "Tipo"
            .Columns("Tipo").Width = 100
            .Columns("Tipo").Header.VisiblePosition = 14
            ' With row filtering on, the filter row for Tipo starts on an exact match instead of
            ' the grid's default operator.
            .Columns("Tipo").FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.[Equals]

            .Columns("Observacion1").Hidden = False
            .Columns("Observacion1").Header.Caption = "Observacion 1"
            .Columns("Observacion1").Width = 100
            .Columns("Observacion1").Header.VisiblePosition = 15

            .Columns("Observacion2").Hidden = False
            .Columns("Observacion2").Header.Caption = "Observacion 2"
            .Columns("Observacion2").Width = 100
            .Columns("Observacion2").Header.VisiblePosition = 16
        End With
    End Sub

    ''' <summary>
    ''' Relies on ConfigurarGrilla having hidden every column first.
    ''' </summary>
    Private Sub ArmaFormatoGrillaParaInmobiliario()

        ' Shows the Partida-based columns. The Inmobiliario query's table must contain each of
        ' them.
        With Me.ugDetalle.DisplayLayout.Bands(0)
            .Columns("Check").Hidden = False
            .Columns("Check").Width = 50
            .Columns("Check").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Check").Header.VisiblePosition = 0

            .Columns("Partida").Hidden = False
            .Columns("Partida").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Partida").Width = 120
            .Columns("Partida").Header.VisiblePosition = 1

            .Columns("Contribuyente").Hidden = False
            .Columns("Contribuyente").Width = 200
            .Columns("Contribuyente").Header.VisiblePosition = 2

            .Columns("DomicilioPostal").Hidden = False
            .Columns("DomicilioPostal").Header.Caption = "Domicilio Postal"
            .Columns("DomicilioPostal").Width = 200
            .Columns("DomicilioPostal").Header.VisiblePosition = 3

            .Columns("Deuda").Hidden = False
            .Columns("Deuda").Width = 100
            .Columns("Deuda").Header.Caption = "Deuda"
            ' Uses the same N2 format as the Cuentas layout.
            .Columns("Deuda").Format = "N2"
            .Columns("Deuda").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("Deuda").Header.VisiblePosition = 4

            .Columns("CodigoPostal").Hidden = False
            .Columns("CodigoPostal").Header.Caption = "C.P."
            .Columns("CodigoPostal").Width = 70

            .Columns("Localidad").Hidden = False
            .Columns("Localidad").Header.Caption = "Localidad"
            .Columns("Localidad").Width = 150

            .Columns("Provincia").Hidden = False
            .Columns("Provincia").Header.Caption = "Provincia"

            .Columns("Ubicacion").Hidden = False
            .Columns("Ubicacion").Header.Caption = "Ubicacion"
            .Columns("Ubicacion").Width = 150

            ' CUIT is shown but gets no width, so it keeps the width the grid already gave it.
            .Columns("CUIT").Hidden = False
            .Columns("CUIT").Header.Caption = "CUIT"


            .Columns("Zona").Hidden = False
            .Columns("Zona").Header.Caption = "Zona"
            .Columns("Zona").Width = 150

            .Columns("Comuna").Hidden = False
            .Columns("Comuna").Header.Caption = "Comuna"
            .Columns("Comuna").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns("CantidadCuotasMorosas").Hidden = False
            .Columns("CantidadCuotasMorosas").Width = 75
            .Columns("CantidadCuotasMorosas").Header.Caption = "Cantidad de Cuotas Morosas"
            .Columns("CantidadCuotasMorosas").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns("Desde").Hidden = False
            .Columns("Desde").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Desde").Header.Caption = "PeriodoDesde"
            .Columns("Hasta").Hidden = False
            .Columns("Hasta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .Columns("Hasta").Header.Caption = "PeriodoHasta"

            .Columns("TipoTelefono").Hidden = False
            .Columns("TipoTelefono").Header.Caption = "Tipo Telefono"
            .Columns("TipoTelefono2").Hidden = False
            .Columns("TipoTelefono2").Header.Caption = "Tipo Telefono 2"
            .Columns("Telefono2").Hidden = False
            .Columns("Telefono2").Header.Caption = "Telefono 2"
            .Columns("CorreoElectronico").Hidden = False
            .Columns("CorreoElectronico").Header.Caption = "Mail"
            .Columns("CorreoElectronico").Width = 80

        End With
    End Sub

#End Region

End Class
End Namespace

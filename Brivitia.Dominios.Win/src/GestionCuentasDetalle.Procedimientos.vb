' A detail form for one account, keyed by Cuenta, IdTipoImpuesto and IdMunicipio on the shared
' _entidad, binds the account's debts, follow-ups and alerts into three grids. Toolbar and grid
' handlers open modal dialogs for agreements, mail, follow-ups and alerts, then reload the
' affected data once the dialog closes. RefrescarPGA reloads everything and shows whether a
' payment promise is pending. TotalDeuda sums the debt using tiered cutoff dates. _estaCargando
' keeps the alert grid from reloading while the form is still being filled.
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Win
Imports Brivitia.Ayudantes


Namespace Brivitia.Dominios.Win
Partial Public Class GestionCuentasDetalle
    Inherits BaseDetalle

#Region "Enumeraciones"

    ''' <summary>
    ''' Picks which branch AlertasAdministrar runs.
    ''' </summary>
    Private Enum Estado
        Insertar
        Modificar
        Eliminar
        ActivarDesactivar
    End Enum

#End Region


    ''' <summary>
    ''' Runs only when the alert grid has a selected cell, because AlertasAdministrar reads the
    ''' current row. Any exception is shown as an information message instead of being raised.
    ''' </summary>
    Private Sub btnActDesact_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnActDesact.Click
        Try
            If dgvAlertas.SelectedCells.Count > 0 Then
                AlertasAdministrar(Estado.ActivarDesactivar)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The new agreement is linked to the current account before the dialog opens. Everything is
    ''' reloaded afterwards, whatever the dialog result, because the dialog may have changed debts
    ''' or promises.
    ''' </summary>
    Private Sub tsbNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbNuevo.Click
        Dim entidadAcuerdo As New Acuerdo
        entidadAcuerdo.Cuenta = _entidad
        Dim frm As New AcuerdosABM(entidadAcuerdo)
        frm.ShowDialog()

        RefrescarPGA()
    End Sub

    Private Sub tsbMail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbMail.Click
        ' Letter record 52 supplies the mail subject, body and signature, and sending stops when
        ' its Texto2RTF is Nothing.
        Dim objCarta As Carta = (New Reglas.Cartas).GetUno(52)
        If objCarta.Texto2RTF Is Nothing Then
            MessageBox.Show("Debe ingresar Texto2 en la carta nro: 52", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The body is Texto2RTF, then a line break, then the letter's signature.
        Dim frm As New EnvioDeCorreo(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio, _entidad.CorreoElectronico, objCarta.Texto, objCarta.Texto2RTF & vbNewLine & objCarta.Firma)
        frm.ShowDialog()


        RefrescarPGA()

    End Sub

    Private Sub dgvGestiones_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvGestiones.ColumnHeaderMouseClick
    End Sub

    Private Sub dgvGestiones_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvGestiones.CellDoubleClick
        Try
            If dgvGestiones.SelectedCells.Count > 0 Then
                ' The follow-up id comes from the gidGestion cell of the current row. A missing or
                ' non-numeric value throws, and the catch below shows it as a message.
                Dim entidadGestion As GestionCuenta = (New GestionesCuentas).GetUno(Long.Parse(dgvGestiones.CurrentRow.Cells("gidGestion").Value.ToString))
                Dim f As New GestionesCuentasDetalles(entidadGestion)
                f.StateForm = StateForm.Modificar
                f.ShowDialog()

                ' The account's follow-up list is refreshed before the grid is reloaded, so
                ' _entidad stays in step with what the dialog saved.
                Dim a As New GestionesCuentas
                _entidad.Gestiones = a.GetDeUnDato(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio)
                CargarGestiones()
            End If
        Catch ex As System.Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub chbOcultarAlertasPP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbOcultarAlertasPP.CheckedChanged
        ' Skipped while the form is loading, because the checkbox is set then and the alerts are
        ' loaded elsewhere.
        If Not _estaCargando Then
            CargarAlertas()
        End If
    End Sub

    ''' <summary>
    ''' Clears the old tooltip, sets the box's full text as its tooltip and shows it at once over
    ''' the form, so long numbers can be read. The next three handlers repeat this, each with its
    ''' own tooltip component.
    ''' </summary>
    Private Sub txtTelefono2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono2.TextChanged
        tt.RemoveAll()
        tt.SetToolTip(Me.txtTelefono2, Me.txtTelefono2.Text)
        tt.Show(Me.txtTelefono2.Text, Me)
    End Sub

    Private Sub txtTelefono2Tenedor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono2Tenedor.TextChanged
        tt2.RemoveAll()
        tt2.SetToolTip(Me.txtTelefono2Tenedor, Me.txtTelefono2Tenedor.Text)
        tt2.Show(Me.txtTelefono2Tenedor.Text, Me)
    End Sub

    Private Sub txtObservacion1_TextChanged(sender As Object, e As EventArgs) Handles txtObservacion1.TextChanged
        tObs.RemoveAll()
        tObs.SetToolTip(Me.txtObservacion1, Me.txtObservacion1.Text)
        tObs.Show(Me.txtObservacion1.Text, Me)
    End Sub

    Private Sub txtObservacion2_TextChanged(sender As Object, e As EventArgs) Handles txtObservacion2.TextChanged
        tObs2.RemoveAll()
        tObs2.SetToolTip(Me.txtObservacion2, Me.txtObservacion2.Text)
        tObs2.Show(Me.txtObservacion2.Text, Me)
    End Sub


#Region "Procedimientos"

    Private Sub CargarDeudas()
        ' The empty list is replaced by the query result on the next line.
        Dim entidadDeuda As New List(Of Brivitia.Dominios.Entidades.Deuda)
        entidadDeuda = New Reglas.Deudas().GetDeUnDato(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio)

        dgvPlanPagos.DataSource = entidadDeuda
    End Sub

    Private Sub CargarAlertas()
        ' The checkbox state goes to the query as a flag, so toggling it changes which alerts are
        ' listed.
        dgvAlertas.DataSource = New Reglas.AlertasCuentas().GetAll(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio, chbOcultarAlertasPP.Checked)
    End Sub

    Private Sub CargarGestiones()
        dgvGestiones.DataSource = (New Reglas.GestionesCuentas).GetAll(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio)
    End Sub

    ''' <summary>
    ''' Runs one alert action, then always reloads _entidad.Alerts and the grid, even when a delete
    ''' is declined. The one exception is a cancelled early deactivation, which exits without
    ''' reloading.
    ''' </summary>
    Private Sub AlertasAdministrar(ByVal estadoAlerta As Estado)
        Dim r As New AlertasCuentas
        Dim e As AlertaCuenta
        Select Case estadoAlerta
            Case Estado.Insertar
                e = New AlertaCuenta
                ' New alerts are stamped with the logged-in user's name and linked to the current
                ' account.
                e.Usuario = Brivitia.Entidades.Usuario.Actual.Nombre
                e.Cuenta = _entidad

                Dim f As New AlertasCuentasDetalle(e)
                f.StateForm = StateForm.Insertar
                f.ShowDialog()

            Case Estado.Modificar
                ' The alert id is read from the alidAlerta cell of the current row. The same
                ' lookup is used for delete and toggle.
                e = (New AlertasCuentas).GetUno(Long.Parse(dgvAlertas.CurrentRow.Cells("alidAlerta").Value.ToString))

                Dim f As New AlertasCuentasDetalle(e)
                f.StateForm = StateForm.Modificar
                f.ShowDialog()

            Case Estado.Eliminar
                If MessageBox.Show("Desea eliminar el alerta?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    e = (New AlertasCuentas).GetUno(Long.Parse(dgvAlertas.CurrentRow.Cells("alidAlerta").Value.ToString))
                    r.Borrar(e)

                    MessageBox.Show("El alerta ha sido eliminada exitosamente!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Case Estado.ActivarDesactivar
                e = (New AlertasCuentas).GetUno(Long.Parse(dgvAlertas.CurrentRow.Cells("alidAlerta").Value.ToString))
                ' Acts as a toggle. Reactivating needs no confirmation. Deactivating an alert
                ' whose FechaAlerta is still in the future asks first, and answering No leaves
                ' without saving.
                If e.Desactivar Then
                    e.Desactivar = False
                Else
                    If e.FechaAlerta > DateTime.Now Then
                        If MessageBox.Show("La fecha de la Alerta aun no se ha cumplido. Esta seguro que desea desactivarla?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
                            Exit Sub
                        End If
                    End If
                    e.Desactivar = True
                End If

                ' Only the toggle branch saves here. For insert and modify, saving is left to the
                ' detail dialog.
                r.Actualizar(e)

        End Select

        _entidad.Alertas = r.GetDeUnaCuenta(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio)
        CargarAlertas()
    End Sub


    ''' <summary>
    ''' For each debt row, picks the first tier whose cutoff date is today or later and adds that
    ''' row's matching Importe. The cutoffs always come from the first row. Example: with today the
    ''' 15th, Actualizacion1 the 10th and Actualizacion2 the 20th, every row adds its Importe2.
    ''' </summary>
    Private Sub TotalDeuda()
        Dim dt As New DataTable
        Dim d As New Reglas.Deudas
        dt = d.GetTotalDeuda(CLng(_entidad.Cuenta), CInt(_entidad.IdTipoImpuesto), CInt(_entidad.IdMunicipio))

        Dim total As Decimal = 0
        For Each r As DataRow In dt.Rows
            ' Cutoffs 1 to 4 are parsed without an emptiness check, so a blank value there throws.
            If Date.Today() <= Date.Parse(dt.Rows(0).Item("Actualizacion1").ToString) Then
                total += Decimal.Parse(r.Item("Importe1").ToString)
            ElseIf Date.Today <= Date.Parse(dt.Rows(0).Item("Actualizacion2").ToString) Then
                total += Decimal.Parse(r.Item("Importe2").ToString)
            ElseIf Date.Today <= Date.Parse(dt.Rows(0).Item("Actualizacion3").ToString) Then
                total += Decimal.Parse(r.Item("Importe3").ToString)
            ElseIf Date.Today() <= Date.Parse(dt.Rows(0).Item("Actualizacion4").ToString) Then
                total += Decimal.Parse(r.Item("Importe4").ToString)
            ElseIf Not String.IsNullOrEmpty(dt.Rows(0).Item("Actualizacion5").ToString) AndAlso Date.Today <= Date.Parse(dt.Rows(0).Item("Actualizacion5").ToString) Then
                total += Decimal.Parse(r.Item("Importe5").ToString)
            ElseIf Not String.IsNullOrEmpty(dt.Rows(0).Item("Actualizacion6").ToString) AndAlso Date.Today <= Date.Parse(dt.Rows(0).Item("Actualizacion6").ToString) Then
                total += Decimal.Parse(r.Item("Importe6").ToString)
            ElseIf Not String.IsNullOrEmpty(dt.Rows(0).Item("Actualizacion7").ToString) AndAlso Date.Today <= Date.Parse(dt.Rows(0).Item("Actualizacion7").ToString) Then
                total += Decimal.Parse(r.Item("Importe7").ToString)
            ElseIf Not String.IsNullOrEmpty(dt.Rows(0).Item("Actualizacion8").ToString) AndAlso Date.Today <= Date.Parse(dt.Rows(0).Item("Actualizacion8").ToString) Then
                total += Decimal.Parse(r.Item("Importe8").ToString)
            ElseIf Not String.IsNullOrEmpty(dt.Rows(0).Item("Actualizacion9").ToString) AndAlso Date.Today <= Date.Parse(dt.Rows(0).Item("Actualizacion9").ToString) Then
                total += Decimal.Parse(r.Item("Importe9").ToString)
            ElseIf Not String.IsNullOrEmpty(dt.Rows(0).Item("Actualizacion10").ToString) AndAlso Date.Today <= Date.Parse(dt.Rows(0).Item("Actualizacion10").ToString) Then
                total += Decimal.Parse(r.Item("Importe10").ToString)
            ElseIf Not String.IsNullOrEmpty(dt.Rows(0).Item("Actualizacion11").ToString) AndAlso Date.Today <= Date.Parse(dt.Rows(0).Item("Actualizacion11").ToString) Then
                total += Decimal.Parse(r.Item("Importe11").ToString)
            Else
                ' When every cutoff has passed, Importe12 is used, and only if it is not blank.
                If Not String.IsNullOrEmpty(r.Item("Importe12").ToString) Then
                    total += Decimal.Parse(r.Item("Importe12").ToString)
                End If
            End If
        Next

        ' With no debt rows the total stays 0, and only then is GetDeUnaCuentaActivaDesactivar
        ' called for the account.
        txtTotalDeuda.Text = total.ToString
        Dim objAlertas As New AlertasCuentas
        If dt.Rows.Count = 0 Then
            objAlertas.GetDeUnaCuentaActivaDesactivar(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio)
        End If

    End Sub

    Private Sub CargarDgvAlertas_TipoNotificacion()
        For Each row As DataGridViewRow In dgvAlertas.Rows
            ' Copies the id of each row's TipoNotificacion object from the alTipoNotificacion cell
            ' into the TipoNotificacion column as text.
            row.Cells("TipoNotificacion").Value = CType(row.Cells("alTipoNotificacion").Value, TipoNotificacion).IdTipoNotificacion.ToString
        Next
        dgvAlertas.Refresh()

    End Sub

    Private Function HayPromesasDePagosPendientes() As Boolean
        ' Starts as True and becomes False when the pending-instalment count is zero or negative.
        Dim resultado As Boolean = True

        Dim dominioDetalleAcuerdo As New AcuerdosDetalles
        Dim cantCuotasPendientes As Integer = dominioDetalleAcuerdo.cantidadCuotasPendientesPorDato(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio)
        If cantCuotasPendientes <= 0 Then
            resultado = False
        End If

        Return resultado
    End Function

    Private Function TipoDePromesaActiva() As String
        Dim dominioAcuerdos As New Acuerdos
        ' A promise type of "O" shows the online label, and any other value shows the postal one.
        Return IIf(dominioAcuerdos.GetTipoPromesaActiva(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio) = "O", "Promesa de Pago - Online", "Promesa de Pago - Postal")

    End Function

    Private Sub RefrescarPGA()
        ' When the account's text form is empty, the lists are cleared instead of queried.
        If String.IsNullOrEmpty(_entidad.Cuenta.ToString) Then
            _entidad.Deudas = New List(Of Brivitia.Dominios.Entidades.Deuda)()
            _entidad.Gestiones = New List(Of Brivitia.Dominios.Entidades.GestionCuenta)()
            _entidad.Alertas = New List(Of Brivitia.Dominios.Entidades.AlertaCuenta)()
        Else
            _entidad.Deudas = New Reglas.Deudas().GetDeUnDato(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio)
            _entidad.Gestiones = New Reglas.GestionesCuentas().GetDeUnDato(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio)
            _entidad.Alertas = New Reglas.AlertasCuentas().GetDeUnaCuenta(_entidad.Cuenta, _entidad.IdTipoImpuesto, _entidad.IdMunicipio)
        End If

        ' The debt grid is bound to the list just loaded. The follow-up and alert grids re-query
        ' through GetAll instead.
        dgvPlanPagos.DataSource = _entidad.Deudas

        CargarGestiones()
        CargarAlertas()

        ' The label text is fetched only when there are pending instalments, which saves the extra
        ' query otherwise.
        lblPromesaDePagoActiva.Visible = HayPromesasDePagosPendientes()
        If lblPromesaDePagoActiva.Visible Then
            lblPromesaDePagoActiva.Text = TipoDePromesaActiva()
        End If
    End Sub

    Private Sub txtNroDocResponsable_Leave(sender As Object, e As EventArgs) Handles txtNroDocResponsable.Leave

        ' An empty box is set to "0" when focus leaves it, so numeric parsing elsewhere does not
        ' meet an empty string. Text that is only whitespace is kept. The next two handlers do the
        ' same.
        If txtNroDocResponsable.Text = "" Then
            txtNroDocResponsable.Text = "0"
        End If

    End Sub

    Private Sub CPResponsable_Leave(sender As Object, e As EventArgs) Handles CPResponsable.Leave

        If CPResponsable.Text = "" Then
            CPResponsable.Text = "0"
        End If

    End Sub

    Private Sub NroResponsable_Leave(sender As Object, e As EventArgs) Handles NroResponsable.Leave

        If NroResponsable.Text = "" Then
            NroResponsable.Text = "0"
        End If

    End Sub

#End Region

End Class
End Namespace

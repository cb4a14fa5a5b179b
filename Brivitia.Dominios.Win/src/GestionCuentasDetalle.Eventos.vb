' Shows the details of one account and lets the user open its debts, manage its collection actions
' and alerts, and launch notifications. OnLoad fills the combos, binds the account to the controls
' and, in Update mode, loads the debt plan, totals, alerts and actions. Each handler changes data
' through a child dialog or a rules object, then reloads the affected list from the store and
' rebinds it. Every handler casts the inherited _entidad to Cuenta and uses its Cuenta,
' IdTipoImpuesto and IdMunicipio as the lookup key.
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Win
Imports Brivitia.Reglas

Namespace Brivitia.Dominios.Win
Partial Public Class GestionCuentasDetalle
    Inherits BaseDetalle

    ''' <summary>
    ''' Stays True while OnLoad binds controls and fills the grids, and is cleared only after that
    ''' work succeeds, just before the tooltips are set.
    ''' </summary>
    Private _estaCargando As Boolean = True
    ''' <summary>
    ''' Each of the four tooltips is tied to one text box in OnLoad and shows that box's text as it
    ''' stood at load time.
    ''' </summary>
    Dim tt As New ToolTip
    Dim tt2 As New ToolTip
    Dim tObs As New ToolTip
    Dim tObs2 As New ToolTip
    Dim _sortColumn As New Publicos.sortColumnClass

#Region " Constructores "

    Public Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Keeps the given account in the inherited _entidad, which OnLoad binds and every handler
    ''' reads through a cast to Cuenta.
    ''' </summary>
    Public Sub New(ByVal entidad As Dominios.Entidades.Cuenta)

        InitializeComponent()

        _entidad = entidad

    End Sub

#End Region

#Region " Metodos "

    ''' <summary>
    ''' The base load runs first. The debt grid, totals, alerts and actions are loaded only in
    ''' Update mode. Any failure is shown as a message, and the Finally block restores the cursor
    ''' either way.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            Me.Cursor = Cursors.WaitCursor

            Call (New Brivitia.Reglas.Localidades()).GetAll()

            Dim pub As New Publicos

            pub.CargarComboTipoTelefono(cmbTipoTelefonoTenedor)
            pub.CargarComboTipoTelefono(cmbTipoTelefonoTenedor2)

            Dim regla As New EstadosRegistros
            BindearControles(_entidad, _liSources)
            If StateForm = Brivitia.Win.StateForm.Update Then
                'CARGA DEL PLAN DE DEUDAS

                dgvPlanPagos.DataSource = CType(_entidad, Dominios.Entidades.Cuenta).Deudas
                TotalDeuda()

                'Cargar las deudas impagas
                CargarDeudas()

                CargarAlertas()
                CargarGestiones()
            End If

            ' The Notifications button is enabled only when the plan grid has at least one row.
            btnNotificaciones.Enabled = dgvPlanPagos.Rows.Count > 0

            lblPromesaDePagoActiva.Visible = HayPromesasDePagosPendientes()

            ' The promise label's text is computed only when there is a pending payment promise to
            ' show.
            If lblPromesaDePagoActiva.Visible = True Then
                lblPromesaDePagoActiva.Text = TipoDePromesaActiva()
            End If

            _estaCargando = False
            tt.SetToolTip(txtTelefono2, txtTelefono2.Text)
            tt2.SetToolTip(txtTelefono2Tenedor, txtTelefono2Tenedor.Text)
            tObs.SetToolTip(txtObservacion1, txtObservacion1.Text)
            tObs2.SetToolTip(txtObservacion2, txtObservacion2.Text)
            tt.IsBalloon = True
            tt2.IsBalloon = True
            tObs.IsBalloon = True
            tObs2.IsBalloon = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Supplies the account rules to the base detail form, building a new instance on each call.
    ''' </summary>
    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return (New Brivitia.Dominios.Reglas.Cuentas)
    End Function

#End Region

    ''' <summary>
    ''' Only closes the form; nothing is saved here.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The debt key comes from the row of the first selected cell, not from e. An empty cell makes
    ''' Value.ToString or Parse throw, and the Catch block reports it.
    ''' </summary>
    Private Sub dgvPlanPagos_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPlanPagos.CellDoubleClick
        Try
            Dim cuenta As Long = Long.Parse(dgvPlanPagos.SelectedCells(0).OwningRow.Cells("Cuenta").Value.ToString)
            Dim idTipoImpuesto As Integer = Integer.Parse(dgvPlanPagos.SelectedCells(0).OwningRow.Cells("IdTipoImpuesto").Value.ToString)
            Dim idMunicipio As Integer = Integer.Parse(dgvPlanPagos.SelectedCells(0).OwningRow.Cells("IdMunicipio").Value.ToString)
            Dim periodo As String = dgvPlanPagos.SelectedCells(0).OwningRow.Cells("ppPeriodo").Value.ToString


            Dim d As Deuda = (New Deudas).GetUno(cuenta, idTipoImpuesto, idMunicipio, periodo)
            Dim frm As PlanDeCuentasDetalle = New PlanDeCuentasDetalle(d)
            frm.StateForm = Brivitia.Win.StateForm.Update
            frm.ShowDialog()
            frm.Dispose()

            ' The debts are fetched again by the account key and rebound, so changes made in the
            ' dialog show up. The total and the promise label are then recomputed from the new
            ' list.
            CType(_entidad, Dominios.Entidades.Cuenta).Deudas = (New Deudas).GetDeUnDato(CType(_entidad, Dominios.Entidades.Cuenta).Cuenta, CType(_entidad, Dominios.Entidades.Cuenta).IdTipoImpuesto, CType(_entidad, Dominios.Entidades.Cuenta).IdMunicipio)
            dgvPlanPagos.DataSource = CType(_entidad, Dominios.Entidades.Cuenta).Deudas

            TotalDeuda()

            lblPromesaDePagoActiva.Visible = HayPromesasDePagosPendientes()

            If lblPromesaDePagoActiva.Visible = True Then
                lblPromesaDePagoActiva.Text = TipoDePromesaActiva()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region " Pestaña - Gestiones de la cuenta "

    ''' <summary>
    ''' The new action starts with the current user's name and this account. The list is reloaded
    ''' whether or not the dialog saved anything.
    ''' </summary>
    Private Sub btnInsertarGestion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertarGestion.Click
        Try
            Dim r As New GestionesCuentas
            Dim ent As New GestionCuenta
            ent.Usuario = Brivitia.Entidades.Usuario.Actual.Nombre
            ent.Cuenta = CType(_entidad, Dominios.Entidades.Cuenta)
            Dim frm As GestionesCuentasDetalles = New GestionesCuentasDetalles(ent)
            frm.StateForm = Brivitia.Win.StateForm.Insert
            frm.ShowDialog()

            CType(_entidad, Dominios.Entidades.Cuenta).Gestiones = r.GetDeUnDato(CType(_entidad, Dominios.Entidades.Cuenta).Cuenta, CType(_entidad, Dominios.Entidades.Cuenta).IdTipoImpuesto, CType(_entidad, Dominios.Entidades.Cuenta).IdMunicipio)
            CargarGestiones()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub btnBorrarGestion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarGestion.Click
        Try
            ' Deletion needs a selected cell and a Yes answer. The id is then read from
            ' CurrentRow, which may differ from the selected cell's row.
            If dgvGestiones.SelectedCells.Count > 0 AndAlso MessageBox.Show("Desea eliminar la gestion?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The full record is loaded by id so that Borrar receives a complete entity.
                Dim estado As GestionCuenta = New GestionesCuentas().GetUno(Long.Parse(dgvGestiones.CurrentRow.Cells("gidGestion").Value.ToString))
                Dim r As New GestionesCuentas
                r.Borrar(estado)

                MessageBox.Show("La gestion ha sido eliminada exitosamente!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

                CType(_entidad, Dominios.Entidades.Cuenta).Gestiones = r.GetDeUnDato(CType(_entidad, Dominios.Entidades.Cuenta).Cuenta, CType(_entidad, Dominios.Entidades.Cuenta).IdTipoImpuesto, CType(_entidad, Dominios.Entidades.Cuenta).IdMunicipio)
                CargarGestiones()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

#End Region

#Region " Alertas "

    ''' <summary>
    ''' Insert needs no selection. Delete and modify below run only when a row is selected, and all
    ''' three pass their mode to AlertasAdministrar.
    ''' </summary>
    Private Sub btnInsertarAlerta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertarAlerta.Click
        Try
            AlertasAdministrar(Estado.Insertar)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub btnBorrarAlerta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarAlerta.Click
        Try
            If dgvAlertas.SelectedCells.Count > 0 Then
                AlertasAdministrar(Estado.Eliminar)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub dgvAlertas_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvAlertas.CellDoubleClick
        Try
            If dgvAlertas.SelectedCells.Count > 0 Then
                AlertasAdministrar(Estado.Modificar)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

#End Region


    Private Sub btnNotificaciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotificaciones.Click
        Try
            'Se salva antes de pasarse a la notificacion

            Dim reglasCuentas As New Dominios.Reglas.Cuentas
            ' The save follows StateForm, inserting in Insert mode and updating otherwise.
            If Me.StateForm = Brivitia.Win.StateForm.Insert Then
                reglasCuentas.Insertar(_entidad)
            Else
                reglasCuentas.Actualizar(_entidad)
            End If

            ' The account is reloaded by its key after the save, so the notifications dialog works
            ' on the stored state. RefrescarPGA runs both before and after that dialog.
            _entidad = New Dominios.Reglas.Cuentas().GetUno(CType(_entidad, Dominios.Entidades.Cuenta).Cuenta, CType(_entidad, Dominios.Entidades.Cuenta).IdTipoImpuesto, CType(_entidad, Dominios.Entidades.Cuenta).IdMunicipio)
            RefrescarPGA()

            Dim num As New NotificacionesCuentas(CType(_entidad, Dominios.Entidades.Cuenta))
            num.ShowDialog()
            num.Dispose()

            RefrescarPGA()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub

End Class
End Namespace

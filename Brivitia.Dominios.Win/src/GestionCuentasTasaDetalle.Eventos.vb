' Handles the events of a detail form for an account (Cuenta) held in _entidad. OnLoad binds the
' account to the controls, and other handlers open modal dialogs for its debts, gestiones, alerts,
' notifications, agreements and e-mail. After each dialog closes, the handler re-reads the
' affected list into _entidad and reloads the grid, or calls RefrescarPGA, so the form shows what
' the dialog changed. Whether the account's tax type is generic decides which debt list and detail
' form are used and which letter is mailed. The phone buttons build a URL from
' Publicos.URLTeleprom and the number, then run ConectarTeleprom on a background thread.
Imports Brivitia.Win
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.Reglas
Imports System.Threading

Namespace Brivitia.Dominios.Win
Partial Public Class GestionCuentasTasaDetalle
    Inherits BaseDetalle

#Region "Constructores"

    ''' <summary>
    ''' Parameterless constructor used by the designer; _entidad is not assigned here.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent() .

    End Sub

    ''' <summary>
    ''' Takes the account the form shows and keeps it in _entidad, which OnLoad binds to the
    ''' controls.
    ''' </summary>
    Public Sub New(ByVal entidad As Cuenta)
        MyBase.New()

        InitializeComponent()

        Me._entidad = entidad
    End Sub

#End Region

    ''' <summary>
    ''' Accept only closes the form; nothing is saved in this handler.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAceptar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stays True while OnLoad fills the controls and becomes False only after loading, so
    ''' chbOcultarAlertasPP_CheckedChanged does not call CargarAlertas during binding.
    ''' </summary>
    Private _estaCargando As Boolean = True
    ''' <summary>
    ''' One tooltip per text box: tt for txtTelefono2, tt2 for txtTelefono2Tenedor, and tObs and
    ''' tObs2 for the two observation boxes. Each box's TextChanged handler resets its own tooltip.
    ''' </summary>
    Private tt As New ToolTip
    Private tt2 As New ToolTip
    Private tObs As New ToolTip
    Private tObs2 As New ToolTip
    ''' <summary>
    ''' Binds the account and, only in Update state, loads the debt total, debts, alerts and
    ''' gestiones. Any exception is shown as an information message and Finally restores the cursor.
    ''' A failing step skips every step after it, including clearing _estaCargando.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim rLocalidades As New Brivitia.Reglas.Localidades
            rLocalidades.GetAll()


            ' The two holder phone-type combos are filled before BindearControles binds the
            ' account to the controls.
            Dim p As New Publicos
            p.CargarComboTipoTelefono(Me.cmbTipoTelefonoTenedor)
            p.CargarComboTipoTelefono(Me.cmbTipoTelefonoTenedor2)

            Dim rEstadosRegistros As New EstadosRegistros

            MyBase.BindearControles(Me._entidad, Me._liSources)

            Dim rTiposImpuestos As New Reglas.TiposImpuestos
            ' The account's tax type decides between CargarDeudasGenericas and CargarDeudas, and
            ' whether chbPeriodosPagos is shown.
            Dim tipoImp = rTiposImpuestos.GetUno(_entidad.IdTipoImpuesto)

            ' Totals and lists load only in Update state; in any other state the grids keep
            ' whatever BindearControles left in them.
            If Me.StateForm = Brivitia.Win.StateForm.Update Then
                TotalDeuda()
                If (tipoImp.EsGenerico = True) Then
                    Me.CargarDeudasGenericas()
                Else
                    Me.CargarDeudas()
                End If
                Me.CargarAlertas()
                Me.CargarGestiones()
            End If

            ' Enabled only when the debt grid has at least one row after the loads above.
            btnNotificaciones.Enabled = dgvPlanPagos.Rows.Count > 0

            ' The label appears only when HayPromesasDePagosPendientes is true, and its text is
            ' the kind returned by TipoDePromesaActiva.
            lblPromesaDePagoActiva.Visible = HayPromesasDePagosPendientes()
            If lblPromesaDePagoActiva.Visible Then
                lblPromesaDePagoActiva.Text = TipoDePromesaActiva()
            End If

            ' chbPeriodosPagos is only made visible here, never hidden, so its designer setting
            ' stays when CartaGenerica is false.
            If tipoImp.CartaGenerica = True Then
                chbPeriodosPagos.Visible = True
            End If


            _estaCargando = False


            ' Each tooltip starts with the text loaded from the account, and the TextChanged
            ' handlers below keep it up to date.
            tt.SetToolTip(txtTelefono2, txtTelefono2.Text)
            tt2.SetToolTip(txtTelefono2Tenedor, txtTelefono2Tenedor.Text)
            tObs.SetToolTip(txtObservacionTelefonoTenedor, txtObservacionTelefonoTenedor.Text)
            tObs2.SetToolTip(txtObservacionTelefonoTenedor2, txtObservacionTelefonoTenedor2.Text)
            tt.IsBalloon = True
            tt2.IsBalloon = True
            tObs.IsBalloon = True
            tObs2.IsBalloon = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Cuentas
    End Function

    ''' <summary>
    ''' Opens the debt in the selected row in the matching detail form, generic or regular. It then
    ''' re-reads the account's debts, rebinds the grid and recomputes the total and the promise
    ''' label. Key values come from the named cells Cuenta, IdTipoImpuesto, IdMunicipio and
    ''' ppPeriodo. An empty or non-numeric value throws, and the error is shown as a message.
    ''' </summary>
    Private Sub dgvPlanPagos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPlanPagos.CellDoubleClick

        Try
            Dim nroCuenta As Long = Long.Parse(dgvPlanPagos.SelectedCells(0).OwningRow.Cells("Cuenta").Value.ToString())
            Dim idti As Integer = Integer.Parse(dgvPlanPagos.SelectedCells(0).OwningRow.Cells("IdTipoImpuesto").Value.ToString())
            Dim idmuni As Integer = Integer.Parse(dgvPlanPagos.SelectedCells(0).OwningRow.Cells("IdMunicipio").Value.ToString())
            Dim ppPeriodo As String = dgvPlanPagos.SelectedCells(0).OwningRow.Cells("ppPeriodo").Value.ToString()
            Dim rTiposImpuestos As New Reglas.TiposImpuestos
            ' The branch follows the account's tax type, not the row's IdTipoImpuesto cell.
            Dim tipoImp = rTiposImpuestos.GetUno(_entidad.IdTipoImpuesto)

            If (tipoImp.EsGenerico = True) Then
                ' Generic debts are fetched by IdDeuda along with account, tax type and
                ' municipality; regular debts use the ppPeriodo period instead.
                Dim iddeuda As Long = Long.Parse(dgvPlanPagos.SelectedCells(0).OwningRow.Cells("IdDeuda").Value.ToString())
                Dim deudaGen = (New DeudasGenericas).GetUno(nroCuenta, idti, idmuni, iddeuda)
                Dim f As New DeudasGenericasDetalle(deudaGen)
                f.StateForm = Brivitia.Win.StateForm.Update
                f.ShowDialog()

                ' Assigning the freshly read list as DataSource makes the grid show the dialog's
                ' edits without updating rows one by one.
                Me._entidad.DeudasGenericas = (New DeudasGenericas).GetDeUnDato(Me._entidad.Cuenta, Me._entidad.IdTipoImpuesto, Me._entidad.IdMunicipio)
                dgvPlanPagos.DataSource = Me._entidad.DeudasGenericas
            Else
                Dim deudaSel = (New Deudas).GetUno(nroCuenta, idti, idmuni, ppPeriodo)
                Dim f As New PlanDeCuentasDetalle(deudaSel)
                f.StateForm = Brivitia.Win.StateForm.Update
                f.ShowDialog()

                Me._entidad.Deudas = (New Deudas).GetDeUnDato(Me._entidad.Cuenta, Me._entidad.IdTipoImpuesto, Me._entidad.IdMunicipio)
                dgvPlanPagos.DataSource = Me._entidad.Deudas

            End If


            ' The total and the promise label are recomputed because the edited debt may change
            ' both.
            TotalDeuda()
            lblPromesaDePagoActiva.Visible = HayPromesasDePagosPendientes()
            If lblPromesaDePagoActiva.Visible Then
                lblPromesaDePagoActiva.Text = TipoDePromesaActiva()
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Creates a gestion for the account, stamped with the current user's name, and opens it in
    ''' Insert state. Afterwards it re-reads and reloads the account's gestiones whether or not the
    ''' dialog saved anything.
    ''' </summary>
    Private Sub btnInsertarGestion_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertarGestion.Click

        Try

            Dim rGestionesCuentas As New GestionesCuentas
            Dim nueva As New GestionCuenta With {.Usuario = Usuario.Actual.Nombre, .Cuenta = Me._entidad}
            Dim f As New GestionesCuentasDetalles(nueva)
            f.StateForm = Brivitia.Win.StateForm.Insert
            f.ShowDialog()
            Me._entidad.Gestiones = rGestionesCuentas.GetDeUnDato(Me._entidad.Cuenta, Me._entidad.IdTipoImpuesto, Me._entidad.IdMunicipio)
            Me.CargarGestiones()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' After confirmation, reads the id from the current row's gidGestion cell, fetches that
    ''' gestion and passes it to Borrar. It then re-reads the list and reloads the grid. The guard
    ''' checks SelectedCells, but the id is read from CurrentRow.
    ''' </summary>
    Private Sub btnBorrarGestion_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBorrarGestion.Click

        Try
            If dgvGestiones.SelectedCells.Count > 0 Then
                If MessageBox.Show("Desea eliminar la gestion?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim gid As Long = Long.Parse(dgvGestiones.CurrentRow.Cells("gidGestion").Value.ToString)

                    Dim regla As New GestionesCuentas
                    Dim g As GestionCuenta = regla.GetUno(gid)
                    Dim rGestiones As New GestionesCuentas
                    rGestiones.Borrar(g)
                    MessageBox.Show("La gestion ha sido eliminada exitosamente!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Me._entidad.Gestiones = rGestiones.GetDeUnDato(Me._entidad.Cuenta, Me._entidad.IdTipoImpuesto, Me._entidad.IdMunicipio)
                    Me.CargarGestiones()

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Inserting, deleting, editing and toggling alerts all go through AlertasAdministrar with an
    ''' Estado value. Delete, edit and toggle run only when dgvAlertas has a selected cell.
    ''' </summary>
    Private Sub btnInsertarAlerta_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertarAlerta.Click
        Try

            AlertasAdministrar(Estado.Insertar)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnBorrarAlerta_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBorrarAlerta.Click

        Try
            If dgvAlertas.SelectedCells.Count > 0 Then
                AlertasAdministrar(Estado.Eliminar)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Handles CellContentDoubleClick, so it fires only on a double click over a cell's content.
    ''' </summary>
    Private Sub dgvAlertas_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvAlertas.CellContentDoubleClick
        Try
            If dgvAlertas.SelectedCells.Count > 0 Then
                AlertasAdministrar(Estado.Modificar)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the account first, with Insertar in Insert state and Actualizar otherwise. It then
    ''' reloads the account by account, tax type and municipality so the notifications dialog gets
    ''' the stored version. RefrescarPGA runs before the dialog for the save and again after it for
    ''' any notifications made there.
    ''' </summary>
    Private Sub btnNotificaciones_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNotificaciones.Click
        Try
            Dim rCuentas As New Cuentas
            If StateForm = Brivitia.Win.StateForm.Insert Then
                rCuentas.Insertar(Me._entidad)
            Else
                rCuentas.Actualizar(Me._entidad)
            End If

            Me._entidad = (New Cuentas).GetUno(Me._entidad.Cuenta, Me._entidad.IdTipoImpuesto, Me._entidad.IdMunicipio)
            RefrescarPGA()

            Dim f As New NotificacionesCuentas(Me._entidad)
            f.ShowDialog()
            RefrescarPGA()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnActDesact_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnActDesact.Click
        Try
            If dgvAlertas.SelectedCells.Count > 0 Then
                AlertasAdministrar(Estado.ActivarDesactivar)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the agreement form with a new Acuerdo linked to the account, then calls RefrescarPGA.
    ''' This handler has no Try, so an exception from the dialog is not caught here.
    ''' </summary>
    Private Sub tsbNuevo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbNuevo.Click
        Dim acuerdoNuevo As New Acuerdo
        acuerdoNuevo.Cuenta = Me._entidad

        Dim acu As New AcuerdosABM(acuerdoNuevo)
        acu.ShowDialog()
        RefrescarPGA()


    End Sub

    ''' <summary>
    ''' Picks a fixed letter id depending on whether the account's tax type is generic. It opens the
    ''' mail form addressed to the account's e-mail, using the letter's Texto plus its Texto2RTF
    ''' followed by a line break and the Firma.
    ''' </summary>
    Private Sub tsbMail_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbMail.Click
        Dim cartaSel As Carta
        Dim rTiposImpuestos As New Reglas.TiposImpuestos
        Dim tipoImp = rTiposImpuestos.GetUno(_entidad.IdTipoImpuesto)
        If tipoImp.EsGenerico = True Then
            cartaSel = (New Reglas.Cartas).GetUno(705)
        Else
            cartaSel = (New Reglas.Cartas).GetUno(2000)
        End If

        'verificar si el texto reemplazado es distinto nulo
        If cartaSel.Texto2RTF Is Nothing Then
            MessageBox.Show("Debe ingresar Texto2 en la carta: " & cartaSel.IdCarta, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Dim f As New EnvioDeCorreo(Me._entidad.Cuenta, Me._entidad.IdTipoImpuesto, Me._entidad.IdMunicipio, Me._entidad.CorreoElectronico, cartaSel.Texto, cartaSel.Texto2RTF & vbCrLf & cartaSel.Firma)
        f.ShowDialog()
        RefrescarPGA()
    End Sub


    Private _sortColumn As New Publicos.sortColumnClass
    Private Sub dgvGestiones_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvGestiones.ColumnHeaderMouseClick

    End Sub

    ''' <summary>
    ''' Opens the current row's gestion in Update state; after the dialog closes it re-reads and
    ''' reloads the account's gestiones.
    ''' </summary>
    Private Sub dgvGestiones_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvGestiones.CellDoubleClick
        Try
            If dgvGestiones.SelectedCells.Count > 0 Then
                Dim regla As New GestionesCuentas
                Dim gid = Long.Parse(dgvGestiones.CurrentRow.Cells("gidGestion").Value.ToString)
                Dim g As GestionCuenta = regla.GetUno(gid)
                Dim f As New GestionesCuentasDetalles(g)
                f.StateForm = Brivitia.Win.StateForm.Update
                f.ShowDialog()

                Dim rGestiones As New GestionesCuentas
                Me._entidad.Gestiones = rGestiones.GetDeUnDato(Me._entidad.Cuenta, Me._entidad.IdTipoImpuesto, Me._entidad.IdMunicipio)
                Me.CargarGestiones()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the alerts when the option changes, except during OnLoad, which loads them itself in
    ''' Update state.
    ''' </summary>
    Private Sub chbOcultarAlertasPP_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbOcultarAlertasPP.CheckedChanged
        If Not _estaCargando Then
            CargarAlertas()
        End If
    End Sub

    ''' <summary>
    ''' RemoveAll drops the old tooltip before the new text is set. Show then displays the text at
    ''' once relative to the form, so the full value is visible while typing. The three handlers
    ''' below do the same for their own boxes.
    ''' </summary>
    Private Sub txtTelefono2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtTelefono2.TextChanged
        tt.RemoveAll()
        tt.SetToolTip(txtTelefono2, txtTelefono2.Text)
        tt.Show(txtTelefono2.Text, Me)
    End Sub

    Private Sub txtTelefono2Tenedor_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtTelefono2Tenedor.TextChanged
        tt2.RemoveAll()
        tt2.SetToolTip(txtTelefono2Tenedor, txtTelefono2Tenedor.Text)
        tt2.Show(txtTelefono2Tenedor.Text, Me)
    End Sub

    Private Sub txtObservacionTelefonoTenedor_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtObservacionTelefonoTenedor.TextChanged
        tObs.RemoveAll()
        tObs.SetToolTip(txtObservacionTelefonoTenedor, txtObservacionTelefonoTenedor.Text)
        tObs.Show(txtObservacionTelefonoTenedor.Text, Me)
    End Sub
    Private Sub txtObservacionTelefonoTenedor2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtObservacionTelefonoTenedor2.TextChanged
        tObs2.RemoveAll()
        tObs2.SetToolTip(txtObservacionTelefonoTenedor2, txtObservacionTelefonoTenedor2.Text)
        tObs2.Show(txtObservacionTelefonoTenedor2.Text, Me)
    End Sub

    ''' <summary>
    ''' Builds _URL from Publicos.URLTeleprom plus the number and starts ConectarTeleprom on a new
    ''' thread, so the form is not blocked while it connects. Both phone buttons write the same
    ''' _URL. The cursor is reset in Finally right after the thread starts, not when the connection
    ''' ends.
    ''' </summary>
    Private Sub btnTelefono_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTelefono.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' An empty box shows a warning and moves focus to it instead of dialing.
            If Me.txtTelefono2.Text <> "" Then
                _URL = (Publicos.URLTeleprom & Me.txtTelefono2.Text)

                _Teleprom = New Thread(AddressOf ConectarTeleprom)
                _Teleprom.Start()

            Else
                MessageBox.Show("Ingrese un teléfono.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.txtTelefono2.Focus()
            End If

        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Same as btnTelefono_Click, but for the holder's number in txtTelefono2Tenedor.
    ''' </summary>
    Private Sub btnTelefono2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTelefono2.Click


        Try
            Me.Cursor = Cursors.WaitCursor
            If Me.txtTelefono2Tenedor.Text <> "" Then
                _URL = (Publicos.URLTeleprom & Me.txtTelefono2Tenedor.Text)

                _Teleprom = New Thread(AddressOf ConectarTeleprom)
                _Teleprom.Start()

            Else
                MessageBox.Show("Ingrese un teléfono.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.txtTelefono2Tenedor.Focus()
            End If

        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub


End Class
End Namespace

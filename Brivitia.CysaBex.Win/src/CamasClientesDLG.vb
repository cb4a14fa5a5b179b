' Shows a dialog where the user picks a Cama for a CamaCliente and sets its type, charges and user
' flags, then returns it through the CamaCliente property. The caller sets StateForm, and
' CamaCliente too when editing, before showing the form. OnLoad fills the type combo and either
' loads the existing values or starts a new object. The search control's events fill in the chosen
' Cama, and Aceptar copies the remaining controls in before closing with OK.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Controles
Public Class CamasClientesDLG

    Private _publicos As Publicos

#Region " Campos "

    ''' <summary>
    ''' Must be set before the form loads: Actualizar loads and locks the existing record, and any
    ''' other value starts a blank CamaCliente.
    ''' </summary>
    Public StateForm As StateForm
    Private _camaCliente As CamaCliente

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' In Actualizar mode this must already hold a record before load, because RefrescarPantalla
    ''' reads its IdCama; after OK it holds the edited values.
    ''' </summary>
    Public Property CamaCliente() As CamaCliente
        Get
            Return _camaCliente
        End Get
        Set(ByVal value As CamaCliente)
            _camaCliente = value
        End Set
    End Property

#End Region

#Region " Ciclo de vida "

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        _publicos = New Publicos
        _publicos.CargaComboTipoCamaCliente(cmbTipo)
        ' Gives a default type for new records; in Actualizar mode RefrescarPantalla overrides it
        ' right after.
        cmbTipo.SelectedIndex = 0
        Try
            If Me.StateForm = Brivitia.Win.StateForm.Actualizar Then
                Me.RefrescarPantalla()
                ' Disabled only after RefrescarPantalla has run its search, so the bed of an
                ' existing record cannot be changed.
                Me.bscCama.Enabled = False
            Else
                _camaCliente = New CamaCliente
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

#End Region

#Region " Buscador Cama "

    Private Sub bscCama_BuscadorClick() Handles bscCama.BuscadorClick

        Try
            _publicos.PreparaGrillaCamas(Me.bscCama)
            Dim cama As New Reglas.Camas
            ' Searches using the typed text and only returns beds whose state is "ALTA".
            Me.bscCama.Datos = cama.GetPorCodigoYEstado(Me.bscCama.Text, "ALTA", 0)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub bscCama_BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs) Handles bscCama.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                ' Guards against a selection arriving while no object exists, such as after an
                ' earlier empty selection cleared it.
                If _camaCliente Is Nothing Then _camaCliente = New CamaCliente
                If _camaCliente.Cama Is Nothing Then _camaCliente.Cama = New Cama
                Reglas.Camas.CargarUno(_camaCliente.Cama, DirectCast(e.FilaDevuelta.DataBoundItem, DataRowView).Row)
                ' The grid set up by PreparaGrillaCamas must include the Nave CodigoNave and
                ' CodigoCama columns.
                _camaCliente.Cama.NombreNave = e.FilaDevuelta.Cells(Brivitia.Entidades.Nave.Columnas.CodigoNave.ToString).Value.ToString
                Me.bscCama.Text = e.FilaDevuelta.Cells(Cama.Columnas.CodigoCama.ToString()).Value.ToString
            Else
                ' An empty selection drops the whole object, not just its Cama.
                _camaCliente = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

#End Region

#Region " Botones "

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' Checks the search control's own selection flag, so the fields below are written only
        ' once a bed was chosen.
        If Me.bscCama.Selecciono = False Then
            MessageBox.Show("Debe seleccionar una cama.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        _camaCliente.Tipo = Me.cmbTipo.SelectedValue.ToString()
        _camaCliente.Cargos = Me.chkCargos.Checked
        _camaCliente.UsuarioEmbarcacion = Me.chkUsuarioEmbarcacion.Checked

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region " Refrescar pantalla "

    Private Sub RefrescarPantalla()

        ' Looks up the bed code from IdCama and presses the search button, so the search runs
        ' again with that code as in a new selection.
        bscCama.Text = New Cliente.Camas().GetUno(_camaCliente.IdCama).CodigoCama.ToString()
        bscCama.PresionarBoton()

        ' Selects by value, so the stored Tipo must match one of the values loaded into the combo.
        cmbTipo.SelectedValue = _camaCliente.Tipo
        chkCargos.Checked = _camaCliente.Cargos
        chkUsuarioEmbarcacion.Checked = _camaCliente.UsuarioEmbarcacion

    End Sub


#End Region


End Class

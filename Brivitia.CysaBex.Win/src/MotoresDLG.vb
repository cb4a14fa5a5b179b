' A dialog for adding or editing one vessel engine record, held in an EmbarcacionMotor object that
' the caller passes in and reads back. OnLoad fills the brand, engine-type and fuel combos. When
' StateForm is Actualizar, it also copies the entity's values into the controls. Changing the
' brand reloads the model list for that brand. Accepting checks the inputs, writes them into the
' same entity object and closes with DialogResult OK. Cancelling leaves the entity untouched.
Imports Brivitia.Win.Extensiones

Public Class MotoresDLG

#Region "Propiedades"
    ''' <summary>
    ''' The caller must set this before showing the dialog. Only Actualizar fills the controls from
    ''' the entity; any other value opens the form empty in add mode.
    ''' </summary>
    Public StateForm As Brivitia.Win.StateForm
    Private _embarcacionesMotores As Entidades.EmbarcacionMotor
    Private _publicos As Publicos
    ''' <summary>
    ''' Returns the same object that btnAceptar changes in place, so the caller reads the edited
    ''' values from here after OK.
    ''' </summary>
    Public Property EmbarcacionMotor() As Entidades.EmbarcacionMotor
        Get
            Return _embarcacionesMotores
        End Get
        Set(ByVal value As Entidades.EmbarcacionMotor)
            _embarcacionesMotores = value
        End Set
    End Property
#End Region

#Region "Constructores"
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The parameterless constructor leaves the entity Nothing, so it must be set through
    ''' EmbarcacionMotor before the user accepts.
    ''' </summary>
    Public Sub New(ByVal embarcacionesMotores As Entidades.EmbarcacionMotor)
        Me.New()
        _embarcacionesMotores = embarcacionesMotores
    End Sub
#End Region

#Region "Eventos del Formulario"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' _publicos is created first because filling the brand combo can raise
        ' SelectedIndexChanged, whose handler uses _publicos.
        _publicos = New Publicos()

        MyBase.OnLoad(e)

        _publicos.CargaComboMarcasMotores(Me.cmbMarcasMotores)
        _publicos.CargaComboTiposMotores(Me.cmbTipoMotor)
        _publicos.CargaComboTipoCombustible(Me.cmbTipoCombustible)

        If Me.StateForm = Brivitia.Win.StateForm.Actualizar Then
            Me.Text = "Modificar Motor"
            ' The brand is set before the model because the brand change reloads the model list.
            ' The model id is then looked up among that brand's models.
            Me.cmbMarcasMotores.SelectedValue = _embarcacionesMotores.MarcaMotor.IdMarcaMotor
            Me.cmbModelosMotores.SelectedValue = _embarcacionesMotores.IdModeloMotor
            Me.txtNumeroSerieMotor.Text = _embarcacionesMotores.NumeroSerieMotor.ToString()
            Me.txtPotenciaMotor.Text = _embarcacionesMotores.PotenciaMotor.ToString
            Me.cmbTipoMotor.SelectedValue = _embarcacionesMotores.TipoMotor.IdTipoMotor
            Me.cmbTipoCombustible.SelectedValue = _embarcacionesMotores.IdTipoCombustible
            Me.txtAnio.Text = _embarcacionesMotores.Anio.ToString
        Else
            Me.Text = "Agregar Motor"
        End If
    End Sub

    Private Sub lnkMarcaMotor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMarcaMotor.LinkClicked
        Try
            ' The result of the detail dialog is not checked. The brand list is reloaded and its
            ' selection cleared whether the user saved or cancelled.
            Using det As New Brivitia.Win.MarcasMotoresDetalle(New Brivitia.Entidades.MarcaMotor())
                det.StateForm = Brivitia.Win.StateForm.Agregar
                det.ShowDialog()
            End Using

            _publicos.CargaComboMarcasMotores(Me.cmbMarcasMotores)
            Me.cmbMarcasMotores.SelectedIndex = -1
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub lnkModeloMotor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkModeloMotor.LinkClicked
        Try
            Using det As New Brivitia.Win.ModelosMotoresDetalle(New Brivitia.Entidades.ModeloMotor())
                det.StateForm = Brivitia.Win.StateForm.Agregar
                det.ShowDialog()

                ' The model list is reloaded for the brand currently selected in this form, while
                ' the detail form is still open inside the Using block.
                _publicos.CargaComboModelosMotores(Me.cmbModelosMotores, Me.cmbMarcasMotores.ValorSeleccionado(Of Integer))
                Me.cmbModelosMotores.SelectedIndex = -1
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        Dim marcaMotor As New Brivitia.Entidades.MarcaMotor

        Try

            Dim potenciaExacta As Integer = 0

            ' The checks stop at the first failure. The thrown message is shown by the Catch, and
            ' the dialog stays open; for example, a power of "12a" fails TryParse and shows the
            ' power message.
            If Me.cmbMarcasMotores.SelectedValue Is Nothing Then
                Throw New Exception("Debe seleccionar una marca de motor.")
            End If

            If Me.cmbModelosMotores.SelectedIndex < 0 Then
                Throw New Exception("Debe seleccionar un modelo de motor.")
            End If

            If Not Integer.TryParse(Me.txtPotenciaMotor.Text, potenciaExacta) Then
                Throw New Exception("La potencia ingresada no es válida.")
            End If

            If Me.cmbTipoMotor.SelectedItem Is Nothing Then
                Throw New Exception("Debe seleccionar un tipo de motor.")
            End If

            ' Only emptiness is checked here. A non-numeric year passes this check, and
            ' Integer.Parse below then throws, and that error reaches the same Catch.
            If String.IsNullOrEmpty(txtAnio.Text) Then
                Throw New Exception("No se ha ingresado el Año del Motor.")
            End If

            If Me.cmbTipoCombustible.SelectedIndex < 0 Then
                Throw New Exception("Debe seleccionar un tipo de combustible.")
            End If

            ' A new MarcaMotor is built from the combo rather than changing the one loaded in
            ' OnLoad. For example, a SelectedValue of 7 becomes "7" and then 7.
            marcaMotor.IdMarcaMotor = Integer.Parse(Me.cmbMarcasMotores.SelectedValue.ToString())
            marcaMotor.NombreMarcaMotor = Me.cmbMarcasMotores.Text

            _embarcacionesMotores.IdMarcaMotor = Integer.Parse(Me.cmbMarcasMotores.SelectedValue.ToString())
            _embarcacionesMotores.NombreMarcaMotor = marcaMotor.NombreMarcaMotor
            _embarcacionesMotores.IdModeloMotor = Me.cmbModelosMotores.ValorSeleccionado(Of Integer)
            _embarcacionesMotores.NombreModeloMotor = Me.cmbModelosMotores.Text
            _embarcacionesMotores.MarcaMotor = marcaMotor

            _embarcacionesMotores.PotenciaMotor = potenciaExacta
            _embarcacionesMotores.NumeroSerieMotor = Me.txtNumeroSerieMotor.Text
            ' The selected item object itself is stored, not its id.
            _embarcacionesMotores.TipoMotor = Me.cmbTipoMotor.SelectedItem
            _embarcacionesMotores.Anio = Integer.Parse(Me.txtAnio.Text.ToString)
            _embarcacionesMotores.IdTipoCombustible = Me.cmbTipoCombustible.ValorSeleccionado(Of Integer)
            _embarcacionesMotores.DescripcionTipoCombustible = Me.cmbTipoCombustible.Text

            ' All entity fields are written only in this handler, so the caller should trust the
            ' entity's values only after DialogResult OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmbMarcasMotores_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMarcasMotores.SelectedIndexChanged
        ' This runs on every brand change, including the changes caused by loading and selecting
        ' in OnLoad and by the link handlers.
        Me.TryCatched(Sub()
                          _publicos.CargaComboModelosMotores(Me.cmbModelosMotores, Me.cmbMarcasMotores.ValorSeleccionado(Of Integer))
                      End Sub)
    End Sub
#End Region

End Class

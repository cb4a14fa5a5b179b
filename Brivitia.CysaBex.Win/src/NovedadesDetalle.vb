' Drives a detail form for creating or editing a Novedad held in the base-class `_entidad`. On
' load it fills the state and user combos, then binds the controls to the entity. For a new record
' it also sets the initial dates, the author, the starting state and the next id. The combo
' handlers write the chosen state or user back to the entity and stamp FechaEstado, but only once
' loading is over. ValidarDetalle requires a user exactly when the selected state asks for one.
Imports Brivitia.CysaBex.Cliente

Public Class NovedadesDetalle
    Inherits Brivitia.CysaBex.Win.BaseDetalle


    Private _publicos As Brivitia.CysaBex.Win.Publicos
    Private _publicosBrivitia As Brivitia.Win.Publicos
    ''' <summary>
    ''' Stays True until OnLoad finishes, so SelectedIndexChanged events raised by filling, binding
    ''' and presetting the combos neither edit the entity nor restamp FechaEstado.
    ''' </summary>
    Private _estaCargando As Boolean = True

    Sub New()
        InitializeComponent()
    End Sub

    Sub New(ByVal entidad As Brivitia.CysaBex.Entidades.Novedad)
        InitializeComponent()
        _entidad = entidad
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        _publicos = New Publicos
        _publicosBrivitia = New Brivitia.Win.Publicos
        ' The combos are filled before binding so that bound values have items to match.
        _publicos.CargaComboNovedadesEstados(Me.cboEstado)
        _publicosBrivitia.CargaComboUsuarios(Me.cboUsuario)

        ' Registers the entity's NovedadEstado object under this key as an extra binding source
        ' for BindearControles.
        _liSources.Add("NovedadEstado", CType(_entidad, Entidades.Novedad).NovedadEstado)
        BindearControles(_entidad, _liSources)

        ' Initial values are loaded only when a new record is being added.
        If Me.StateForm = Brivitia.Win.StateForm.Alta Then
            CargarValoresIniciales()
            Me.txtIdNovedad.Focus()
        End If


        _estaCargando = False
    End Sub

    Protected Overrides Function GetReglas() As Cliente.BaseCliente
        Return New Cliente.Novedades
    End Function

    Protected Overrides Function ValidarDetalle() As String
        Dim msj As String = ""
        ' The casts assume a state is selected. If that state needs a user and none is chosen, the
        ' user combo gets focus and a message is returned.
        If (CType(Me.cboEstado.SelectedItem, Brivitia.CysaBex.Entidades.NovedadEstado).SolicitaUsuario) And (Me.cboUsuario.SelectedIndex = -1) Then
            Me.cboUsuario.Focus()
            Return "Debe indicar un Usuario para el Estado seleccionado."
        ElseIf (Not CType(Me.cboEstado.SelectedItem, Brivitia.CysaBex.Entidades.NovedadEstado).SolicitaUsuario) And (Me.cboUsuario.SelectedIndex >= 0) Then
            CType(_entidad, Brivitia.CysaBex.Entidades.Novedad).UsuarioAsignado = String.Empty
            Me.cboUsuario.SelectedIndex = -1
            Me.cboUsuario.Focus()
            Return "NO Ddbe indicar un Usuario para el Estado seleccionado."
        End If

        ' An empty string means neither rule was broken.
        Return msj
    End Function

    Private Sub cboEstado_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEstado.SelectedIndexChanged
        If Not _estaCargando AndAlso Me.cboEstado.SelectedIndex <> -1 Then
            ' Updates the id on the existing NovedadEstado object rather than replacing that
            ' object.
            CType(_entidad, Brivitia.CysaBex.Entidades.Novedad).NovedadEstado.IdEstadoNovedad = Me.cboEstado.SelectedValue.ToString
            CType(_entidad, Brivitia.CysaBex.Entidades.Novedad).FechaEstado = Date.Now()
            If Not CType(Me.cboEstado.SelectedItem, Brivitia.CysaBex.Entidades.NovedadEstado).SolicitaUsuario Then
                ' No depende de un Usuario el Estado
                CType(_entidad, Brivitia.CysaBex.Entidades.Novedad).UsuarioAsignado = String.Empty
                ' Setting -1 raises cboUsuario's handler, which ignores index -1, so the user just
                ' cleared stays empty.
                Me.cboUsuario.SelectedIndex = -1
            End If
        End If
    End Sub

    Private Sub cboUsuario_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUsuario.SelectedIndexChanged
        If Not _estaCargando AndAlso Me.cboUsuario.SelectedIndex <> -1 Then
            CType(_entidad, Brivitia.CysaBex.Entidades.Novedad).UsuarioAsignado = Me.cboUsuario.SelectedValue.ToString
            CType(_entidad, Brivitia.CysaBex.Entidades.Novedad).FechaEstado = Date.Now()
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The form closes only when the base class reports no error; otherwise focus returns to
        ' the id field.
        If Not Me.HayError Then
            Me.Close()
        End If
        Me.txtIdNovedad.Focus()
    End Sub

    Private Sub CargarValoresIniciales()
        Me.dtpFechaNovedad.Value = Date.Now()
        CType(_entidad, Brivitia.CysaBex.Entidades.Novedad).FechaNovedad = Me.dtpFechaNovedad.Value
        CType(_entidad, Brivitia.CysaBex.Entidades.Novedad).FechaAlta = Date.Now()
        CType(_entidad, Brivitia.CysaBex.Entidades.Novedad).Usuario = Brivitia.Entidades.Usuario.Actual.Nombre
        CType(_entidad, Brivitia.CysaBex.Entidades.Novedad).FechaEstado = Date.Now()

        ' This runs while `_estaCargando` is still True, so the state handler does not fire for
        ' this preset.
        Me.cboEstado.SelectedValue = "SINASIGNAR"
        Me.cboUsuario.SelectedIndex = -1

        CargarProximoNumero()

    End Sub

    ''' <summary>
    ''' Proposes the highest stored id plus one; for example, a maximum of 41 shows 42.
    ''' </summary>
    Private Sub CargarProximoNumero()
        Dim cliente As New Brivitia.CysaBex.Cliente.Novedades
        Dim idMaxNumero As Long = 0

        idMaxNumero = cliente.GetIdMaximo + 1

        Me.txtIdNovedad.Text = idMaxNumero.ToString
    End Sub

End Class

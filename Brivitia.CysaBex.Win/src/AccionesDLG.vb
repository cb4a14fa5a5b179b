''' <summary>
''' Dialog for choosing an Accion and a Tipo for one AccionCliente. Before showing it, the caller
''' sets StateForm, and for Actualizar also AccionCliente. OnLoad fills the Tipo combo and then
''' either redisplays the existing AccionCliente or starts a new one. A search by code fills the
''' buscador, and picking a row copies its key, code, SeUtilizaEnCargos and category name into
''' _accionCliente and the controls. Aceptar validates the choice, writes Tipo, and closes with OK,
''' after which the caller reads AccionCliente back.
''' </summary>
Public Class AccionesDLG

#Region "Atributos"

    Dim _publicos As Publicos
    ''' <summary>
    ''' Cleared only at the end of OnLoad; stays True if loading throws.
    ''' </summary>
    Dim _cargandoPantalla As Boolean = True
    Public StateForm As StateForm
    Private _accionCliente As Entidades.AccionCliente

#End Region

#Region "Propiedades"

    Public Property AccionCliente As Entidades.AccionCliente
        Get
            Return _accionCliente
        End Get
        Set(ByVal value As Entidades.AccionCliente)
            _accionCliente = value
        End Set
    End Property

#End Region

#Region "Eventos"

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicos = New Publicos()
            ' The combo is filled before RefrescarPantalla so that SelectedValue can later be set
            ' to the stored Tipo.
            _publicos.CargaComboTipoAccionCliente(cmbTipo)
            If Me.StateForm = Brivitia.Win.StateForm.Actualizar Then
                RefrescarPantalla()
            Else
                _accionCliente = New Entidades.AccionCliente()
            End If
            _cargandoPantalla = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Protected Overrides Sub OnClosing(e As System.ComponentModel.CancelEventArgs)
        MyBase.OnClosing(e)
    End Sub

    Private Sub bscAccion_BuscadorClick() Handles bscAccion.BuscadorClick

        Try

            _publicos.PreparaGrillaAcciones(bscAccion)

            Dim accion As Reglas.Acciones = New Reglas.Acciones()
            ' Searches on the CodigoAccion column using the text typed into the buscador.
            bscAccion.Datos = accion.Buscar(New Brivitia.Entidades.Buscar With {.Columna = Entidades.Accion.Columnas.CodigoAccion.ToString, .Valor = bscAccion.Text})

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscAccion_BuscadorSeleccion(ByVal sender As Object, ByVal e As Controles.BuscadorEventArgs) Handles bscAccion.BuscadorSeleccion

        Try

            ' A Nothing row drops the current selection, so Aceptar then reports that nothing was
            ' chosen.
            If Not (e.FilaDevuelta Is Nothing) Then
                If _accionCliente Is Nothing Then
                    _accionCliente = New Entidades.AccionCliente()
                End If

                ' Cell text is parsed; an empty or non-numeric cell throws, and the Catch below
                ' shows the message, leaving earlier fields possibly already assigned.
                _accionCliente.IdAccion = Int64.Parse(e.FilaDevuelta.Cells(Entidades.AccionCliente.Columnas.IdAccion.ToString).Value.ToString())
                _accionCliente.Accion.CodigoAccion = Integer.Parse(e.FilaDevuelta.Cells(Entidades.Accion.Columnas.CodigoAccion.ToString).Value.ToString())
                _accionCliente.Accion.SeUtilizaEnCargos = Boolean.Parse(e.FilaDevuelta.Cells(Entidades.Accion.Columnas.SeUtilizaEnCargos.ToString).Value.ToString())

                _accionCliente.NombreCategoriaAccion = e.FilaDevuelta.Cells(Brivitia.Entidades.CategoriaAccion.Columnas.NombreCategoriaAccion.ToString).Value.ToString()

                Me.bscAccion.Text = _accionCliente.Accion.CodigoAccion.ToString()
                Me.chbSeUtilizaEnCargos.Checked = _accionCliente.Accion.SeUtilizaEnCargos
                Me.txtNombreCategoriaAccion.Text = _accionCliente.NombreCategoriaAccion
                cmbTipo.Focus()

            Else
                _accionCliente = Nothing
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        If _accionCliente Is Nothing Then
            MessageBox.Show("Debe seleccionar una cama.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else

            ' A zero or negative key counts as no action chosen.
            If _accionCliente.IdAccion <= 0 Then
                MessageBox.Show("Debe seleccionar una Accion.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscAccion.Focus()
            ElseIf cmbTipo.SelectedValue Is Nothing Then
                MessageBox.Show("Debe elegir el Tipo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbTipo.Focus()
            ElseIf cmbTipo.SelectedValue.ToString = "" Then
                MessageBox.Show("Debe elegir el Tipo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbTipo.Focus()
            Else
                ' Tipo is written only here, on successful validation; DialogResult OK tells the
                ' caller the object is complete.
                _accionCliente.Tipo = cmbTipo.SelectedValue.ToString
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If

        End If
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        ' Cancel does not undo changes a search selection already made to _accionCliente, so
        ' callers should rely on DialogResult.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

    Private Sub RefrescarPantalla()


        ' Only IdAccion is stored, so the code is fetched through GetUno and set as the buscador
        ' text before PresionarBoton is called.
        bscAccion.Text = (New Cliente.Acciones()).GetUno(_accionCliente.IdAccion).CodigoAccion.ToString()
        bscAccion.PresionarBoton()
        ' Works because OnLoad filled the combo before calling this method.
        cmbTipo.SelectedValue = _accionCliente.Tipo
        txtNombreCategoriaAccion.Text = _accionCliente.NombreCategoriaAccion
    End Sub
End Class

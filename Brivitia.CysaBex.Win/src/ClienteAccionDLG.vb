' A modal dialog that has the user pick a client and an action type, and writes both into an
' AccionCliente object that the caller reads once the dialog returns OK. The caller sets
' StateForm, and in update mode also AccionCliente, before showing it. OnLoad fills the combos,
' then either rebuilds the screen from the existing action or starts a new one. Three search boxes
' (by code, name and document number) each fill their grid when clicked and send the chosen row to
' CargarCliente, which copies it into the action and onto the screen. Accept checks that a client
' and a type were chosen, then stores the type.
Imports Brivitia.CysaBex.Win.Publicos
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas.Publicos
Imports Brivitia.CysaBex.Reglas

Public Class ClienteAccionDLG
    Private _publicos As Publicos
    Private _publicosBrivitia As Brivitia.Win.Publicos

    ''' <summary>
    ''' Read only in OnLoad: Actualizar reloads the given action, and any other value replaces
    ''' AccionCliente with a new empty object, dropping whatever the caller assigned.
    ''' </summary>
    Public StateForm As StateForm

    Private _accionCliente As AccionCliente
    ''' <summary>
    ''' The dialog edits this same instance in place, so the caller sees the chosen client and type
    ''' on it afterwards; in Actualizar mode it must already hold IdCliente and Tipo.
    ''' </summary>
    Public Property AccionCliente() As AccionCliente
        Get
            Return _accionCliente
        End Get
        Set(ByVal value As AccionCliente)
            _accionCliente = value
        End Set
    End Property
#Region "Eventos del formulario"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            'Esto lo cargo aqui porque al querer poner el foco en el cmbTipoDocumento desde el designer me daba un error
            'Si a alguien se le ocurre por que me da error este posible que nunca entiendo.
            _publicos = New Publicos()
            _publicosBrivitia = New Brivitia.Win.Publicos()
            _publicosBrivitia.CargaComboTipoDocumento(cmbTipoDocumento, Brivitia.Entidades.Publicos.SiNoTodos.SI)
            ' Set after the combo is filled, so the default document type can match one of its
            ' loaded items.
            Me.cmbTipoDocumento.SelectedValue = Publicos.TipoDocumentoCliente

            _publicos.CargaComboTipoAccionCliente(cmbTipo)

            If Me.StateForm = Brivitia.Win.StateForm.Actualizar Then
                'Si es Actualizar o borrar harcodeado 20100209
                Me.RefrescarPantalla()
            Else
                'Si es nuevo
                'No hace nada sino cargar el _cliente con los datos que estan en la pantalla
                _accionCliente = New AccionCliente()
            End If
        Catch ex As Exception
            ' Any failure while loading is only shown in a message box, and the form stays open.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Only forwards to the base class; closing is never cancelled here.
    ''' </summary>
    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        MyBase.OnClosing(e)
    End Sub

#Region "Eventos de Buscadores"
    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Try
            Dim clienteReglas As New Brivitia.CysaBex.Cliente.Clientes
            _publicos.PreparaGrillaClientes(bscCodigoCliente)
            ' TryParse leaves co at 0 when the text is not a whole number, so "abc" searches for
            ' code 0.
            Dim co As Long = 0
            Long.TryParse(bscCodigoCliente.Text, co)
            bscCodigoCliente.Datos = clienteReglas.GetFiltradoPorCodigo(co, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try
            ' A null row means nothing was picked, so the screen and the action stay as they were.
            If e.FilaDevuelta Is Nothing Then Exit Sub
            Me.CargarCliente(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
        Try
            Dim clienteReglas As New Brivitia.CysaBex.Cliente.Clientes
            _publicos.PreparaGrillaClientes(bscNombreCliente)
            bscNombreCliente.Datos = clienteReglas.GetFiltradoPorNombre(bscNombreCliente.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreCliente.BuscadorSeleccion
        Try
            If e.FilaDevuelta Is Nothing Then Exit Sub
            Me.CargarCliente(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNroDoc_BuscadorClick() Handles bscNroDoc.BuscadorClick
        Try
            Dim clienteReglas As New Brivitia.CysaBex.Cliente.Clientes
            _publicos.PreparaGrillaClientes(bscNroDoc)
            ' The "0" prefix lets an empty box parse: "" becomes "0" and "123" becomes "0123",
            ' which is 123. Non-digit text still throws and is reported by the Catch. The document
            ' type is passed as the combo's text.
            bscNroDoc.Datos = clienteReglas.GetFiltradoPorTipoYNroDocumento(cmbTipoDocumento.Text, Long.Parse("0" & bscNroDoc.Text.Trim), True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNroDoc_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDoc.BuscadorSeleccion
        Try
            If e.FilaDevuelta Is Nothing Then Exit Sub
            Me.CargarCliente(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#End Region

#Region "Metodos"
    Private Sub RefrescarPantalla()
        ' Looks up the stored client to get its code, then presses the code box's button, which
        ' runs the code search for that code. The action's type is then set back on the combo.
        bscCodigoCliente.Text = (New Brivitia.CysaBex.Cliente.Clientes).GetUno(_accionCliente.IdCliente).CodigoCliente.ToString
        bscCodigoCliente.PresionarBoton()
        cmbTipo.SelectedValue = Me._accionCliente.Tipo
    End Sub

    Private Sub CargarCliente(ByVal dr As DataGridViewRow)
        ' Cells are found by the names of the Cliente.Columnas values, so the grid set up by
        ' PreparaGrillaClientes must have columns with those names. The id is parsed as Integer
        ' and the code as Long.
        _accionCliente.IdCliente = Integer.Parse(dr.Cells(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString).Value.ToString)
        _accionCliente.Cliente.CodigoCliente = Long.Parse(dr.Cells(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString).Value.ToString)
        _accionCliente.Cliente.NombreCliente = dr.Cells(Brivitia.CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString).Value.ToString
        bscCodigoCliente.Text = dr.Cells(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString).Value.ToString
        bscNombreCliente.Text = dr.Cells(Brivitia.CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString).Value.ToString
        txtDireccion.Text = dr.Cells(Brivitia.CysaBex.Entidades.Cliente.Columnas.Direccion.ToString).Value.ToString
        cmbTipoDocumento.Text = dr.Cells(Brivitia.CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString).Value.ToString
        bscNroDoc.Text = dr.Cells(Brivitia.CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString).Value.ToString
        ' The photo comes from a separate GetUno lookup by id, not from the grid row.
        Me.CargarFotoCliente(_accionCliente.IdCliente)

        ' Clears the type so it has to be chosen again for the newly loaded client, and moves
        ' focus there as the next step.
        cmbTipo.SelectedIndex = -1
        cmbTipo.Focus()
    End Sub
    Private Sub CargarFotoCliente(ByVal IdCliente As Long)
        Dim clienteEntidad As Brivitia.CysaBex.Entidades.Cliente
        clienteEntidad = (New Brivitia.CysaBex.Cliente.Clientes).GetUno(IdCliente)
        pcbFotoCliente.Image = Brivitia.CysaBex.Entidades.Publicos.GetFotoFromBites(clienteEntidad.Foto)
    End Sub
    ''' <summary>
    ''' Resets the action's client id to 0 and empties every client control, the photo and the type
    ''' choice.
    ''' </summary>
    Private Sub LimpiarCliente()
        Me._accionCliente.IdCliente = 0
        bscCodigoCliente.Text = String.Empty
        bscNombreCliente.Text = String.Empty
        txtDireccion.Text = String.Empty
        cmbTipoDocumento.Text = String.Empty
        bscNroDoc.Text = String.Empty
        pcbFotoCliente.Image = Nothing

        cmbTipo.SelectedIndex = -1
    End Sub
#End Region

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' A client counts as chosen if any one of the three search boxes reports a selection.
        If Not bscCodigoCliente.Selecciono And Not bscNombreCliente.Selecciono And Not bscNroDoc.Selecciono Then
            MessageBox.Show("Debe seleccionar un Cliente.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            bscCodigoCliente.Focus()
            Exit Sub
        End If

        ' Two checks are needed: SelectedValue is Nothing when no item is selected, and an empty
        ' string when the selected item's value is empty.
        If cmbTipo.SelectedValue Is Nothing Then
            MessageBox.Show("Debe elegir el Tipo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbTipo.Focus()
            Exit Sub
        End If

        If cmbTipo.SelectedValue.ToString = "" Then
            MessageBox.Show("Debe elegir el Tipo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbTipo.Focus()
            Exit Sub
        End If

        'El Tipo podria cargarlo por codigo.
        'Aunque si el combo funciona parece ser mucho mas rapido
        Me._accionCliente.Tipo = cmbTipo.SelectedValue.ToString

        ' OK tells the caller that AccionCliente now holds a valid client and type.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Cancel does not undo the client data that CargarCliente already wrote into
        ' AccionCliente, so the caller gets back the same object with those edits.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class

''' <summary>
''' Dialog for attaching a client to a bed-client record and setting its type, its charges flag and
''' its vessel-user flag. The caller passes the current rows to the constructor and sets StateForm
''' before showing the dialog. When updating, the caller also sets CamaCliente. OnLoad fills the
''' combos and then either reloads the existing record or starts a new entity. Any of the three
''' finders (code, name, document) hands its chosen grid row to CargarCliente. btnAceptar validates,
''' writes the choices into the shared entity and closes with OK, so the caller reads the result
''' through CamaCliente.
''' </summary>
Public Class ClientesCamasDLG
    ''' <summary>
    ''' Created in OnLoad and used by the finder handlers, so those handlers depend on the form
    ''' having loaded.
    ''' </summary>
    Private _publicos As Publicos
    Private _publicosBrivitia As Brivitia.Win.Publicos
    ''' <summary>
    ''' Estado del formulario (alta/eliminación/actualización/consulta).
    ''' </summary>
    Public StateForm As StateForm
    ''' <summary>
    ''' Rows already assigned, supplied by the caller; used only to default the flags on an empty
    ''' list and to detect an existing charges holder. It stays Nothing when the parameterless
    ''' constructor is used.
    ''' </summary>
    Private _dt As DataTable
    Private _camaCliente As Brivitia.CysaBex.Entidades.CamaCliente

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal dt As DataTable)
        ' Chains to the parameterless constructor so InitializeComponent runs before the table is
        ' stored.
        Me.New()
        _dt = dt
    End Sub

    ''' <summary>
    ''' Devuelve o establece el cliente (para 'trabajar directamente' -sin devolución- con la entidad).
    ''' </summary>
    Public Property CamaCliente() As Brivitia.CysaBex.Entidades.CamaCliente
        Get
            Return _camaCliente
        End Get
        Set(ByVal Value As Brivitia.CysaBex.Entidades.CamaCliente)
            _camaCliente = Value
        End Set
    End Property

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicos = New Publicos()
            _publicosBrivitia = New Brivitia.Win.Publicos()

            ' The document-type combo is filled and then preset to the client document type, so a
            ' document search made without touching the combo uses that type.
            _publicosBrivitia.CargaComboTipoDocumento(cmbTipoDocumento, Brivitia.Entidades.Publicos.SiNoTodos.SI)
            cmbTipoDocumento.SelectedValue = Brivitia.CysaBex.Win.Publicos.TipoDocumentoCliente

            _publicos.CargaComboTipoCamaCliente(cmbTipo)

            '--------------------------------------------------------------------------------
            'Si el estado es ACTUALIZAR: Recargar los datos que cargó el
            'operador antes de presionar el botón "actualizar" de la pantalla
            'principal, para volver a actualizar los datos.

            If Me.StateForm = StateForm.Actualizar Then
                Me.RefrescarPantalla()
            Else
                _camaCliente = New Brivitia.CysaBex.Entidades.CamaCliente()
            End If

            ' With a table of zero rows, the first client added defaults to charges holder and
            ' vessel user; a Nothing table leaves both boxes as designed.
            If _dt IsNot Nothing AndAlso (_dt.Rows.Count = 0) Then
                chkCargos.Checked = True
                chkUsuarioEmbarcacion.Checked = True
            End If
        Catch ex As Exception
            ' Load errors are reported but not rethrown, so the dialog still opens with whatever
            ' was filled before the failure.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        MyBase.OnClosing(e)
    End Sub

    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Try
            Dim clientes As New Brivitia.CysaBex.Cliente.Clientes()

            'preparo la grilla
            _publicos.PreparaGrillaClientes2(bscCodigoCliente)

            'completo la grilla
            Dim codModalidad As Long = 0
            ' The typed code is passed; an empty or non-numeric box leaves 0.
            Long.TryParse(Me.bscCodigoCliente.Text.Trim(), codModalidad)
            Me.bscCodigoCliente.Datos = clientes.GetFiltradoPorCodigo(codModalidad, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try
            ' This reads (FilaDevuelta Is Nothing) = False, so a selection event with no row
            ' leaves the fields untouched.
            If e.FilaDevuelta Is Nothing = False Then Me.CargarCliente(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
        Try
            Dim clientes As New Brivitia.CysaBex.Cliente.Clientes

            ' preparo la grilla
            _publicos.PreparaGrillaClientes2(bscNombreCliente)

            ' completo la grilla            
            Me.bscNombreCliente.Datos = clientes.GetFiltradoPorNombre(Me.bscNombreCliente.Text)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreCliente.BuscadorSeleccion
        Try
            If e.FilaDevuelta Is Nothing = False Then Me.CargarCliente(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNroDoc_BuscadorClick() Handles bscNroDoc.BuscadorClick
        Try
            Dim clientes As New Brivitia.CysaBex.Cliente.Clientes()

            ' preparo la grilla 
            _publicos.PreparaGrillaClientes2(bscNroDoc)

            ' completo la grilla
            Me.bscNroDoc.Datos = clientes.GetFiltradoPorTipoYNroDocumento(cmbTipoDocumento.Text, Long.Parse("0" + bscNroDoc.Text.Trim()), True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNroDoc_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDoc.BuscadorSeleccion
        Try
            If e.FilaDevuelta Is Nothing = False Then Me.CargarCliente(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Carga los datos de pantalla
    ''' </summary>
    Private Sub RefrescarPantalla()

        Dim clientes As New Brivitia.CysaBex.Cliente.Clientes()

        ' The client code is looked up from the entity's IdCliente and written into the code
        ' finder before PresionarBoton is called on it, reusing that finder to reload the client.
        bscCodigoCliente.Text = clientes.GetUno(_camaCliente.IdCliente).CodigoCliente.ToString()
        bscCodigoCliente.PresionarBoton()

        ' The type is set after the finder call, so the combo ends holding the stored type.
        cmbTipo.SelectedValue = _camaCliente.Tipo

    End Sub

    ''' <summary>
    ''' Carga y muestra los datos del cliente dentro de los controles del formulario
    ''' </summary>
    ''' <param name="dr">Registro de la grilla de clientes</param>                        
    Private Sub CargarCliente(ByVal dr As DataGridViewRow)

        If _camaCliente.Cliente Is Nothing Then
            _camaCliente.Cliente = New Entidades.Cliente
        End If
        ' The full client is re-read by the id in the grid row, while the visible fields below
        ' come straight from the row. All three finders get the same client, so whichever one was
        ' used, the others show matching values.
        _camaCliente.Cliente = New Reglas.Clientes().GetUno(Long.Parse(dr.Cells(Entidades.Cliente.Columnas.IdCliente.ToString()).Value.ToString()))
        Me.bscCodigoCliente.Text = dr.Cells(Entidades.Cliente.Columnas.CodigoCliente.ToString()).Value.ToString()
        Me.bscNombreCliente.Text = dr.Cells(Entidades.Cliente.Columnas.NombreCliente.ToString()).Value.ToString()
        Me.txtDireccion.Text = dr.Cells(Entidades.Cliente.Columnas.Direccion.ToString()).Value.ToString()
        Me.cmbTipoDocumento.Text = dr.Cells(Entidades.Cliente.Columnas.TipoDocCliente.ToString()).Value.ToString()
        Me.bscNroDoc.Text = dr.Cells(Entidades.Cliente.Columnas.NroDocCliente.ToString()).Value.ToString()

        Me.CargarFotoCliente(_camaCliente.IdCliente)

        ' Clearing the type makes the operator choose it again for the newly selected client,
        ' which btnAceptar then checks.
        cmbTipo.SelectedIndex = -1
        cmbTipo.Focus()
    End Sub

    ''' <summary>
    ''' Carga la Foto del cliente seleccionado en el correspondiente control        
    ''' </summary>
    ''' <param name="IdCliente">Identificador del cliente.</param>
    Private Sub CargarFotoCliente(ByVal IdCliente As Long)
        Dim clientes As Brivitia.CysaBex.Cliente.Clientes = New Brivitia.CysaBex.Cliente.Clientes()
        Dim cliente As Brivitia.CysaBex.Entidades.Cliente = clientes.GetUno(IdCliente)
        ' The stored photo bytes are turned into an image by GetFotoFromBites.
        Me.pcbFotoCliente.Image = Brivitia.CysaBex.Entidades.Publicos.GetFotoFromBites(cliente.Foto)
    End Sub

    ''' <summary>
    ''' Limpia los campos referentes a la Persona.
    ''' </summary>
    Private Sub LimpiarCliente()
        ' Resets every field CargarCliente fills, plus the type combo, and drops the client from
        ' the entity.
        _camaCliente.Cliente = Nothing
        Me.bscCodigoCliente.Text = String.Empty
        Me.bscNombreCliente.Text = String.Empty
        Me.txtDireccion.Text = String.Empty
        Me.cmbTipoDocumento.Text = String.Empty
        Me.bscNroDoc.Text = String.Empty
        Me.pcbFotoCliente.Image = Nothing
        Me.cmbTipo.SelectedIndex = -1
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' A client counts as chosen if any one of the three finders reports a selection.
        If (Me.bscCodigoCliente.Selecciono = False And Me.bscNombreCliente.Selecciono = False And Me.bscNroDoc.Selecciono = False) Then
            MessageBox.Show("Debe seleccionar un Cliente.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.bscCodigoCliente.Focus()
            Exit Sub
        End If

        If (Me.cmbTipo.SelectedValue Is Nothing) Then
            MessageBox.Show("Debe elegir el Tipo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.cmbTipo.Focus()
            Exit Sub
        End If

        ' SelectedValue can be non-null yet empty, so both checks are needed before ToString is
        ' used below. The Nothing check must come first, or ToString would throw.
        If (Me.cmbTipo.SelectedValue.ToString = String.Empty) Then
            MessageBox.Show("Debe elegir el Tipo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.cmbTipo.Focus()
            Exit Sub
        End If

        ' And and AndAlso share precedence, so this reads (Checked And table present) AndAlso
        ' Select, and with no table the Select is skipped. With the column name Cargos, the filter
        ' becomes "Cargos = True", matching rows already marked as charges holder. Answering No
        ' keeps the dialog open.
        If Me.chkCargos.Checked And _dt IsNot Nothing AndAlso (_dt.Select(String.Format("{0} = {1}", Entidades.CamaCliente.Columnas.Cargos.ToString(), True)).Length > 0) Then
            If MessageBox.Show(String.Format("Ya existe un cliente responsable de cargos.{0}¿Desea cambiar el responsable por este?", Environment.NewLine), "Responsable de cargos", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
                Me.chkCargos.Focus()
                Exit Sub
            End If
        End If

        ' Values are written only after every check passes, so a rejected attempt leaves Tipo,
        ' Cargos and UsuarioEmbarcacion as they were.
        _camaCliente.Tipo = cmbTipo.SelectedValue.ToString()
        _camaCliente.Cargos = chkCargos.Checked
        _camaCliente.UsuarioEmbarcacion = chkUsuarioEmbarcacion.Checked
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Cancel returns without writing the type or flags, though a client picked in a finder was
        ' already stored in the entity by CargarCliente.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


End Class

' A dialog for choosing a client and setting how it relates to an EmbarcacionCliente: its type,
' whether it is responsible for charges, whether it is active, and a note. The caller sets
' StateForm and, when updating, EmbarcacionCliente before showing the form; OnLoad then fills the
' combos and either refreshes from that object or creates a new one. Every lookup (by code, name
' or document number) ends in CargarCliente, which fills the private cli and the
' _SolicitaResponsableCargos flag that the type combo handler reads. Accept validates, writes into
' the same EmbarcacionCliente instance and closes with OK. Every handler runs inside TryCatched.
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Entidades

Public Class ClientesDLG

#Region "Atributos"

    ''' <summary>
    ''' Only Actualizar loads existing data; any other value makes OnLoad discard whatever
    ''' EmbarcacionCliente held and start a new one.
    ''' </summary>
    Public StateForm As StateForm
    Private _publicos As Publicos
    Private _publicosBrivitia As Brivitia.Win.Publicos
    ''' <summary>
    ''' The currently selected client; btnAceptar_Click treats an IdCliente of zero or less as no
    ''' selection.
    ''' </summary>
    Private cli As New Entidades.Cliente

    ''' <summary>
    ''' True when the selected client's category pays rent or expenses; it stays False until
    ''' CargarCliente runs.
    ''' </summary>
    Private _SolicitaResponsableCargos As Boolean = False
    Private _embarcacionCliente As Brivitia.CysaBex.Entidades.EmbarcacionCliente

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' The caller reads the edited values from here after an OK result, because Accept writes into
    ''' this same instance rather than a copy.
    ''' </summary>
    Public Property EmbarcacionCliente() As EmbarcacionCliente
        Get
            Return _embarcacionCliente
        End Get
        Set(ByVal value As EmbarcacionCliente)
            _embarcacionCliente = value
        End Set
    End Property

#End Region

#Region "Eventos"

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        Me.TryCatched(
            Sub()
                _publicos = New Publicos
                _publicosBrivitia = New Brivitia.Win.Publicos

                ' The combo is filled with all document types and then preselected with the client
                ' document type default.
                _publicosBrivitia.CargaComboTipoDocumento(cmbTipoDocumento, Brivitia.Entidades.Publicos.SiNoTodos.TODOS)
                cmbTipoDocumento.SelectedValue = Brivitia.Reglas.Publicos.TipoDocumentoCliente
                _publicos.CargaComboTipoClienteEmbarcacion(cmbTipo)


                If Me.StateForm = StateForm.Actualizar Then

                    ' RefrescarPantalla reads _embarcacionCliente, so in update mode the property
                    ' must already be set.
                    Me.RefrescarPantalla()

                Else
                    _embarcacionCliente = New EmbarcacionCliente
                End If
            End Sub)

    End Sub


#Region "Buscador"


    Private Sub bscNroDoc_BuscadorClick() Handles bscNroDoc.BuscadorClick
        Me.TryCatched(
            Sub()
                _publicos.PreparaGrillaClientes(bscNroDoc)
                ' Document number text that is not numeric searches as 0, filtered by the document
                ' type text shown in the combo.
                bscNroDoc.Datos = New Clientes().GetFiltradoPorTipoYNroDocumento(cmbTipoDocumento.Text, bscNroDoc.Text.ValorNumericoPorDefecto(Of Long)(0L), True)
            End Sub)
    End Sub

    Private Sub bscNroDoc_BuscadorSeleccion(ByVal sender As Object, ByVal e As Controles.BuscadorEventArgs) Handles bscNroDoc.BuscadorSeleccion
        Me.TryCatched(
            Sub()
                ' An empty selection leaves the current client and form unchanged.
                If Not (e.FilaDevuelta Is Nothing) Then
                    Me.CargarCliente(e.FilaDevuelta)
                End If
            End Sub)
    End Sub

#End Region


    Private Sub cmbTipo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipo.SelectedIndexChanged
        Me.TryCatched(
            Sub()

                ' SelectedIndex -1 gives Nothing, so clearing the combo leaves both checks as they
                ' were. Example: a category with PagaExpensas and type T enables the check, while
                ' any other type unchecks and locks it.
                If Not IsNothing(cmbTipo.SelectedValue) Then
                    'Deshabilita el Check de Reponsable de Cargos para los Amarradores y sin expensas

                    If _SolicitaResponsableCargos = True Then
                        If cmbTipo.SelectedValue.ToString = EmbarcacionCliente.TipoCliente.T.ToString Then
                            chbResponsableCargos.Enabled = True
                        Else
                            chbResponsableCargos.Checked = False
                            chbResponsableCargos.Enabled = False
                        End If
                    Else
                        chbResponsableCargos.Checked = False
                        chbResponsableCargos.Enabled = False
                    End If


                    'Habilita el chk Activo
                    If cmbTipo.SelectedValue.ToString = "Referente" Then
                        chbActivo.Enabled = False
                        chbActivo.Checked = True
                    Else
                        chbActivo.Enabled = True
                    End If
                End If

            End Sub)


    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.TryCatched(
            Sub()
                ' Checks run in order and stop at the first failure, focusing the control to fix.
                If Not cli.IdCliente > 0 Then
                    Me.ShowMessage("Debe seleccionar un Cliente.")
                    bscCodigoCliente.Select()
                ElseIf cmbTipo.SelectedValue Is Nothing Then
                    Me.ShowMessage("Debe elegir el Tipo.")
                    cmbTipo.Select()
                ElseIf cmbTipo.SelectedValue.ToString = "" Then
                    Me.ShowMessage("Debe elegir el Tipo.")
                    cmbTipo.Select()
                Else

                    Dim esResponsableCargos As Boolean = chbResponsableCargos.Checked

                    ' The object keeps a reference to cli itself, together with its IdCliente.
                    _embarcacionCliente.IdCliente = cli.IdCliente
                    _embarcacionCliente.Tipo = cmbTipo.SelectedValue.ToString
                    _embarcacionCliente.Cliente = cli
                    _embarcacionCliente.ResponsableCargos = chbResponsableCargos.Checked
                    _embarcacionCliente.Activo = chbActivo.Checked
                    _embarcacionCliente.Observacion = txtObservacion.Text

                    ' Setting DialogResult before Close lets a ShowDialog caller tell OK from
                    ' Cancel.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End Sub)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.TryCatched(
            Sub()
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
            End Sub)
    End Sub

#End Region

#Region "Metodos"

    ''' <summary>
    ''' The client code is looked up again by id and put into the lookup text, which is then pressed
    ''' to reload the client.
    ''' </summary>
    Private Sub RefrescarPantalla()

        bscCodigoCliente.Text = (New Clientes).GetUno(_embarcacionCliente.IdCliente).CodigoCliente.ToString
        bscCodigoCliente.PresionarBoton()

        ' Type and checks are applied after the lookup because CargarCliente clears cmbTipo;
        ' applying them earlier would let a selection erase the type.
        cmbTipo.SelectedValue = _embarcacionCliente.Tipo
        chbResponsableCargos.Checked = _embarcacionCliente.ResponsableCargos
        chbActivo.Checked = _embarcacionCliente.Activo
        txtObservacion.Text = _embarcacionCliente.Observacion

    End Sub

#Region "Cliente"

    ''' <summary>
    ''' Reads the row by the column names from Cliente.Columnas, so the grid prepared for each
    ''' lookup must contain every one of them.
    ''' </summary>
    Private Sub CargarCliente(ByVal dr As DataGridViewRow)

        ' Long.Parse throws if the cell is empty. The id is stored in cli, which
        ' btnAceptar_Click checks.
        cli.IdCliente = Long.Parse(dr.Cells(Entidades.Cliente.Columnas.IdCliente.ToString).Value.ToString)
        cli.CodigoCliente = Long.Parse(dr.Cells(Entidades.Cliente.Columnas.CodigoCliente.ToString).Value.ToString)
        cli.NombreCliente = dr.Cells(Entidades.Cliente.Columnas.NombreCliente.ToString).Value.ToString
        cli.ApellidoMaterno = dr.Cells(Entidades.Cliente.Columnas.ApellidoMaterno.ToString).Value.ToString
        cli.NombreDeFantasia = dr.Cells(Entidades.Cliente.Columnas.NombreDeFantasia.ToString).Value.ToString

        ' Setea la categoria, para determinar si pide o no la busqueda de un Responsable de Cargos
        cli.Categoria = New Categorias().GetUno(Int32.Parse(dr.Cells(Entidades.Cliente.Columnas.Idcategoria.ToString).Value.ToString))
        txtCategoriaCliente.Text = cli.Categoria.NombreCategoria

        chbPagaAlquiler.Checked = cli.Categoria.PagaAlquiler
        chbPagaExpensas.Checked = cli.Categoria.PagaExpensas

        ' Example: PagaExpensas True and PagaAlquiler False gives True, so type T may then mark
        ' the client as responsible for charges.
        _SolicitaResponsableCargos = cli.Categoria.PagaExpensas Or cli.Categoria.PagaAlquiler

        bscCodigoCliente.Text = dr.Cells(Entidades.Cliente.Columnas.CodigoCliente.ToString).Value.ToString
        bscNombreCliente.Text = dr.Cells(Entidades.Cliente.Columnas.NombreCliente.ToString).Value.ToString

        txtDireccion.Text = dr.Cells(Entidades.Cliente.Columnas.Direccion.ToString).Value.ToString

        cmbTipoDocumento.Text = dr.Cells(Entidades.Cliente.Columnas.TipoDocCliente.ToString).Value.ToString
        bscNroDoc.Text = dr.Cells(Entidades.Cliente.Columnas.NroDocCliente.ToString).Value.ToString

        ' The photo is fetched separately by id and converted to an image.
        Me.CargarFotoCliente(cli.IdCliente)

        ' The type is cleared so the user picks it again for the new client and the combo handler
        ' reapplies the rules with the new flag.
        cmbTipo.SelectedIndex = -1
        cmbTipo.Select()
    End Sub

    Private Sub CargarFotoCliente(ByVal IdCliente As Long)

        Dim cliente As Entidades.Cliente = (New Clientes).GetUno(IdCliente)
        pcbFotoCliente.Image = Entidades.Publicos.GetFotoFromBites(cliente.Foto)
    End Sub

    ''' <summary>
    ''' Zeroing the id and replacing cli makes Accept reject until a new client is selected; Activo
    ''' goes back to checked.
    ''' </summary>
    Private Sub LimpiarCliente()
        _embarcacionCliente.IdCliente = 0
        bscCodigoCliente.Text = String.Empty
        bscNombreCliente.Text = String.Empty

        txtDireccion.Clear()

        cmbTipoDocumento.Text = String.Empty
        bscNroDoc.Text = String.Empty

        pcbFotoCliente.Image = Nothing

        cli = New Entidades.Cliente
        cmbTipo.SelectedIndex = -1

        chbActivo.Checked = True

        txtObservacion.Clear()

    End Sub

#End Region


#Region "Buscadores del Cliente"

    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Me.TryCatched(
            Sub()
                _publicos.PreparaGrillaClientes2(bscCodigoCliente)
                ' A non-numeric code searches as 0.
                Dim codigoCliente As Long = bscCodigoCliente.Text.ValorNumericoPorDefecto(Of Long)(0L)

                bscCodigoCliente.Datos = New Clientes().GetFiltradoPorCodigo(codigoCliente, True)
            End Sub)
    End Sub

    Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
        Me.TryCatched(
            Sub()
                _publicos.PreparaGrillaClientes2(bscNombreCliente)
                bscNombreCliente.Datos = New Clientes().GetFiltradoPorNombre(bscNombreCliente.Text)

            End Sub)
    End Sub

    ''' <summary>
    ''' The code and name lookups share this handler, so both load the client the same way.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion, bscNombreCliente.BuscadorSeleccion
        Me.TryCatched(
            Sub()
                If Not (e.FilaDevuelta Is Nothing) Then
                    Me.CargarCliente(e.FilaDevuelta)
                End If
            End Sub)

    End Sub

#End Region

#End Region

End Class

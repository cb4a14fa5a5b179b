' Edits a share (Accion) record and the list of clients attached to it. The clients are held in a
' DataTable bound to dgvClientes. OnLoad fills the category combo, binds the entity and loads that
' table. The add, edit and remove handlers change only the table. Aceptar then copies every grid
' row onto the entity's Clientes list before the base class carries on. The _bscCoTitular flag is
' set through the ShowDialog overload before the form loads. It goes to the query that fills the
' grid, and while it is true, double-click editing is skipped.
Imports Brivitia.Win
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Entidades
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' AccionesDetalle: Formulario de detalle de la entidad Acciones.
''' </summary>
Public Class AccionesDetalle
    Inherits BaseDetalle
    Implements IConParametros

    ''' <summary>
    ''' Nullable flag that starts as False. It is passed as the second argument of GetPorAccion, set
    ''' by the ShowDialog overload and reset to False by SetParametros. When it is True, the
    ''' double-click edit does nothing.
    ''' </summary>
    Private _bscCoTitular As Nullable(Of Boolean) = False
    ''' <summary>
    ''' Created in OnLoad and used only to fill cmbPies.
    ''' </summary>
    Private _publicos As Publicos

#Region " Constructores "
    ''' <summary>
    ''' Crea una instancia del formulario de detalle de la entidad Acciones.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Crea una instancia del formulario de detalle de la entidad Acciones.
    ''' </summary>
    ''' <param name="entidad">Objeto Acciones.</param>
    Public Sub New(ByVal entidad As Accion)
        MyBase.New()
        InitializeComponent()
        ' Keeps the edited share in the inherited _entidad. The parameterless constructor leaves
        ' that field to the base class.
        _entidad = entidad
    End Sub
#End Region

#Region " Eventos del Formulario "
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' Assigned before the base OnLoad call, so the value is already in place while the base
        ' load runs.
        Me._tituloNuevo = "Nueva"
        MyBase.OnLoad(e)
        _publicos = New Publicos

        ' The combo gets its items before BindearControles binds the entity, so bound values can
        ' match loaded items.
        _publicos.CargaComboCategoriaAccion(Me.cmbPies)

        Me.BindearControles(_entidad)

        ' A new share has no id yet, so clients are loaded with id 0. The grid still gets the data
        ' source that the add handler casts to DataTable.
        If Me.StateForm = Brivitia.Win.StateForm.Insertar Then
            Me.txtEstado.Text = "ALTA"
            RecuperarClientes(0)
        Else
            Me.tbcDetalle.SelectedTab = tbpClientes

            RecuperarClientes(DirectCast(_entidad, Accion).IdAccion)
        End If
    End Sub
    Protected Overrides Function GetReglas() As BaseCliente
        Return New Acciones
    End Function
    ''' <summary>
    ''' Rebuilds the entity's client list from the grid rows, then hands over to the base. IdAccion
    ''' comes from the entity, not from the row, so rows added while inserting (stored with the
    ''' entity's id at that time) still follow the entity. For example, a grid with three rows
    ''' yields a list of three AccionCliente objects.
    ''' </summary>
    Protected Overrides Sub Aceptar()
        Dim cabezada As AccionCliente
        Dim clientes As New List(Of AccionCliente)
        For Each unRegistro As Infragistics.Win.UltraWinGrid.UltraGridRow In dgvClientes.Rows
            cabezada = New AccionCliente
            cabezada.IdAccion = DirectCast(_entidad, Entidades.Accion).IdAccion
            cabezada.IdCliente = Long.Parse(unRegistro.Cells(AccionCliente.Columnas.IdCliente.ToString).Value.ToString)
            cabezada.Tipo = unRegistro.Cells(AccionCliente.Columnas.Tipo.ToString).Value.ToString
            clientes.Add(cabezada)
        Next
        DirectCast(_entidad, Entidades.Accion).Clientes = clientes
        MyBase.Aceptar()
    End Sub
    ''' <summary>
    ''' Counts the rows whose Tipo equals the name of AccionCliente.TipoCliente.T. Rows with types
    ''' T, C and T give a count of 2 and the "only one titular" message with 2. Base validation runs
    ''' only when the count is acceptable.
    ''' </summary>
    Protected Overrides Function ValidarDetalle() As String
        Dim salida As String
        Dim _cantidadDeTitulares As Integer = 0
        If dgvClientes.Rows.Count > 0 Then
            For Each unRegistro As Infragistics.Win.UltraWinGrid.UltraGridRow In dgvClientes.Rows
                If unRegistro.Cells(AccionCliente.Columnas.Tipo.ToString).Value.ToString = AccionCliente.TipoCliente.T.ToString Then
                    _cantidadDeTitulares += 1
                End If
            Next
        End If

        ' Zero titulars is an error only when rows exist. An empty grid passes through to the base
        ' validation.
        If _cantidadDeTitulares = 0 And dgvClientes.Rows.Count > 0 Then
            salida = "Debe haber al menos 1 Titular de la Accion"
        ElseIf _cantidadDeTitulares > 1 Then
            salida = "Solo debe haber un Titular al cual asignar la Accion, pero asigno " & _cantidadDeTitulares.ToString
        Else
            salida = MyBase.ValidarDetalle()
        End If
        Return salida
    End Function
#End Region

#Region " Eventos de los Controles "
    Private Sub txtCodigoAccion_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoAccion.LostFocus
        ' Keeps the share code in upper case whatever the user typed.
        Me.txtCodigoAccion.Text = Me.txtCodigoAccion.Text.ToUpper
    End Sub
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The form closes only when HayError is false. Focus then returns to the code field so the
        ' user can correct it.
        If Not HayError Then Me.Close()
        txtCodigoAccion.Focus()
    End Sub
    ''' <summary>
    ''' Adds a client through ClienteAccionDLG. The client is refused if its category's
    ''' AdquiereAcciones is "N", or if its IdCliente is already in the grid. Otherwise a new row is
    ''' appended to the bound DataTable. Nothing is saved until Aceptar.
    ''' </summary>
    Private Sub tsbAgregarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAgregarCliente.Click
        Using dialog As New ClienteAccionDLG
            If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim reglasClientes As New Brivitia.CysaBex.Cliente.Clientes
                If reglasClientes.GetUno(dialog.AccionCliente.IdCliente).Categoria.AdquiereAcciones = "N" Then
                    MessageBox.Show("El Cliente elegido NO Puede ser Asociado a una Accion.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                Dim registro As DataRow
                For Each unRegistro As Infragistics.Win.UltraWinGrid.UltraGridRow In dgvClientes.Rows
                    If Long.Parse(unRegistro.Cells("IdCliente").Value.ToString) = dialog.AccionCliente.IdCliente Then
                        MessageBox.Show("El Cliente ya está Asociado.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                Next
                registro = DirectCast(Me.dgvClientes.DataSource, DataTable).NewRow
                ' Takes the entity's current IdAccion, which is the value the entity has while
                ' inserting.
                registro.Item("IdAccion") = DirectCast(_entidad, Entidades.Accion).IdAccion
                registro.Item("IdCliente") = dialog.AccionCliente.IdCliente
                registro.Item("CodigoCliente") = dialog.AccionCliente.Cliente.CodigoCliente
                registro.Item("NombreCliente") = dialog.AccionCliente.Cliente.NombreCliente
                registro.Item("Tipo") = dialog.AccionCliente.Tipo
                ' The readable type name is stored beside the code because the grid shows
                ' NombreTipo and hides Tipo.
                registro.Item("NombreTipo") = AccionCliente.getTipoResponsabilidad(dialog.AccionCliente.Tipo)
                DirectCast(Me.dgvClientes.DataSource, DataTable).Rows.Add(registro)
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Works only on the first selected row. If the stored data holds exactly one share record for
    ''' that client and its category has AdquiereAcciones "S", removal is refused. In any other case
    ''' the row is removed without a prompt. Any exception is shown as an information message.
    ''' </summary>
    Private Sub tsbEliminarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEliminarCliente.Click
        Try
            If Me.dgvClientes.Selected.Rows.Count > 0 Then

                Dim reglas As New Reglas.AccionesClientes
                Dim reglasClientes As New Reglas.Clientes
                Dim entidadCliente As New Entidades.Cliente
                Dim reglasCategorias As New Reglas.Categorias
                Dim entidadCategoria As New Entidades.Categoria


                ' The count comes from stored records for the client, not from the rows in this
                ' grid.
                If reglas._GetPorCliente(Int32.Parse(Me.dgvClientes.Selected.Rows(0).Cells("IdCliente").Value.ToString)).Rows.Count = 1 Then
                    entidadCliente = reglasClientes._GetUno(Int32.Parse(Me.dgvClientes.Selected.Rows(0).Cells("IdCliente").Value.ToString))
                    ' Categoria.IdCategoria is turned into text and parsed to Int32 before the
                    ' category lookup.
                    If reglasCategorias.GetUno(Int32.Parse(entidadCliente.Categoria.IdCategoria.ToString)).AdquiereAcciones = "S" Then
                        MessageBox.Show("No se puede eliminar porque el Cliente queda sin acciones", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        Me.dgvClientes.Selected.Rows(0).Delete(False)
                    End If
                Else
                    Me.dgvClientes.Selected.Rows(0).Delete(False)
                End If
            Else
                MessageBox.Show("Debe seleccionar un Cliente.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Edits the active row in place through the same dialog. If nothing is changed, the row is
    ''' still removed and re-added, so it moves to the end of the table.
    ''' </summary>
    Private Sub dgvClientes_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles dgvClientes.DoubleClickCell
        Try
            If Not _bscCoTitular Then
                If dgvClientes.Rows.Count = 0 Then
                    Exit Sub
                End If

                Using dialogo As New ClienteAccionDLG

                Dim registro As DataRow
                Dim unRegistro As UltraGridRow

                ' CAnuevo is handed to the dialog. CAactual keeps a separate copy of the row's
                ' values so the original row can be rebuilt if the edit is rejected.
                Dim CAactual As New AccionCliente
                Dim CAnuevo As New AccionCliente
                unRegistro = dgvClientes.ActiveCell.Row
                CAnuevo.IdCliente = Long.Parse(unRegistro.Cells(AccionCliente.Columnas.IdCliente.ToString).Value.ToString)
                CAnuevo.IdAccion = Long.Parse(unRegistro.Cells(AccionCliente.Columnas.IdAccion.ToString).Value.ToString)
                CAnuevo.Cliente.CodigoCliente = Long.Parse(unRegistro.Cells(Entidades.Cliente.Columnas.CodigoCliente.ToString).Value.ToString)
                CAnuevo.Cliente.NombreCliente = unRegistro.Cells(Entidades.Cliente.Columnas.NombreCliente.ToString).Value.ToString
                CAnuevo.Tipo = unRegistro.Cells(AccionCliente.Columnas.Tipo.ToString).Value.ToString

                CAactual.IdCliente = CAnuevo.IdCliente
                CAactual.IdAccion = CAnuevo.IdAccion
                CAactual.Cliente.CodigoCliente = CAnuevo.Cliente.CodigoCliente
                CAactual.Cliente.NombreCliente = CAnuevo.Cliente.NombreCliente
                CAactual.Tipo = CAnuevo.Tipo
                unRegistro = Nothing

                dialogo.AccionCliente = CAnuevo
                dialogo.StateForm = Brivitia.Win.StateForm.Actualizar
                If dialogo.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim reglasClientes As New Brivitia.CysaBex.Cliente.Clientes
                    ' A category refusal leaves before the row is deleted, so the grid stays as it
                    ' was.
                    If reglasClientes.GetUno(dialogo.AccionCliente.IdCliente).Categoria.AdquiereAcciones = "N" Then
                        MessageBox.Show("El Cliente elegido NO Puede ser Asociado a una Accion.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If

                    ' The row is deleted before the duplicate scan so the client does not match
                    ' itself when its id is unchanged. For example, if client 5 is changed to
                    ' client 7 and 7 is already listed, row 5 is deleted, the message shows, and
                    ' row 5 is re-added from CAactual.
                    Me.dgvClientes.ActiveCell.Row.Delete(False)

                    For Each fila As Infragistics.Win.UltraWinGrid.UltraGridRow In dgvClientes.Rows
                        If Long.Parse(fila.Cells("IdCliente").Value.ToString) = dialogo.AccionCliente.IdCliente Then
                            MessageBox.Show("El Cliente ya está Asociado.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

                            registro = DirectCast(Me.dgvClientes.DataSource, DataTable).NewRow
                            registro.Item("IdAccion") = CAactual.IdAccion
                            registro.Item("IdCliente") = CAactual.IdCliente
                            registro.Item("CodigoCliente") = CAactual.Cliente.CodigoCliente
                            registro.Item("NombreCliente") = CAactual.Cliente.NombreCliente
                            registro.Item("Tipo") = CAactual.Tipo
                            registro.Item("NombreTipo") = AccionCliente.getTipoResponsabilidad(CAactual.Tipo)
                            DirectCast(Me.dgvClientes.DataSource, DataTable).Rows.Add(registro)


                            Exit Sub
                        End If
                    Next

                    registro = DirectCast(Me.dgvClientes.DataSource, DataTable).NewRow
                    ' IdAccion comes from the dialog's object, which started with the row's own
                    ' value.
                    registro.Item("IdAccion") = DirectCast(dialogo.AccionCliente, Entidades.AccionCliente).IdAccion
                    registro.Item("IdCliente") = dialogo.AccionCliente.IdCliente
                    registro.Item("CodigoCliente") = dialogo.AccionCliente.Cliente.CodigoCliente
                    registro.Item("NombreCliente") = dialogo.AccionCliente.Cliente.NombreCliente
                    registro.Item("Tipo") = dialogo.AccionCliente.Tipo
                    registro.Item("NombreTipo") = AccionCliente.getTipoResponsabilidad(dialogo.AccionCliente.Tipo)
                    DirectCast(Me.dgvClientes.DataSource, DataTable).Rows.Add(registro)
                End If
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region " Metodos Generador "
    ''' <summary>
    ''' Binds the rows that GetPorAccion returns for the id and the flag, then formats the grid. If
    ''' anything fails, a message is shown and the formatting step is skipped.
    ''' </summary>
    Private Sub RecuperarClientes(ByVal idAccion As Long)
        Try
            Dim reglas As New Brivitia.CysaBex.Reglas.AccionesClientes
            dgvClientes.DataSource = reglas.GetPorAccion(idAccion, _bscCoTitular)
            FormatearGrillaClientes()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub FormatearGrillaClientes()
        ' Hides the id and type code columns and sets captions and widths for the visible ones.
        Dim primerBanda As UltraGridBand = Me.dgvClientes.DisplayLayout.Bands(0)
        primerBanda.Columns(Accion.Columnas.IdAccion.ToString()).Hidden = True
        primerBanda.Columns(Entidades.Cliente.Columnas.IdCliente.ToString()).Hidden = True
        primerBanda.Columns(Entidades.Cliente.Columnas.CodigoCliente.ToString()).Header.Caption = "Código"
        primerBanda.Columns(Entidades.Cliente.Columnas.CodigoCliente.ToString()).Width = 100
        primerBanda.Columns(Entidades.Cliente.Columnas.NombreCliente.ToString()).Header.Caption = "Nombre"
        primerBanda.Columns(Entidades.Cliente.Columnas.NombreCliente.ToString()).Width = 200
        primerBanda.Columns(AccionCliente.Columnas.Tipo.ToString()).Hidden = True
        primerBanda.Columns("NombreTipo").Header.Caption = "Tipo"
        primerBanda.Columns("NombreTipo").Width = 80

        ' Used only as a set of keys, and the values are never read. Every column not named here
        ' is hidden, including any extra columns the query returns.
        Dim fields As Dictionary(Of String, String) = New Dictionary(Of String, String)()
        fields.Add("CodigoCliente", "")
        fields.Add("NombreCliente", "")
        fields.Add("NombreTipo", "")

        For Each columna As UltraGridColumn In Me.dgvClientes.DisplayLayout.Bands(0).Columns
            If Not fields.ContainsKey(columna.Key) Then columna.Hidden = True
        Next
    End Sub

    ''' <summary>
    ''' Muestra el formulario para la entidad que se desea representar.
    ''' </summary>
    ''' <param name="owner">Formulario contenedor.</param>
    ''' <param name="CoTitular">True (Usados en Coteiular) - False (Todos )</param>
    ''' <returns>DialogResult.</returns>
    Public Overloads Function ShowDialog(ByVal owner As Form, ByVal CoTitular As Boolean) As DialogResult
        Me.ShowInTaskbar = False
        ' Stored before the base ShowDialog, which raises OnLoad. RecuperarClientes therefore sees
        ' the value when it loads the grid.
        _bscCoTitular = CoTitular
        Return MyBase.ShowDialog(owner)
    End Function
#End Region

#Region " Metodos ICofigurableDisenio"
    Public Sub SetParametros(ByVal parametros As String) Implements IConParametros.SetParametros
        ' The text is not read. Any non-blank value resets the flag to False, and a blank or null
        ' value leaves it as it was.
        If Not String.IsNullOrWhiteSpace(parametros) Then
            _bscCoTitular = False
        End If
    End Sub

    Public Function GetParametrosDisponibles() As String Implements IConParametros.GetParametrosDisponibles
        ' Returns the same fixed text every time.
        Return "Pendiente de documentar"
    End Function
#End Region

End Class

' Windows form that links clients to a vessel and records each link's responsibility type and
' note. The user picks a vessel through any of three search boxes and a client through any of
' three others. Each selection writes the chosen Id into the shared _embarcacionCliente, fills the
' sibling boxes and shows the photo; choosing a vessel also reloads the grid of clients already
' linked to it. btnAsociar checks that a type, a vessel and a client are chosen and that the
' client is not already in the grid before inserting, while btnQuitar deletes the selected grid
' rows; both then reload the grid from the vessel Id held in _embarcacionCliente. The clearing
' helpers reset those Ids to 0, which is what the insert checks test.
Imports Brivitia.CysaBex.Entidades


Public Class EmbarcacionesClientes

    ' Campos
    Private _publicos As Publicos
    Private _publicosBrivitia As Brivitia.Win.Publicos
    ''' <summary>
    ''' Shared state for the whole form: the selection handlers write IdEmbarcacion and IdCliente
    ''' into it, the clearing helpers set them back to 0, and btnAsociar and btnQuitar pass it to
    ''' the rule layer.
    ''' </summary>
    Protected _embarcacionCliente As EmbarcacionCliente

    ' Constructores
    Public Sub New()
        Me.InitializeComponent()
    End Sub
    Public Sub New(ByVal entidad As Entidades.EmbarcacionCliente)
        Me.InitializeComponent()
        _embarcacionCliente = entidad
    End Sub

    ' Eventos
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The base OnLoad runs first so the Load event is raised before the combos are filled; any
        ' failure while loading them is shown as a message and the form still opens.
        MyBase.OnLoad(e)

        Try
            ' Starts from a new instance, replacing any entity passed to the constructor.
            _embarcacionCliente = New EmbarcacionCliente
            _publicos = New Publicos
            _publicosBrivitia = New Brivitia.Win.Publicos

            _publicosBrivitia.CargaComboTipoDocumento(cmbTipoDoc, Brivitia.Entidades.Publicos.SiNoTodos.Si)
            ' Preselects the client document type given by Publicos.TipoDocumentoCliente; the
            ' document-number search later reads cmbTipoDoc.Text.
            cmbTipoDoc.SelectedValue = Publicos.TipoDocumentoCliente

            _publicos.CargaComboTipoClienteEmbarcacion(cmbTipo)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        MyBase.OnClosing(e)
    End Sub

    Private Sub EmbarcacionesClientes_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' F5 goes through the toolbar button's click, so refreshing shares one code path with its
        ' wait cursor and error handling.
        If e.KeyCode = Keys.F5 Then tsbRefrescar.PerformClick()
    End Sub
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Clears both selections and unbinds the grid, so the count written below reflects the
            ' emptied grid.
            RefrescarDatos()

            tssRegistros.Text = dgvAsociadas.Rows.Count.ToString & " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub tsbCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each search box follows the same pattern: the BuscadorClick handler shapes the drop-down
    ''' grid and fills Datos from a query on the typed text, and the matching BuscadorSeleccion
    ''' handler loads the picked row; all three vessel boxes end in CargarEmbarcacion.
    ''' </summary>
    Private Sub bscCodigoEmbarcacion_BuscadorClick() Handles bscCodigoEmbarcacion.BuscadorClick
        Try
            Dim eni As New CysaBex.Cliente.Embarcaciones
            Dim btr As New Brivitia.Entidades.Buscar

            _publicos.PreparaGrillaEmbarcaciones(bscCodigoEmbarcacion)

            btr.Columna = ""

            bscCodigoEmbarcacion.Datos = eni.GetPorCodigo(bscCodigoEmbarcacion.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub bscCodigoEmbarcacion_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoEmbarcacion.BuscadorSeleccion
        Try
            ' A null FilaDevuelta means nothing was picked, and the current selection is left as
            ' it is.
            If e.FilaDevuelta IsNot Nothing Then CargarEmbarcacion(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub bscNombreEmbarcacion_BuscadorClick() Handles bscNombreEmbarcacion.BuscadorClick
        Try
            Dim eni As New CysaBex.Cliente.Embarcaciones

            _publicos.PreparaGrillaEmbarcaciones(bscNombreEmbarcacion)

            bscNombreEmbarcacion.Datos = eni.GetFiltradoPorNombre(bscNombreEmbarcacion.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub bscNombreEmbarcacion_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreEmbarcacion.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then CargarEmbarcacion(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub bscMatriculaEmbarcacion_BuscadorClick() Handles bscMatriculaEmbarcacion.BuscadorClick
        Try
            Dim eni As New CysaBex.Cliente.Embarcaciones

            _publicos.PreparaGrillaEmbarcaciones(bscMatriculaEmbarcacion)

            bscMatriculaEmbarcacion.Datos = eni.GetPorMatricula(bscMatriculaEmbarcacion.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub bscMatriculaEmbarcacion_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscMatriculaEmbarcacion.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then CargarEmbarcacion(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Client searches mirror the vessel ones and all three end in CargarCliente.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Try
            Dim clt As New CysaBex.Cliente.Clientes

            _publicos.PreparaGrillaClientes(bscCodigoCliente)

            Dim cod As Long = 0
            ' Non-numeric or empty text leaves cod at 0; for example "abc" searches with code 0
            ' instead of raising an error.
            Long.TryParse(bscCodigoCliente.Text, cod)

            bscCodigoCliente.Datos = clt.GetFiltradoPorCodigo(cod, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub bscCodigoCliente_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then CargarCliente(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
        Try
            Dim eni As New CysaBex.Cliente.Clientes

            _publicos.PreparaGrillaClientes(bscNombreCliente)

            bscNombreCliente.Datos = eni.GetFiltradoPorNombre(bscNombreCliente.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub bscNombreCliente_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreCliente.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then CargarCliente(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub bscNroDoc_BuscadorClick() Handles bscNroDoc.BuscadorClick
        Try
            Dim eni As New Brivitia.CysaBex.Cliente.Clientes

            _publicos.PreparaGrillaClientes(bscNroDoc)

            ' Prefixing "0" lets an empty box parse as 0 and leaves digits unchanged ("123"
            ' becomes "0123", i.e. 123); text with non-digits still throws FormatException, which
            ' the catch shows as a message. The document type is matched by the combo's displayed
            ' text.
            bscNroDoc.Datos = eni.GetFiltradoPorTipoYNroDocumento(cmbTipoDoc.Text, Long.Parse("0" & bscNroDoc.Text.Trim), True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub bscNroDoc_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDoc.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then CargarCliente(e.FilaDevuelta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub btnAsociar_Click(sender As System.Object, e As System.EventArgs) Handles btnAsociar.Click
        Try
            ' The checks run from the type combo to the vessel to the client; each failure focuses
            ' the control to fix and exits without inserting.
            If cmbTipo.SelectedIndex = -1 Then
                MessageBox.Show("No seleccion el Tipo de Responsabilidad.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbTipo.Focus()
                Exit Sub
            End If

            ' An Id of 0 means no selection; CargarEmbarcacion sets it and LimpiarEmbarcacion
            ' resets it.
            If _embarcacionCliente.IdEmbarcacion = 0 Then
                MessageBox.Show("Debe seleccionar una Embarcación.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscCodigoEmbarcacion.Focus()
                Exit Sub
            End If

            If _embarcacionCliente.IdCliente = 0 Then
                MessageBox.Show("Debe seleccionar un Cliente.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscCodigoCliente.Focus()
                Exit Sub
            End If

            Dim ecl As New Brivitia.CysaBex.Reglas.EmbarcacionesClientes

            ' The grid holds the clients already linked to the selected vessel, as loaded by
            ' CargarEmbarcacion, so a matching IdCliente in any row blocks a duplicate link; the
            ' hidden IdCliente column is still readable here.
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In dgvAsociadas.Rows
                If Long.Parse(row.Cells("IdCliente").Value.ToString) = _embarcacionCliente.IdCliente Then
                    MessageBox.Show("El Cliente ya está Asociado.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    bscCodigoCliente.Focus()
                    Exit Sub
                End If
            Next

            ' SelectedValue is the type code stored with the link; the grid shows its name through
            ' the NombreTipo column.
            _embarcacionCliente.Tipo = cmbTipo.SelectedValue.ToString
            _embarcacionCliente.Observacion = txtObservacion.Text

            ecl.Insertar(_embarcacionCliente)

            ' Reloads the grid for the same vessel, then clears only the client side so another
            ' client can be linked to that vessel without searching for it again.
            RecuperarClientes(_embarcacionCliente.IdEmbarcacion)

            LimpiarCliente()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub btnQuitar_Click(sender As System.Object, e As System.EventArgs) Handles btnQuitar.Click
        Try
            Dim reg As New Brivitia.CysaBex.Reglas.EmbarcacionesClientes

            If dgvAsociadas.Selected.Rows.Count <= 0 Then
                MessageBox.Show("Debe seleccionar un cliente para quitarlo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                dgvAsociadas.Focus()
                Exit Sub
            End If

            ' The loop below overwrites IdEmbarcacion and IdCliente of the shared entity for each
            ' selected row, so the client chosen in the search boxes is saved here and restored
            ' afterwards.
            Dim idClienteSeleccionado As Long = _embarcacionCliente.IdCliente

            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In dgvAsociadas.Selected.Rows
                _embarcacionCliente.IdEmbarcacion = Long.Parse(row.Cells("IdEmbarcacion").Value.ToString)
                _embarcacionCliente.IdCliente = Long.Parse(row.Cells("IdCliente").Value.ToString)

                ' Each selected row is deleted separately; if one Borrar throws, the catch is
                ' reached with the earlier rows already deleted and IdCliente not restored.
                reg.Borrar(_embarcacionCliente)
            Next

            _embarcacionCliente.IdCliente = idClienteSeleccionado

            ' IdEmbarcacion now holds the value from the last selected row, and the grid is
            ' reloaded for it.
            RecuperarClientes(_embarcacionCliente.IdEmbarcacion)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub pcbFoto_DoubleClick(sender As Object, e As System.EventArgs) Handles pcbFoto.DoubleClick
        If pcbFoto.Image Is Nothing Then
            MessageBox.Show("No hay foto para mostrar", Me.Text, MessageBoxButtons.OK)
            Exit Sub
        End If

        ' Using disposes the viewer after ShowDialog returns, since a form shown modally is only
        ' hidden, not disposed, when it closes.
        Using vf As New VisorFotos
            vf.Foto = pcbFoto.Image
            vf.ShowDialog(Me)
        End Using
    End Sub
    Private Sub pcbFotoCliente_DoubleClick(sender As Object, e As System.EventArgs) Handles pcbFotoCliente.DoubleClick
        If pcbFotoCliente.Image Is Nothing Then
            MessageBox.Show("No hay foto para mostrar", Me.Text, MessageBoxButtons.OK)
            Exit Sub
        End If

        Using vf As New VisorFotos
            vf.Foto = pcbFotoCliente.Image
            vf.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' Parses the row's IdEmbarcacion as Int32, so the search grid must supply an integer there.
    ''' All three vessel boxes are filled so they show the same vessel whichever one was used. The
    ''' Id is stored before the photo and client loads because both read it.
    ''' </summary>
    Private Sub CargarEmbarcacion(dr As DataGridViewRow)
        _embarcacionCliente.IdEmbarcacion = Int32.Parse(dr.Cells("IdEmbarcacion").Value.ToString)
        bscCodigoEmbarcacion.Text = dr.Cells("CodigoEmbarcacion").Value.ToString
        bscNombreEmbarcacion.Text = dr.Cells("NombreEmbarcacion").Value.ToString
        bscMatriculaEmbarcacion.Text = dr.Cells("Matricula").Value.ToString

        CargarFotoEmbarcacion(_embarcacionCliente.IdEmbarcacion)
        RecuperarClientes(_embarcacionCliente.IdEmbarcacion)

        ' Moves focus to the client search, the next step before linking.
        bscCodigoCliente.Focus()
    End Sub
    ''' <summary>
    ''' Same pattern for clients: the document type combo receives the row's text, and focus moves
    ''' to the type combo, the first thing btnAsociar checks.
    ''' </summary>
    Private Sub CargarCliente(dr As DataGridViewRow)
        _embarcacionCliente.IdCliente = Int32.Parse(dr.Cells("IdCliente").Value.ToString)
        bscCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString
        bscNombreCliente.Text = dr.Cells("NombreCliente").Value.ToString
        txtDireccion.Text = dr.Cells("Direccion").Value.ToString
        cmbTipoDoc.Text = dr.Cells("TipoDocCliente").Value.ToString
        bscNroDoc.Text = dr.Cells("NroDocCliente").Value.ToString

        CargarFotoCliente(_embarcacionCliente.IdCliente)

        cmbTipo.Focus()
    End Sub

    Private Sub CargarFotoCliente(ByVal IdCliente As Long)
        Dim eni As New Brivitia.CysaBex.Entidades.Cliente

        ' The entity created above is replaced by the one GetUno returns, and its Foto bytes
        ' become the picture.
        eni = New Brivitia.CysaBex.Cliente.Clientes().GetUno(IdCliente)

        pcbFotoCliente.Image = Brivitia.CysaBex.Entidades.Publicos.GetFotoFromBites(eni.Foto)
    End Sub
    Private Sub CargarFotoEmbarcacion(ByVal IdEmbarcacion As Long)
        Dim eni As New Brivitia.CysaBex.Entidades.Embarcacion
        Dim sc As New CysaBex.Cliente.Embarcaciones

        eni = sc.GetUno(IdEmbarcacion)

        ' Only the first of the vessel's photos is shown; a vessel without photos clears the box
        ' so the previous vessel's picture does not remain.
        If eni.Fotos.Count > 0 Then
            pcbFoto.Image = Brivitia.CysaBex.Entidades.Publicos.GetFotoFromBites(eni.Fotos(0).Foto)
        Else
            pcbFoto.Image = Nothing
        End If
    End Sub

    ' Métodos
    Private Sub RecuperarClientes(ByVal idEmbarcacion As Int64)
        ' Errors are caught here rather than passed to the caller, so in btnAsociar a failed
        ' reload still lets LimpiarCliente run.
        Try
            Dim eni As New CysaBex.Cliente.EmbarcacionesClientes

            dgvAsociadas.DataSource = eni.GetPorEmbarcacion(idEmbarcacion)

            ' Formatting must follow the binding because it looks columns up by name in band 0; a
            ' data source missing one of these columns throws, and the catch reports it.
            FormatearGrilla()

            tssRegistros.Text = dgvAsociadas.Rows.Count.ToString & " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub FormatearGrilla()
        ' The Id columns and the Tipo code are hidden but still bound, so btnAsociar and btnQuitar
        ' can read them from the rows; the visible columns are made read-only.
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand = dgvAsociadas.DisplayLayout.Bands(0)

        band.Columns("IdEmbarcacion").Hidden = True
        band.Columns("IdCliente").Hidden = True

        band.Columns("CodigoCliente").Header.Caption = "Código"
        band.Columns("CodigoCliente").Width = 100
        band.Columns("CodigoCliente").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        band.Columns("NombreCliente").Header.Caption = "Nombre"
        band.Columns("NombreCliente").Width = 200
        band.Columns("NombreCliente").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        band.Columns("Tipo").Hidden = True

        band.Columns("NombreTipo").Header.Caption = "Tipo"
        band.Columns("NombreTipo").Width = 100
        band.Columns("NombreTipo").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        band.Columns("ApellidoMaterno").Header.Caption = "Apellido Materno"
        band.Columns("ApellidoMaterno").Width = 120
        band.Columns("ApellidoMaterno").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        band.Columns("NombreDeFantasia").Header.Caption = "Nombre de Fantasia"
        band.Columns("NombreDeFantasia").Width = 200
        band.Columns("NombreDeFantasia").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
    End Sub
    Private Sub RefrescarDatos()
        ' Clearing resets both Ids to 0, so btnAsociar refuses to insert until a vessel and a
        ' client are picked again.
        LimpiarCliente()
        LimpiarEmbarcacion()

        dgvAsociadas.DataSource = Nothing

        bscCodigoEmbarcacion.Focus()
    End Sub

    ''' <summary>
    ''' Resets IdCliente to 0 and the type combo to no selection, the two states btnAsociar rejects;
    ''' the vessel fields are kept.
    ''' </summary>
    Private Sub LimpiarCliente()
        ' Limpiar Cliente
        _embarcacionCliente.IdCliente = 0
        bscCodigoCliente.Text = String.Empty
        bscNombreCliente.Text = String.Empty
        txtDireccion.Text = String.Empty
        cmbTipoDoc.Text = String.Empty
        bscNroDoc.Text = String.Empty
        pcbFotoCliente.Image = Nothing
        txtObservacion.Text = String.Empty

        cmbTipo.SelectedIndex = -1
    End Sub
    ''' <summary>
    ''' Resets IdEmbarcacion to 0; unbinding the grid is left to the caller.
    ''' </summary>
    Private Sub LimpiarEmbarcacion()
        ' Limpiar Embarcación
        _embarcacionCliente.IdEmbarcacion = 0
        bscCodigoEmbarcacion.Text = String.Empty
        bscNombreEmbarcacion.Text = String.Empty
        bscMatriculaEmbarcacion.Text = String.Empty
        pcbFoto.Image = Nothing
    End Sub
End Class

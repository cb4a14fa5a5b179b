''' <summary>
''' Books a reception or departure turn for one boat at a date and time the caller sets through
''' Fecha and Hora before showing the dialog. Picking a client in either the code search or the name
''' search loads that client's boats into the grid. Aceptar checks the active boat row against the
''' chosen turn type, builds a Turno from the stored client, boat, date, time and observation,
''' inserts it and closes with OK. _cliente and _embarcacion are filled during this flow and can be
''' read back through the properties afterwards, while Cancelar closes with Cancel and saves
''' nothing.
''' </summary>
Public Class TurnosDLG
    ''' <summary>
    ''' Created in OnLoad and used by both search handlers to prepare the client grid, so those
    ''' handlers depend on the form having loaded first.
    ''' </summary>
    Private _publicos As Publicos

#Region "Propiedades"

    ''' <summary>
    ''' Set by the caller before showing the dialog; shown in the title as day/month/year and copied
    ''' into the new turn.
    ''' </summary>
    Private _fecha As Date
    Public Property Fecha() As Date
        Get
            Return _fecha
        End Get
        Set(ByVal value As Date)
            _fecha = value
        End Set
    End Property

    ''' <summary>
    ''' Only its hours and minutes, in 24-hour form, appear in the title; the whole value is copied
    ''' into the turn.
    ''' </summary>
    Private _hora As Date
    Public Property Hora() As Date
        Get
            Return _hora
        End Get
        Set(ByVal value As Date)
            _hora = value
        End Set
    End Property

    ''' <summary>
    ''' Filled by CargarCliente when a search returns a row, then copied into the turn on Aceptar.
    ''' </summary>
    Private _cliente As Entidades.Cliente
    Public Property Cliente() As Entidades.Cliente
        Get
            Return _cliente
        End Get
        Set(value As Entidades.Cliente)
            _cliente = value
        End Set
    End Property

    ''' <summary>
    ''' Rebuilt by Aceptar from the active grid row and holding only id, code and name.
    ''' </summary>
    Private _embarcacion As Entidades.Embarcacion
    Public Property Embarcacion() As Entidades.Embarcacion
        Get
            Return _embarcacion
        End Get
        Set(value As Entidades.Embarcacion)
            _embarcacion = value
        End Set
    End Property

    ''' <summary>
    ''' Backed directly by the text box, so a value set before showing fills the box and Aceptar
    ''' saves whatever text it holds then.
    ''' </summary>
    Public Property Observacion() As String
        Get
            Return txtObservacion.Text
        End Get
        Set(ByVal value As String)
            txtObservacion.Text = value
        End Set
    End Property
#End Region

#Region "Load"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        _publicos = New Publicos

        Me.Text = "Fecha: " + _fecha.ToString("dd/MM/yyyy") + " - Hora: " + _hora.ToString("HH:mm")

        ' Aceptar compares the combo text to "Recepción" and stores its first letter as the turn
        ' type, so these two strings fix the stored codes R and S.
        Me.cmbTiposDeTurnos.Items.Insert(0, "Recepción")
        Me.cmbTiposDeTurnos.Items.Insert(1, "Salida")
        Me.cmbTiposDeTurnos.SelectedIndex = 0

    End Sub
#End Region

#Region "Cliente"
    '/// Cliente
    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Try

            Dim oClientes As New CysaBex.Cliente.Clientes
            _publicos.PreparaGrillaClientes(Me.bscCodigoCliente)

            Dim cod As Long
            ' TryParse leaves cod at 0 when the text is empty or not a number, so such input
            ' searches code 0 instead of raising.
            Long.TryParse(Me.bscCodigoCliente.Text, cod)
            Me.bscCodigoCliente.Datos = oClientes.GetFiltradoPorCodigo(cod, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoCliente_BuscadorSeleccion(sender As Object, e As Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try
            ' A selection can end without a row; CargarCliente may also throw when the client has
            ' no boats, and that message is shown here.
            If Not e.FilaDevuelta Is Nothing Then
                Me.CargarCliente(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
        Try

            Dim oClientes As New CysaBex.Cliente.Clientes
            Me._publicos.PreparaGrillaClientes(Me.bscNombreCliente)
            ' The typed text is passed as is to the name filter.
            Me.bscNombreCliente.Datos = oClientes.GetFiltradoPorNombre(Me.bscNombreCliente.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreCliente_BuscadorSeleccion(sender As Object, e As Controles.BuscadorEventArgs) Handles bscNombreCliente.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                Me.CargarCliente(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Try
            ' The Selecciono flag of either search control is enough, since both lead to
            ' CargarCliente.
            If (Not Me.bscCodigoCliente.Selecciono) And (Not Me.bscNombreCliente.Selecciono) Then
                MessageBox.Show("ATENCION: Debe Seleccionar un Cliente.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.bscCodigoCliente.Focus()
                Exit Sub
            End If

            If Me.dgvEmbarcaciones.Rows.Count = 0 Then
                MessageBox.Show("ATENCION: El Cliente seleccionado NO tiene Embarcaciones Asociadas.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.bscCodigoCliente.Focus()
                Exit Sub
            End If

            ' The active row is the one CargarEmbarcaciones activates after loading, or whatever
            ' row the user moved to.
            If Me.dgvEmbarcaciones.ActiveRow.Cells.Count = 0 Then
                MessageBox.Show("ATENCION: El Debe Seleccionar una Embarcación.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.dgvEmbarcaciones.Focus()
                Exit Sub
            End If

            If cmbTiposDeTurnos.Text = "Recepción" Then
                ' Reception is allowed only when Estado reads exactly one of these two names.
                If (dgvEmbarcaciones.ActiveRow.Cells(Entidades.Embarcacion.Columnas.Estado.ToString).Value.ToString() <> "OutputCliente") And
                    (dgvEmbarcaciones.ActiveRow.Cells(Entidades.Embarcacion.Columnas.Estado.ToString).Value.ToString() <> "OutputSinaladd") Then
                    MessageBox.Show("ATENCION: El Estado de la Embarcación NO Permite la Recepción.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.dgvEmbarcaciones.Focus()
                    Exit Sub
                End If
            Else
                ' Departure is allowed only when Situacion is ALTA (received), compared by enum name.
                If (dgvEmbarcaciones.ActiveRow.Cells(Entidades.Embarcacion.Columnas.Situacion.ToString).Value.ToString() <> Entidades.Embarcacion.Situaciones.ALTA.ToString()) Then
                    MessageBox.Show("ATENCION: La Situacion de la Embarcación NO Permite la Salida.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.dgvEmbarcaciones.Focus()
                    Exit Sub
                End If
            End If

            _embarcacion = New Entidades.Embarcacion

            ' Long.Parse throws if the cell text is not an integer; the catch shows the message
            ' and the dialog stays open.
            Me._embarcacion.IdEmbarcacion = Long.Parse(Me.dgvEmbarcaciones.ActiveRow.Cells(Entidades.Embarcacion.Columnas.IdEmbarcacion.ToString).Value.ToString())
            Me._embarcacion.CodigoEmbarcacion = Long.Parse(Me.dgvEmbarcaciones.ActiveRow.Cells(Entidades.Embarcacion.Columnas.CodigoEmbarcacion.ToString).Value.ToString())
            Me._embarcacion.NombreEmbarcacion = Me.dgvEmbarcaciones.ActiveRow.Cells(Entidades.Embarcacion.Columnas.NombreEmbarcacion.ToString).Value.ToString()

            Dim turno As New Brivitia.CysaBex.Entidades.Turno
            turno.Fecha = Me._fecha
            turno.Hora = Me._hora
            turno.Embarcacion = _embarcacion
            turno.Cliente = _cliente
            ' First character of the combo text: "Recepción" gives "R", "Salida" gives "S".
            turno.IdTipoTurno = cmbTiposDeTurnos.Text.Substring(0, 1)
            ' Every turn created here is stored as not effective.
            turno.EsEfectivo = False
            turno.Observacion = Me.txtObservacion.Text

            Dim o As New Brivitia.CysaBex.Cliente.Turnos
            ' Insertion comes before DialogResult is set, so a failure leaves the dialog open with
            ' only the exception text shown.
            o.Insertar(turno)

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message())
        End Try
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        ' Nothing is saved, though _cliente keeps any client picked earlier.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads the row's cells by column name, writes code and name into both search controls so they
    ''' agree, then loads that client's boats.
    ''' </summary>
    Private Sub CargarCliente(dr As DataGridViewRow)
        _cliente = New Entidades.Cliente
        _cliente.IdCliente = Long.Parse(dr.Cells("IdCliente").Value.ToString)
        _cliente.CodigoCliente = Long.Parse(dr.Cells("CodigoCliente").Value.ToString)
        _cliente.NombreCliente = dr.Cells("NombreCliente").Value.ToString
        ' Must come before CargarEmbarcaciones, which parses this text to query the boats.
        Me.bscCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString
        Me.bscNombreCliente.Text = dr.Cells("NombreCliente").Value.ToString

        CargarEmbarcaciones()

        If Me.dgvEmbarcaciones.Rows.Count = 0 Then
            ' Raised to the search handler, which shows it; the client stays stored even so.
            Throw New Exception("El Cliente seleccionado NO tiene Embarcaciones Asociadas.")
        End If

    End Sub

    Private Sub CargarEmbarcaciones()
        Try
            Dim oEmb As New CysaBex.Cliente.Embarcaciones
            Me.dgvEmbarcaciones.DataSource = oEmb.GetPorCodigoCliente(Long.Parse(Me.bscCodigoCliente.Text), String.Empty, Nothing)


            ' Used only as a set of column keys to keep visible; the values are never read.
            Dim d As New Dictionary(Of String, String)
            d.Add("CodigoEmbarcacion", "")
            d.Add("NombreEmbarcacion", "")
            d.Add("NombreTipo", "")
            d.Add("Estado", "")
            d.Add("Situacion", "")

            ' Only band 0, the top level of the grid, is configured.
            Dim columnEnumerator = Me.dgvEmbarcaciones.DisplayLayout.Bands(0).Columns.GetEnumerator

            While columnEnumerator.MoveNext()
                Dim currentColumn As Infragistics.Win.UltraWinGrid.UltraGridColumn = columnEnumerator.Current

                ' Columns outside the set are hidden; listed ones stay visible but disabled so
                ' their cells cannot be edited.
                If Not d.ContainsKey(currentColumn.Key) Then
                    currentColumn.Hidden = True
                Else
                    currentColumn.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                End If
            End While

            If Me.dgvEmbarcaciones.Rows.Count > 0 Then
                ' Activating the first row's first cell gives Aceptar an ActiveRow without the
                ' user clicking the grid.
                Me.dgvEmbarcaciones.ActiveCell = Me.dgvEmbarcaciones.Rows(0).Cells(0)
            End If
        Catch ex As Exception
            ' Clearing the grid makes Rows.Count zero, so CargarCliente then also raises its
            ' no-boats message.
            Me.dgvEmbarcaciones.DataSource = Nothing
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class

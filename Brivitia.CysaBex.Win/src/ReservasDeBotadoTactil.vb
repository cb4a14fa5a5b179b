' Runs a touch-screen kiosk form that records a boat launch reservation. The operator identifies a
' client by typing a document number on an on-screen keypad or, in credential-only mode, by
' scanning a credential barcode. Choosing the client loads the client's boats, two debt traffic
' lights (client and charges-responsible) and, when allowed, the client as helmsman. Saving
' validates dates, overlaps and licence rules, inserts a Reserva, shows the pending launches and
' resets the form. OnLoad must run before any search, because it creates the helpers and settles
' the credential-only flag that SetParametros may have supplied earlier.
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Brivitia.Controles
Imports Brivitia.Entidades.Extensiones

''' <summary>
''' Kiosk reservation form; receives its credential-only option through IConParametros before it is
''' shown.
''' </summary>
Public Class ReservasDeBotadoTactil
    Inherits BaseForm
    Implements IConParametros

    ''' <summary>
    ''' Helper that fills combos and prepares finder grids; created in OnLoad, so it is Nothing
    ''' until the form has loaded.
    ''' </summary>
    Private _publicos As Win.Publicos
    ''' <summary>
    ''' Second helper from a different namespace, used here only to fill the document-type combo;
    ''' also created in OnLoad.
    ''' </summary>
    Private _publicosBrivitia As Brivitia.Win.Publicos
    ''' <summary>
    ''' True until OnLoad finishes and again while CargarEmbarcaciones refills the boat combo, so
    ''' the combo handlers skip their database work during programmatic fills.
    ''' </summary>
    Private _cargandoPantalla As Boolean = True
    ''' <summary>
    ''' Backing field for CerrarAutomaticamente; read by GrabarReserva after a successful save.
    ''' </summary>
    Private _CerrarAutomaticamente As Boolean = False
    ''' <summary>
    ''' GrabarReserva inserts only in Insertar state; tsbRefrescar sets it back to Insertar and
    ''' nothing in this form sets any other value.
    ''' </summary>
    Dim StateForm As StateForm = StateForm.Insertar

    ''' <summary>
    ''' Id of the selected client, taken from the IdCliente cell; it becomes the reservation's
    ''' client and the fallback charges-responsible for the boat semaphore.
    ''' </summary>
    Private _idCliente As Long = 0
    ''' <summary>
    ''' Id of the chosen helmsman, set by CargarDatosTimonel and reset to 0 by LimpiarCampos; saved
    ''' as Reserva.Timonel.IdCliente.
    ''' </summary>
    Private _idTimonel As Long = 0
    ''' <summary>
    ''' Form background captured in OnLoad, used to put both semaphore labels back to a neutral
    ''' look.
    ''' </summary>
    Private _colorDefault As Color

    ''' <summary>
    ''' Nothing means no parameter was given; SetParametros can set it before load, and OnLoad
    ''' otherwise copies the system-wide setting, so after load it always has a value and .Value is
    ''' safe.
    ''' </summary>
    Private _reservaBotadoSoloConIdentificacionCredencial As Boolean?

    ''' <summary>
    ''' Values compared with PermiteVtoCarnetTimonel in ValidarReserva; NOPERMITIR blocks an expired
    ''' licence.
    ''' </summary>
    Private Const CarnetVtoTimonel_NOPERMITIR = "NOPERMITIR"
    ''' <summary>
    ''' AVISARPERMITIR warns and lets the save continue; any other configured value lets an expired
    ''' licence pass with no message.
    ''' </summary>
    Private Const CarnetVtoTimonel_AVISARPERMITIR = "AVISARPERMITIR"

    ''' <summary>
    ''' When True the form closes itself after each successful save instead of waiting for the next
    ''' client.
    ''' </summary>
    Public Property CerrarAutomaticamente() As Boolean
        Get
            Return _CerrarAutomaticamente
        End Get
        Set(ByVal value As Boolean)
            _CerrarAutomaticamente = value
        End Set
    End Property

    ''' <summary>
    ''' Base OnLoad runs first so the form is initialised before combos are filled; any failure is
    ''' shown and the form stays open with whatever loaded.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicos = New Win.Publicos
            _publicosBrivitia = New Brivitia.Win.Publicos

            ' A value already supplied through SetParametros wins over the global setting.
            If Not _reservaBotadoSoloConIdentificacionCredencial.HasValue Then
                _reservaBotadoSoloConIdentificacionCredencial = Publicos.ReservaBotadoSoloConIdentificacionCredencial
            End If

            'Cargamos Controles Combos
            _publicosBrivitia.CargaComboTipoDocumento(Me.cmbTipoDocCliente, Brivitia.Entidades.Publicos.SiNoTodos.Si)
            ' Preselects the configured default document type so the operator usually only types
            ' the number.
            Me.cmbTipoDocCliente.SelectedValue = Brivitia.Reglas.Publicos.TipoDocumentoCliente


            ' Index i holds i + 1, so the list shows 1 to 10 and GrabarReserva can parse the combo
            ' text directly as the passenger count.
            For i = 0 To 9
                Me.cmbCantidadPasajeros.Items.Insert(i, i + 1)
            Next
            ' No default count; ValidarReserva rejects SelectedIndex -1, forcing an explicit
            ' choice.
            Me.cmbCantidadPasajeros.SelectedIndex = -1

            _publicos.CargaComboDestinos(Me.cmbDestinos)

            ' Captured before any semaphore paints, so later resets return to the form's own
            ' colour.
            _colorDefault = Me.BackColor
            lblSemaforoColor.BackColor = _colorDefault
            lblSemaforoColorEmb.BackColor = _colorDefault
            lblSemaforoColorEmb.Tag = Nothing

            ' The summary tab is removed on load and nothing in this form adds it back.
            tbcDetalle.TabPages.Remove(tbpResumen)

            ' Cleared only after the combos are filled, so their SelectedIndexChanged handlers
            ' ignored the initial load.
            _cargandoPantalla = False

            ' In credential-only mode the keypad, Accept and Clear buttons are hidden so the
            ' number can only arrive from the scanner into bscNroDocCliente.
            If _reservaBotadoSoloConIdentificacionCredencial.Value Then
                btnNumero0.Visible = False
                btnNumero1.Visible = False
                btnNumero2.Visible = False
                btnNumero3.Visible = False
                btnNumero4.Visible = False
                btnNumero5.Visible = False
                btnNumero6.Visible = False
                btnNumero7.Visible = False
                btnNumero8.Visible = False
                btnNumero9.Visible = False
                btnAceptar.Visible = False
                btnLimpiar.Visible = False
            End If

            ' Matches the dd/MM/yyyy strings written by CargarDatosTimonel and the es-AR parse in
            ' ValidarReserva.
            txtFechaVencimiento.Formato = "dd/MM/yyyy"


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Focus goes to the document finder so keypad digits or scanner input land there immediately.
    ''' </summary>
    Private Sub ReservasDeBotadoTactil_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            Me.bscNroDocCliente.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Form-level shortcuts: F5 resets, F4 saves only while btnGrabar is visible, so F4 cannot save
    ''' while a red semaphore or a save in progress has hidden it.
    ''' </summary>
    Private Sub ReservasDeBotado_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.F5
                Me.tsbRefrescar.PerformClick()
            Case Keys.F4
                If Me.btnGrabar.Visible Then Me.btnGrabar.PerformClick()

        End Select
    End Sub

    ''' <summary>
    ''' Full reset back to a blank new reservation in insert mode, with cancel disabled.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.LimpiarCampos()
            Me.bscNroDocCliente.Focus()
            Me.btnGrabar.Visible = True
            Me.tsbCancelar.Enabled = False
            Me.StateForm = Brivitia.Win.StateForm.Insertar
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar save, same path as btnGrabar; the Finally shows btnGrabar again whether
    ''' GrabarReserva saved, stopped at validation or threw after hiding it.
    ''' </summary>
    Private Sub tsbGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGrabar.Click
        Try

            Me.Cursor = Cursors.WaitCursor
            'Grabo la Reserva
            Me.GrabarReserva()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
            Me.btnGrabar.Visible = True
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar cancel, with the same cursor handling and btnGrabar restore as the save handlers.
    ''' </summary>
    Private Sub tsbCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCancelar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.CancelarReserva()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
            Me.btnGrabar.Visible = True
        End Try
    End Sub

    Private Sub tsbCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the client finder. Blank input exits early (the Finally still logs a count of 0).
    ''' CUIT/CUIL search by the raw text; other types search by type and number; credential-only
    ''' mode tries credential, then barcode, then plain number, and records every attempt in the
    ''' reading log.
    ''' </summary>
    Private Sub bscNroDocCliente_BuscadorClick() Handles bscNroDocCliente.BuscadorClick
        Try
            Dim _reglas As New Brivitia.CysaBex.Reglas.Clientes
            _publicos.PreparaGrillaClientes(Me.bscNroDocCliente)

            Dim _soloActivos As Boolean = False

            My.Application.Log.WriteEntry($"{IdFuncion} - Texto ingresado: <Dato>{Me.bscNroDocCliente.Text}</Dato>", TraceEventType.Information)

            ' Exit Sub still runs the Finally, so every attempt logs how many rows were found.
            If String.IsNullOrWhiteSpace(bscNroDocCliente.Text) Then
                My.Application.Log.WriteEntry($"{IdFuncion} - No se puede buscar con texto en blanco", TraceEventType.Information)
                Exit Sub
            End If

            ' The choice is made on the combo's display text, not its value.
            If Me.cmbTipoDocCliente.Text = "CUIT" Or Me.cmbTipoDocCliente.Text = "CUIL" Then
                My.Application.Log.WriteEntry($"{IdFuncion} - Busco por CUIT: {bscNroDocCliente.Text.Trim()}", TraceEventType.Information)
                bscNroDocCliente.Datos = _reglas.GetFiltradoPorCUIT(bscNroDocCliente.Text.Trim(), _soloActivos)
            Else
                Dim _numVer As Long = 0
                Dim _dt As DataTable

                ' Keypad mode: non-numeric text searches with number 0 instead of failing.
                If Not _reservaBotadoSoloConIdentificacionCredencial.Value Then
                    If IsNumeric(bscNroDocCliente.Text.Trim()) Then
                        _numVer = Long.Parse(bscNroDocCliente.Text.Trim())
                    End If

                    _dt = _reglas.GetFiltradoPorTipoYNroDocumento(Me.cmbTipoDocCliente.Text, _numVer, _soloActivos)
                    bscNroDocCliente.Datos = _dt
                Else
                    ' Credential mode: first treat the whole scanned text as a stored credential
                    ' identifier.
                    Dim _loBuscado As String = bscNroDocCliente.Text.Trim()
                    _dt = _reglas.GetFiltradoPorIdentificacionCred(_loBuscado)

                    ' Log record for this reading; filled as lookups succeed and inserted at the
                    ' end regardless of outcome, unless an exception occurs first.
                    Dim _bitacora As New BitacoraLecturaDNI
                    _bitacora.CodigoBarraEscaneado = _loBuscado

                    If _dt.Rows.Count > 0 Then
                        bscNroDocCliente.Datos = _dt

                        _bitacora.ClienteEncontrado = True
                        _bitacora.EncontradoUtilizando = _loBuscado
                        ' The first row is taken as the matched client even if several rows came
                        ' back.
                        _bitacora.IdCliente = Long.Parse(_dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString()).ToString())
                        _bitacora.CodigoCliente = Long.Parse(_dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString()).ToString())
                        _bitacora.TipoDocCliente = _dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString()).ToString()
                        _bitacora.NroDocCliente = Long.Parse(_dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString()).ToString())
                        _bitacora.IdentificacionCred = _dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdentificacionCred.ToString()).ToString()
                    Else
                        Dim _codigoBarraDocumento As Brivitia.Entidades.CodigoBarraDocumento
                        ' Second attempt: parse the scan as a document barcode; LecturaExitosa
                        ' records whether that parse worked.
                        Dim _codigoBarraValido As Boolean = Brivitia.Entidades.CodigoBarraDocumento.TryParse(_loBuscado, _codigoBarraDocumento)
                        _bitacora.LecturaExitosa = _codigoBarraValido

                        If _codigoBarraValido Then
                            _dt = _reglas.GetFiltradoPorTipoYNroDocumento(Me.cmbTipoDocCliente.Text, _codigoBarraDocumento.NumeroDocumento, _soloActivos)
                            If _dt.Rows.Count > 0 Then
                                Dim _credencialCoincide As Boolean = True
                                ' Client has no stored credential yet: accept the match and store
                                ' an identifier taken from the scan, so the next scan matches in
                                ' the first lookup.
                                If String.IsNullOrWhiteSpace(_dt.Rows(0)("IdentificacionCred").ToString) Then
                                    bscNroDocCliente.Datos = _dt

                                    Dim _identificador As String
                                    ' The identifier is the text before the first double quote;
                                    ' for input that starts with a quote that part is empty and
                                    ' the second segment is used. Example: 123"AB"... gives 123,
                                    ' while "123"AB... gives 123 from segment 1. Blank input
                                    ' already exited, so segment 1 exists whenever segment 0 is
                                    ' empty.
                                    _identificador = bscNroDocCliente.Text.Trim.Split(ControlChars.Quote)(0).Trim
                                    If String.IsNullOrWhiteSpace(_identificador) Then
                                        _identificador = bscNroDocCliente.Text.Trim.Split(ControlChars.Quote)(1).Trim
                                    End If
                                    _reglas.ActualizarIdentificacionCred(Long.Parse(_dt.Rows(0)("IdCliente").ToString()), _identificador)
                                ElseIf (Long.Parse(_dt.Rows(0)("IdentificacionCred").ToString()) = _codigoBarraDocumento.NumeroTramite) Or (Long.Parse(_dt.Rows(0)("IdentificacionCred").ToString()) = _codigoBarraDocumento.NumeroDocumento) Then
                                    bscNroDocCliente.Datos = _dt
                                Else
                                    ' Stored credential disagrees with the scan: show an empty
                                    ' grid so this client cannot be picked.
                                    bscNroDocCliente.Datos = New DataTable
                                    _credencialCoincide = False
                                End If

                                If _credencialCoincide Then
                                    _bitacora.ClienteEncontrado = True
                                    _bitacora.EncontradoUtilizando = _loBuscado
                                    _bitacora.IdCliente = Long.Parse(_dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString()).ToString())
                                    _bitacora.CodigoCliente = Long.Parse(_dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString()).ToString())
                                    _bitacora.TipoDocCliente = _dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString()).ToString()
                                    _bitacora.NroDocCliente = Long.Parse(_dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString()).ToString())
                                    _bitacora.IdentificacionCred = _dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdentificacionCred.ToString()).ToString()
                                End If
                            Else
                                bscNroDocCliente.Datos = New DataTable
                            End If
                        Else
                            ' Barcode did not parse: extract the identifier the same way and retry
                            ' it as a stored credential.
                            Dim _identificador As String
                            _identificador = bscNroDocCliente.Text.Trim.Split(ControlChars.Quote)(0).Trim
                            If String.IsNullOrWhiteSpace(_identificador) Then
                                _identificador = bscNroDocCliente.Text.Trim.Split(ControlChars.Quote)(1).Trim
                            End If
                            _dt = _reglas.GetFiltradoPorIdentificacionCred(_identificador)
                            If _dt.Rows.Count > 0 Then
                                bscNroDocCliente.Datos = _dt
                                _bitacora.ClienteEncontrado = True
                                _bitacora.EncontradoUtilizando = _identificador
                                _bitacora.IdCliente = Long.Parse(_dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString()).ToString())
                                _bitacora.CodigoCliente = Long.Parse(_dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString()).ToString())
                                _bitacora.TipoDocCliente = _dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString()).ToString()
                                _bitacora.NroDocCliente = Long.Parse(_dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString()).ToString())
                                _bitacora.IdentificacionCred = _dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdentificacionCred.ToString()).ToString()
                            Else
                                ' Last resort, only for a numeric identifier: search by number
                                ' with an empty document type; otherwise _dt stays the empty
                                ' result of the previous query.
                                If IsNumeric(_identificador) Then
                                    _dt = _reglas.GetFiltradoPorTipoYNroDocumento("", Long.Parse(_identificador), False)
                                End If

                                If _dt.Rows.Count > 0 Then
                                    bscNroDocCliente.Datos = _dt
                                    _bitacora.ClienteEncontrado = True
                                    _bitacora.EncontradoUtilizando = _identificador
                                    _bitacora.IdCliente = Long.Parse(_dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString()).ToString())
                                    _bitacora.CodigoCliente = Long.Parse(_dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString()).ToString())
                                    _bitacora.TipoDocCliente = _dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.TipoDocCliente.ToString()).ToString()
                                    _bitacora.NroDocCliente = Long.Parse(_dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.NroDocCliente.ToString()).ToString())
                                    _bitacora.IdentificacionCred = _dt.Rows(0)(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdentificacionCred.ToString()).ToString()
                                Else
                                    bscNroDocCliente.Datos = New DataTable
                                End If
                            End If

                        End If
                    End If

                    Dim _reglasBitacora As New Brivitia.CysaBex.Reglas.BitacoraLecturasDNI
                    ' Inserted for every credential-mode search that reaches this point, found or
                    ' not.
                    _reglasBitacora.Insertar(_bitacora)
                End If
            End If
        Catch ex As Exception
            ' The full exception goes to the log; the user sees only the message.
            My.Application.Log.WriteEntry($"{IdFuncion} - Error buscando cliente: {ex.ToString}", TraceEventType.Warning)
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Dim _cantidadClientes As Integer = 0
            ' Datos may be unset or of another type, which counts as 0 rows.
            If bscNroDocCliente.Datos IsNot Nothing AndAlso TypeOf bscNroDocCliente.Datos Is DataTable Then
                _cantidadClientes = DirectCast(bscNroDocCliente.Datos, DataTable).Rows.Count
            End If
            My.Application.Log.WriteEntry($"{IdFuncion} - Cantidad de registros encontrados: {_cantidadClientes}", TraceEventType.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the operator picks a row. With more than one boat focus goes to the boat combo;
    ''' with one it was already selected, so focus moves on to passengers.
    ''' </summary>
    Private Sub bscNroDocCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs) Handles bscNroDocCliente.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                'Obtengo datos del Cliente
                CargarDatosCliente(e.FilaDevuelta)
                If Me.cmbEmbarcaciones.Items.Count > 1 Then
                    Me.cmbEmbarcaciones.Focus()
                Else
                    Me.cmbCantidadPasajeros.Focus()
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' CargarDatosCliente throws for a client with no boats or an inactive client;
            ' resetting here means such a client can never reach the save step.
            Me.tsbRefrescar.PerformClick()
        End Try
    End Sub

    ''' <summary>
    ''' Finds a helmsman by client code. Blank text searches with -1; non-numeric text makes
    ''' Long.Parse throw and only shows the message.
    ''' </summary>
    Private Sub bscCodigoTimonel_BuscadorClick() Handles bscCodigoTimonel.BuscadorClick
        Try
            Dim _reglas As New Brivitia.CysaBex.Cliente.Clientes

            _publicos.PreparaGrillaClientes(Me.bscCodigoTimonel)

            Dim _cod As Long = -1

            If Me.bscCodigoTimonel.Text.Trim().Length > 0 Then
                _cod = Long.Parse(Me.bscCodigoTimonel.Text.Trim())
            End If

            ' When a licence is not required any client can be helmsman; otherwise only clients
            ' registered as helmsmen are searched.
            If Publicos.ReservaPermiteTimonelSinCarnet Then
                Me.bscCodigoTimonel.Datos = _reglas.GetFiltradoPorCodigo(_cod, True)
            Else
                Me.bscCodigoTimonel.Datos = _reglas.GetFiltradoPorCodigoTimonel(_cod, True)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Loading the helmsman marks the finder as selected, which ValidarReserva requires; focus then
    ''' moves to passengers.
    ''' </summary>
    Private Sub bscCodigoTimonel_BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs) Handles bscCodigoTimonel.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosTimonel(e.FilaDevuelta)
                Me.cmbCantidadPasajeros.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the code search but by name, with the same licence-dependent choice of query.
    ''' </summary>
    Private Sub bscNombreTimonel_BuscadorClick() Handles bscNombreTimonel.BuscadorClick
        Try
            Dim _reglas As New Brivitia.CysaBex.Cliente.Clientes

            _publicos.PreparaGrillaClientes(Me.bscNombreTimonel)

            If Publicos.ReservaPermiteTimonelSinCarnet Then
                Me.bscNombreTimonel.Datos = _reglas.GetFiltradoPorNombre(Me.bscNombreTimonel.Text)
            Else
                Me.bscNombreTimonel.Datos = _reglas.GetFiltradoPorNombreTimonel(Me.bscNombreTimonel.Text)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Name search selection loads the same helmsman fields but leaves focus where it is.
    ''' </summary>
    Private Sub bscNombreTimonel_BuscadorSeleccion(ByVal sender As Object, ByVal e As BuscadorEventArgs) Handles bscNombreTimonel.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosTimonel(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Each boat change clears the boat semaphore first; with no selection it stays neutral and
    ''' nothing else runs.
    ''' </summary>
    Private Sub cmbEmbarcaciones_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEmbarcaciones.SelectedIndexChanged

        lblSemaforoColorEmb.BackColor = _colorDefault
        lblSemaforoColorEmb.Tag = Nothing

        If Not _cargandoPantalla AndAlso cmbEmbarcaciones.SelectedIndex >= 0 Then
            ' Both loads receive the boat id from SelectedValue; the semaphore load also enables
            ' or disables the reservation controls.
            CargarBotadosPendientes(Long.Parse(Me.cmbEmbarcaciones.SelectedValue.ToString()))
            CargarSemaforoDeDeuda(Long.Parse(Me.cmbEmbarcaciones.SelectedValue.ToString()))
            ' Checked after CargarSemaforoDeDeuda, whose HabilitarReserva call would otherwise
            ' switch btnGrabar back on. The flag is read from the bound DataRowView and must parse
            ' as Boolean.
            If Boolean.Parse(DirectCast(cmbEmbarcaciones.SelectedItem, DataRowView).Row("BotadoRestringidoPrefectura").ToString()) Then
                MessageBox.Show("Restricción de botado, consulte en recepción", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.btnGrabar.Enabled = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Free-text destination is enabled only for destinations flagged EsLibre; ValidarReserva then
    ''' requires text in it.
    ''' </summary>
    Private Sub cmbDestinos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDestinos.SelectedIndexChanged
        If Not _cargandoPantalla Then
            If Me.cmbDestinos.SelectedIndex <> -1 Then
                Me.txtDestinoLibre.Enabled = DirectCast(Me.cmbDestinos.SelectedItem, Brivitia.Entidades.Destino).EsLibre
            Else
                Me.txtDestinoLibre.Enabled = False
            End If
        End If
    End Sub

    Private Sub tsbBorrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBorrar.Click
    End Sub

    ''' <summary>
    ''' Each keypad button appends its digit to the trimmed finder text; the search itself only runs
    ''' on Accept.
    ''' </summary>
    Private Sub btnNumero0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumero0.Click
        Me.bscNroDocCliente.Text = Me.bscNroDocCliente.Text.Trim() + "0"
    End Sub

    Private Sub btnNumero1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumero1.Click
        Me.bscNroDocCliente.Text = Me.bscNroDocCliente.Text.Trim() + "1"
    End Sub

    Private Sub btnNumero2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumero2.Click
        Me.bscNroDocCliente.Text = Me.bscNroDocCliente.Text.Trim() + "2"
    End Sub

    Private Sub btnNumero3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumero3.Click
        Me.bscNroDocCliente.Text = Me.bscNroDocCliente.Text.Trim() + "3"
    End Sub

    Private Sub btnNumero4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumero4.Click
        Me.bscNroDocCliente.Text = Me.bscNroDocCliente.Text.Trim() + "4"
    End Sub

    Private Sub btnNumero5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumero5.Click
        Me.bscNroDocCliente.Text = Me.bscNroDocCliente.Text.Trim() + "5"
    End Sub

    Private Sub btnNumero6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumero6.Click
        Me.bscNroDocCliente.Text = Me.bscNroDocCliente.Text.Trim() + "6"
    End Sub

    Private Sub btnNumero7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumero7.Click
        Me.bscNroDocCliente.Text = Me.bscNroDocCliente.Text.Trim() + "7"
    End Sub

    Private Sub btnNumero8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumero8.Click
        Me.bscNroDocCliente.Text = Me.bscNroDocCliente.Text.Trim() + "8"
    End Sub

    Private Sub btnNumero9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumero9.Click
        Me.bscNroDocCliente.Text = Me.bscNroDocCliente.Text.Trim() + "9"
    End Sub

    ''' <summary>
    ''' Clear is just a full reset through the toolbar refresh.
    ''' </summary>
    Private Sub btnLimpiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpiar.Click
        Me.tsbRefrescar.PerformClick()
    End Sub

    ''' <summary>
    ''' Accept presses the finder's own button, which raises BuscadorClick.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.bscNroDocCliente.PresionarBoton()
    End Sub

    ''' <summary>
    ''' Touch-screen save, identical to the toolbar save.
    ''' </summary>
    Private Sub btnGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrabar.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            'Grabo la Reserva
            Me.GrabarReserva()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
            Me.btnGrabar.Visible = True
        End Try
    End Sub
    ''' <summary>
    ''' Copies the picked client into the form, locks the document fields, evaluates the client debt
    ''' semaphore, loads boats, may preload the client as helmsman, and throws for a client without
    ''' boats or inactive.
    ''' </summary>
    Private Sub CargarDatosCliente(ByVal dr As DataGridViewRow)

        'Verificar el Semaforo
        Me.cmbTipoDocCliente.Text = dr.Cells("TipoDocCliente").Value.ToString()
        ' Replaces whatever was typed or scanned with the stored document number.
        Me.bscNroDocCliente.Text = dr.Cells("NroDocCliente").Value.ToString()
        Me.txtNombreCliente.Text = dr.Cells("NombreCliente").Value.ToString()
        Me.txtCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString()
        Me.txtCodigoCliente.Tag = dr.Cells("IdCliente").Value.ToString()

        Me.cmbTipoDocCliente.Enabled = False
        Me.bscNroDocCliente.Enabled = False

        ' Read back from the Tag just set, so _idCliente always matches the displayed client.
        Me._idCliente = Long.Parse(txtCodigoCliente.Tag.ToString)
        dtpFechaHoraLlegada.Value = DateTime.Now

        If Not tbcDetalle.TabPages.Contains(tbpReserva) Then
            tbcDetalle.TabPages.Add(tbpReserva)
        End If

        ' May remove tbpReserva and hide btnGrabar when the client is red.
        CargarSemaforoDeDeudaCliente(Long.Parse(dr.Cells("IdCliente").Value.ToString()))

        ' The tab is put back before boats load, so it is present while the boat combo fires; a
        ' red client loses it again right after.
        If Not tbcDetalle.TabPages.Contains(tbpReserva) Then
            tbcDetalle.TabPages.Add(tbpReserva)
        End If

        ' Uses txtCodigoCliente, so the client code must already be filled above.
        CargarEmbarcaciones()
        If "RESERVASEMAFOROAROJO".Equals(lblSemaforoColor.Tag) Then
            tbcDetalle.TabPages.Remove(tbpReserva)
        End If

        ' The client is offered as their own helmsman when no licence is required or they have a
        ' licence number; pressing the finder runs the code search with the client code.
        If Publicos.ReservaPermiteTimonelSinCarnet Or Not String.IsNullOrEmpty(New Brivitia.CysaBex.Cliente.Clientes().GetUno(_idCliente).NumeroCarnetTimonel) Then
            bscCodigoTimonel.Text = txtCodigoCliente.Text
            bscCodigoTimonel.PresionarBoton()
        End If
        ' Thrown after the fields are filled; the selection handler shows the message and resets
        ' the form.
        If (Me.cmbEmbarcaciones.Items.Count = 0) Then
            Throw New Exception("El Cliente seleccionado NO tiene Embarcaciones Asociadas.")
        End If

        ' Checked after boats, so a client with no boats reports that first; Activo must parse as
        ' Boolean.
        If Not Boolean.Parse(dr.Cells("Activo").Value.ToString()) Then
            Throw New Exception("El Cliente se encuentra Inactivo.  Por favor Contactarse con Administracion.")
        End If

        If tbcDetalle.TabPages.Contains(tbpReserva) Then
            tbcDetalle.SelectedTab = tbpReserva
        End If
    End Sub

    ''' <summary>
    ''' Fills helmsman fields from the finder row; licence fields are written only when the row has
    ''' a helmsman type.
    ''' </summary>
    Private Sub CargarDatosTimonel(ByVal dr As DataGridViewRow)

        Me.bscCodigoTimonel.Text = dr.Cells("CodigoCliente").Value.ToString()
        Me.bscNombreTimonel.Text = dr.Cells("NombreCliente").Value.ToString()

        If Not String.IsNullOrWhiteSpace(dr.Cells("IdTipoTimonel").Value.ToString()) Then
            Me.txtTipoTimonel.Text = dr.Cells("NombreTipoTimonel").Value.ToString
            Me.txtNroCarnet.Text = dr.Cells("NumeroCarnetTimonel").Value.ToString
            ' A missing expiry becomes the minimum date, which ValidarReserva treats as expired
            ' because today is always later.
            If IsDBNull(dr.Cells("FechaVtoCarnet").Value) Then
                Me.txtFechaVencimiento.Text = Date.MinValue.ToString("dd/MM/yyyy")
            Else
                Me.txtFechaVencimiento.Text = Date.Parse(dr.Cells("FechaVtoCarnet").Value.ToString).ToString("dd/MM/yyyy")
            End If
        End If

        _idTimonel = Long.Parse(dr.Cells("IdCliente").Value.ToString())


    End Sub

    ''' <summary>
    ''' Restores a blank new-reservation state; tsbRefrescar calls it and then sets insert mode.
    ''' </summary>
    Private Sub LimpiarCampos()

        Me.tbcDetalle.SelectedTab = Me.tbpCliente

        Me.lblSemaforoColor.BackColor = _colorDefault

        Me.cmbTipoDocCliente.Enabled = True
        Me.bscNroDocCliente.Enabled = True
        ' Back to the configured default document type, as in OnLoad.
        Me.cmbTipoDocCliente.SelectedValue = Brivitia.Reglas.Publicos.TipoDocumentoCliente
        Me.bscNroDocCliente.Text = String.Empty
        txtNombreCliente.Text = String.Empty
        Me.txtCodigoCliente.Text = String.Empty

        Me.txtCodigoCliente.Tag = Nothing

        If Not tbcDetalle.TabPages.Contains(tbpReserva) Then
            tbcDetalle.TabPages.Add(tbpReserva)
        End If

        tbcDetalle.SelectedTab = tbpReserva

        Me.lblIdReserva.Visible = False
        Me.txtIdReserva.Visible = False
        ' 0 as the reservation id, so the overlap loop in ValidarReserva never skips an existing
        ' reservation as being this one.
        Me.txtIdReserva.Text = "0"

        Me.cmbCantidadPasajeros.SelectedIndex = -1
        Me.dtpFechaHoraSalida.Value = DateTime.Now
        Me.dtpFechaHoraLlegada.Value = DateTime.Now

        Me.cmbDestinos.SelectedIndex = -1
        Me.txtDestinoLibre.Text = String.Empty

        _idTimonel = 0

        If Me.cmbEmbarcaciones.Items.Count > 0 Then
            ' Clearing the boat fires its handler, which resets the boat semaphore and skips the
            ' loads because the index is -1.
            Me.cmbEmbarcaciones.SelectedIndex = -1
        End If

        Me.txtTipoTimonel.Text = String.Empty
        Me.txtNroCarnet.Text = String.Empty
        Me.txtFechaVencimiento.Text = String.Empty

        Me.bscCodigoTimonel.Text = String.Empty
        ' Clearing Selecciono forces a new helmsman choice before the next save.
        Me.bscCodigoTimonel.Selecciono = False
        Me.bscNombreTimonel.Text = String.Empty
        Me.bscNombreTimonel.Selecciono = False

        ugBotado.ClearFilas()

        ' Ends on the client tab with focus in the finder, ready for the next person.
        Me.tbcDetalle.SelectedTab = Me.tbpCliente
        Me.bscNroDocCliente.Focus()

    End Sub

    ''' <summary>
    ''' Refills the boat combo with the client's boats in ALTA situation and auto-selects when there
    ''' is exactly one.
    ''' </summary>
    Private Sub CargarEmbarcaciones()
        Try
            ' Suppresses the SelectedIndexChanged work while items are added; the flag is cleared
            ' before the auto-selection, so that selection does load launches and the semaphore.
            _cargandoPantalla = True
            ' The client code, not IdCliente, identifies the client for this combo.
            _publicos.CargaComboEmbarcaciones(Me.cmbEmbarcaciones, Long.Parse(Me.txtCodigoCliente.Text), Embarcacion.Situaciones.ALTA.ToString(), True)
            _cargandoPantalla = False

            If Me.cmbEmbarcaciones.Items.Count > 0 AndAlso Me.cmbEmbarcaciones.Items.Count = 1 Then
                Me.cmbEmbarcaciones.SelectedIndex = 0
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Shows reservations to launch from now on for the ship (IdNave) that holds the boat's berth,
    ''' with only the boat name and departure columns visible and read-only.
    ''' </summary>
    Private Sub CargarBotadosPendientes(ByVal idEmbarcacion As Long)
        'Obtengo la embarcacion.

        Dim _emb = New Brivitia.CysaBex.Cliente.Embarcaciones().GetUno(idEmbarcacion)


        'Cargo los botados pendientes.
        Dim body = New Brivitia.CysaBex.Cliente.Reservas
        ' Keyed by the ship, so the grid lists every boat waiting on the same ship, not just this
        ' one.
        Me.ugBotado.DataSource = body.GetParaBotar(_emb.Cama.IdNave, DateTime.Now)

        'Ordenamos las columnas.
        Dim _columnas As New Dictionary(Of String, String)
        _columnas.Add("NombreEmbarcacion", "Embarcación")
        _columnas.Add("FechaHoraSalida", "Salida")

        ' Only the dictionary keys decide which columns stay visible; every other column is
        ' hidden.
        Dim _enum As Infragistics.Win.UltraWinGrid.ColumnEnumerator = Me.ugBotado.DisplayLayout.Bands(0).Columns.GetEnumerator

        While _enum.MoveNext()
            If Not _columnas.ContainsKey(_enum.Current.Key) Then
                _enum.Current.Hidden = True
            Else
                _enum.Current.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End If
        End While

        ' Caption shows the count, e.g. 3 rows give "3 Botados Pendientes".
        Me.ugBotado.Text = Me.ugBotado.Rows.Count.ToString + " Botados Pendientes"

    End Sub

    ''' <summary>
    ''' Validates, builds a Reserva from the form, inserts it in insert state, shows the pending
    ''' launches for the same ship in a modal dialog, then resets and optionally closes.
    ''' </summary>
    Private Sub GrabarReserva()
        ' Validation failures return quietly; ValidarReserva has already shown the message and set
        ' focus.
        If Not ValidarReserva() Then Exit Sub

        Dim cliente_embID As Long = 0
        ' Boat id defaults to 0 when nothing usable is selected.
        If Not Me.cmbEmbarcaciones.SelectedValue Is Nothing Then
            If IsNumeric(Me.cmbEmbarcaciones.SelectedValue.ToString) Then
                cliente_embID = Long.Parse(Me.cmbEmbarcaciones.SelectedValue.ToString)
            End If
        End If

        ' Hidden while saving to avoid a second submission; the caller's Finally shows it again.
        btnGrabar.Visible = False
        tsbCancelar.Enabled = False

        Dim _bodyR As New Brivitia.CysaBex.Cliente.Reservas
        Dim _entR As New Brivitia.CysaBex.Entidades.Reserva

        'Embarcacion
        _entR.Embarcacion.IdEmbarcacion = cliente_embID

        'Cliente

        _entR.Cliente.IdCliente = Me._idCliente
        ' Safe because validation required a selected count and the items are the numbers 1 to 10.
        _entR.CantidadPasajeros = Integer.Parse(Me.cmbCantidadPasajeros.Text)
        ' ValidarReserva may have moved this value forward to now, so the stored departure is the
        ' adjusted one.
        _entR.FechaHoraSalida = Me.dtpFechaHoraSalida.Value
        _entR.FechaHoraLlegada = Me.dtpFechaHoraLlegada.Value
        ' Destination id must fit in a Short; validation already ensured a destination is
        ' selected.
        _entR.DestinoENT.IdDestino = Short.Parse(Me.cmbDestinos.SelectedValue.ToString())
        _entR.DestinoLibre = Me.txtDestinoLibre.Text
        _entR.EsEfectiva = True
        _entR.Estado = "ACTIVA"
        _entR.Activo = True
        _entR.Timonel.IdCliente = Me._idTimonel
        _entR.Usuario = Brivitia.Entidades.Usuario.Actual.Nombre

        ' In any other state nothing is written, but the dialog and reset still run.
        If Me.StateForm = StateForm.Insertar Then _bodyR.Insertar(_entR)

        Dim _bodyEmbarcaciones As New Brivitia.CysaBex.Cliente.Embarcaciones()
        Dim _bodyNaves As New Brivitia.Reglas.Naves()

        ' The boat is reloaded to find the ship through its berth for the dialog.
        Dim _emb As Embarcacion = _bodyEmbarcaciones.GetUno(cliente_embID)
        Dim _nav As Brivitia.Entidades.Nave = _bodyNaves.GetUno(CInt(_emb.Cama.IdNave))

        'Muestro un cuadro de dialogo con las opciones.
        Using _botados = New BotadosPendientes(dtpFechaHoraSalida.Value, _emb.Cama.IdNave, _emb.IdEmbarcacion)
            _botados.Owner = Me
            _botados.ShowDialog()
        End Using

        'Inicializamos y cerramos la pantalla.
        Me.tsbRefrescar.PerformClick()

        If Me.CerrarAutomaticamente Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs each check in order; the first failure shows a message, usually focuses the offending
    ''' control, and returns False. Passing all checks may still have changed the departure time.
    ''' </summary>
    Private Function ValidarReserva() As Boolean
        Dim _config As Brivitia.Entidades.Sistema = Publicos.GetSistema()

        Dim _emb As Embarcacion = Nothing
        If Me.cmbEmbarcaciones.SelectedValue IsNot Nothing Then
            _emb = New Brivitia.CysaBex.Cliente.Embarcaciones().GetUno(Long.Parse(Me.cmbEmbarcaciones.SelectedValue.ToString()))
        End If

        ' A boat without a berth (IdCama 0) has no ship, which the pending-launch load and the
        ' dialog need.
        If _emb IsNot Nothing AndAlso _emb.Cama.IdCama = 0 Then
            MessageBox.Show("La embarcacion no posee Cama asignada.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' Departure date may not be after the system's validity date from the configuration.
        If Me.dtpFechaHoraSalida.Value.Date > _config.FechaVencimiento Then
            MessageBox.Show("La Fecha es Mayor a la Validez del Sistema, el " + _config.FechaVencimiento.ToString("dd/MM/yyyy") + ".", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.dtpFechaHoraSalida.Focus()
            Return False
        End If

        If Me.cmbEmbarcaciones.SelectedIndex = -1 Then
            MessageBox.Show("Debe Informar una Embarcacion.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.cmbEmbarcaciones.Focus()
            Return False
        End If

        If Me.cmbCantidadPasajeros.SelectedIndex = -1 Then
            MessageBox.Show("Debe Informar La Cantidad de Pasajeros.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.cmbCantidadPasajeros.Focus()
            Return False
        End If

        ' A past departure date is allowed only after confirmation.
        If Me.dtpFechaHoraSalida.Value.Date < DateTime.Now.Date Then
            If MessageBox.Show("La Fecha de Salida es Menor al dia Actual. ¿Desde continuar igualmente?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Me.dtpFechaHoraSalida.Focus()
                Return False
            End If
        End If

        'Valido que la fecha de salida no sea menor a la actual.
        If Me.dtpFechaHoraSalida.Value < DateTime.Now Then
            Me.dtpFechaHoraSalida.Value = Now
        End If

        ' Minimum trip of 60 minutes. Example: 10:00 to 10:59 is 59 and is rejected; 10:00 to
        ' 11:00 passes.
        If DateDiff(DateInterval.Minute, Me.dtpFechaHoraSalida.Value, Me.dtpFechaHoraLlegada.Value) < 60 Then
            MessageBox.Show("El Tiempo Menor del Viaje debe ser 60 Minutos.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.dtpFechaHoraSalida.Focus()
            Return False
        End If

        'VALIDAR Cant Dias de Salida/llegada
        Dim _canDiasLlegada As Integer = Brivitia.CysaBex.Reglas.Publicos.ReservaCantidadDiasLlegada
        ' Latest arrival is the last second of the day N days from today. Example: N = 2 allows
        ' until 23:59:59 two days from today.
        Dim _maxFechaLlegada As Date = Date.Today.AddDays(_canDiasLlegada).AddDays(1).AddSeconds(-1)

        If Me.dtpFechaHoraLlegada.Value > _maxFechaLlegada Then
            MessageBox.Show($"La fecha de llegada no puede ser posterior al día {_maxFechaLlegada:dd/MM/yyyy}. Por favor Contactarse con Administracion.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.dtpFechaHoraLlegada.Focus()
            Return False
        End If

        If Me.cmbDestinos.SelectedValue Is Nothing Then
            MessageBox.Show("Debe Informar un Destino.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.cmbDestinos.Focus()
            Return False
        End If

        ' Free-text destination is required whenever it is enabled.
        If Me.txtDestinoLibre.Enabled And String.IsNullOrEmpty(Me.txtDestinoLibre.Text.Trim()) Then
            MessageBox.Show("Debe Informar un Destino Libre.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txtDestinoLibre.Focus()
            Return False
        End If

        If Me.txtDestinoLibre.Enabled And String.IsNullOrEmpty(Me.txtDestinoLibre.Text.Trim()) Then
            MessageBox.Show("Debe Informar un Destino Libre.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.txtDestinoLibre.Focus()
            Return False
        End If

        ' Either finder having a selection is enough.
        If Not Me.bscCodigoTimonel.Selecciono And Not Me.bscNombreTimonel.Selecciono Then
            MessageBox.Show("Debe Ingresar un Timonel.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.bscCodigoTimonel.Focus()
            Return False
        End If

        Dim vtoCarnetTimonel As Date

        ' Parsed as day/month/year; empty or unreadable text becomes the minimum date and
        ' therefore counts as expired.
        If Not Date.TryParse(Me.txtFechaVencimiento.Text, New Globalization.CultureInfo("es-AR"), Globalization.DateTimeStyles.None, vtoCarnetTimonel) Then
            vtoCarnetTimonel = Date.MinValue
        End If

        ' Strict comparison, so a licence expiring today is still valid.
        If Today > vtoCarnetTimonel Then
            Select Case Brivitia.CysaBex.Reglas.Publicos.PermiteVtoCarnetTimonel()
                Case CarnetVtoTimonel_NOPERMITIR
                    ShowMessage("El Cliente posee Carnet de Timonel Vencido. Por favor Contactarse con Administracion.")
                    Me.bscCodigoTimonel.Focus()
                    Return False
                Case CarnetVtoTimonel_AVISARPERMITIR
                    ShowMessage("ATENCION: El Cliente posee Carnet de Timonel Vencido.")
            End Select
        End If


        Dim _paramReservas As New Brivitia.CysaBex.Reglas.Parametros()
        ' Minimum gap in minutes required between this reservation and any other for the same
        ' boat.
        Dim _tiempoEntreSalidas = Publicos.ReservaTiempoEntreSalidas
        Dim _body As New Brivitia.CysaBex.Cliente.Reservas

        ' Compares against every reservation of the selected boat, skipping rows of another boat
        ' and the one with the id in txtIdReserva.
        For Each _rRes As DataRow In _body.GetPorEmbarcacion(Long.Parse(cmbEmbarcaciones.SelectedValue.ToString())).Rows
            ' Si son distintas embarcaciones o es la misma reserva => No tener en cuenta.
            If Long.Parse(_rRes("IdEmbarcacion").ToString()) <> Long.Parse(Me.cmbEmbarcaciones.SelectedValue.ToString()) Or
            Long.Parse(_rRes(Reserva.Columnas.IdReserva.ToString()).ToString()) = Long.Parse(Me.txtIdReserva.Text) Then Continue For

            ' Only reservations in these four states block; rows in any other state are ignored.
            Select Case _rRes(Reserva.Columnas.Estado.ToString()).ToString()
                Case "ALTA", "ACTIVA", "BOTADO", "FINALIZADA"
                    ' VB And binds tighter than Or, so this reads as (departure inside the
                    ' existing interval) Or (arrival inside it). Bounds are inclusive, so a
                    ' departure exactly at another's arrival is rejected.
                    If Me.dtpFechaHoraSalida.Value >= DateTime.Parse(_rRes(Reserva.Columnas.FechaHoraSalida.ToString()).ToString()) And Me.dtpFechaHoraSalida.Value <= DateTime.Parse(_rRes(Reserva.Columnas.FechaHoraLlegada.ToString()).ToString()) Or
                        Me.dtpFechaHoraLlegada.Value >= DateTime.Parse(_rRes(Reserva.Columnas.FechaHoraSalida.ToString()).ToString()) And Me.dtpFechaHoraLlegada.Value <= DateTime.Parse(_rRes(Reserva.Columnas.FechaHoraLlegada.ToString()).ToString()) Then
                        MessageBox.Show("Existe una reserva que coincide parcialmente en fecha y hora: Nº " + _rRes(Reserva.Columnas.IdReserva.ToString()).ToString() + ", de " + DateTime.Parse(_rRes(Reserva.Columnas.FechaHoraSalida.ToString()).ToString()).ToString("dd/MM/yyyy HH:mm") + " a " + DateTime.Parse(_rRes(Reserva.Columnas.FechaHoraLlegada.ToString()).ToString()).ToString("dd/MM/yyyy HH:mm"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Me.dtpFechaHoraSalida.Focus()
                        Return False
                    End If

                    ' The reverse test catches an existing reservation lying wholly inside the new
                    ' one, which the previous check misses.
                    If DateTime.Parse(_rRes(Reserva.Columnas.FechaHoraSalida.ToString()).ToString()) >= Me.dtpFechaHoraSalida.Value And DateTime.Parse(_rRes(Reserva.Columnas.FechaHoraSalida.ToString()).ToString()) <= Me.dtpFechaHoraLlegada.Value Or
                        DateTime.Parse(_rRes(Reserva.Columnas.FechaHoraLlegada.ToString()).ToString()) >= Me.dtpFechaHoraSalida.Value And DateTime.Parse(_rRes(Reserva.Columnas.FechaHoraLlegada.ToString()).ToString()) <= Me.dtpFechaHoraLlegada.Value Then
                        MessageBox.Show("Existe una reserva que coincide parcialmente en fecha y hora: Nº " + _rRes(Reserva.Columnas.IdReserva.ToString()).ToString() + ", de " + DateTime.Parse(_rRes(Reserva.Columnas.FechaHoraSalida.ToString()).ToString()).ToString("dd/MM/yyyy HH:mm") + " a " + DateTime.Parse(_rRes(Reserva.Columnas.FechaHoraLlegada.ToString()).ToString()).ToString("dd/MM/yyyy HH:mm"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Me.dtpFechaHoraSalida.Focus()
                        Return False
                    End If

                    ' Gap before departure. Example with 30 minutes and an existing 10:00–12:00:
                    ' departure 12:20 gives 11:50, which is inside, so it is rejected; 12:31
                    ' passes.
                    If Me.dtpFechaHoraSalida.Value.AddMinutes(-_tiempoEntreSalidas) >= DateTime.Parse(_rRes(Reserva.Columnas.FechaHoraSalida.ToString()).ToString()) And Me.dtpFechaHoraSalida.Value.AddMinutes(-_tiempoEntreSalidas) <= DateTime.Parse(_rRes(Reserva.Columnas.FechaHoraLlegada.ToString()).ToString()) Then
                        MessageBox.Show("No se Respeta la Diferencia entre Salidas (" + _tiempoEntreSalidas.ToString() + " min) con la Reserva: " + _rRes(Reserva.Columnas.IdReserva.ToString()).ToString() + ", Llegada: " + DateTime.Parse(_rRes(Reserva.Columnas.FechaHoraLlegada.ToString()).ToString()).ToString("dd/MM/yyyy HH:mm"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Me.dtpFechaHoraSalida.Focus()
                        Return False
                    End If

                    ' Gap after arrival. Example with 30 minutes and an existing 14:00–16:00:
                    ' arrival 13:40 gives 14:10, inside, so it is rejected.
                    If Me.dtpFechaHoraLlegada.Value.AddMinutes(_tiempoEntreSalidas) >= DateTime.Parse(_rRes(Reserva.Columnas.FechaHoraSalida.ToString()).ToString()) And Me.dtpFechaHoraLlegada.Value.AddMinutes(_tiempoEntreSalidas) <= DateTime.Parse(_rRes(Reserva.Columnas.FechaHoraLlegada.ToString()).ToString()) Then
                        MessageBox.Show("No se Respeta la Diferencia entre Salidas (" + _tiempoEntreSalidas.ToString() + " min) con la Reserva: " + _rRes(Reserva.Columnas.IdReserva.ToString()).ToString() + ", Salida: " + DateTime.Parse(_rRes(Reserva.Columnas.FechaHoraSalida.ToString()).ToString()).ToString("dd/MM/yyyy HH:mm"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Me.dtpFechaHoraLlegada.Focus()
                        Return False
                    End If
            End Select

        Next

        Dim _currentTitular As DataTable
        ' All of the client's reservations from midnight to 23:59:59 today.
        _currentTitular = _body.GetPorCliente(Me._idCliente, Date.Today, Date.Today.AddDays(1).AddSeconds(-1))

        ' The boat combo row gives the client's role on the selected boat: a non-TITULAR role is
        ' blocked by any reservation today.
        If Not DirectCast(cmbEmbarcaciones.SelectedItem, DataRowView).Row("NombreTipo").ToString() = "TITULAR" Then
            If _currentTitular.Rows.Count > 0 Then
                MessageBox.Show(String.Format("El cliente {0} tiene realizada una reserva para la embarcación {1}." + Environment.NewLine +
                        Environment.NewLine + "No es posible realizar una nueva reserva como Autorizado." + Environment.NewLine +
                        Environment.NewLine + "Por favor Contactarse con Administración.", _currentTitular.Rows(0)("NombreTimonel"), _currentTitular.Rows(0)("NombreEmbarcacion")),
                    Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.cmbEmbarcaciones.Focus()
                Return False
            End If
        Else
            ' As TITULAR, only today's reservations whose Tipo is not 'T' block; the first such
            ' row is quoted in the message.
            If _currentTitular.Select("Tipo <> 'T'").Length > 0 Then
                Dim _val As DataRow = _currentTitular.Select("Tipo <> 'T'")(0)
                MessageBox.Show(String.Format("El cliente {0} tiene realizada una reserva para la embarcación {1} en la cual es Autorizado." + Environment.NewLine +
                        Environment.NewLine + "No es posible realizar una nueva reserva." + Environment.NewLine +
                        Environment.NewLine + "Por favor Contactarse con Administración.", _val("NombreTimonel"), _val("NombreEmbarcacion")),
                    Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.cmbEmbarcaciones.Focus()
                Return False
            End If
        End If

        Return True
    End Function

    Private Sub CancelarReserva()
    End Sub

    ''' <summary>
    ''' Evaluates the client's own debt and paints lblSemaforoColor, storing the semaphore code in
    ''' its Tag; red hides save, removes the reservation tab and warns.
    ''' </summary>
    Private Sub CargarSemaforoDeDeudaCliente(ByVal idCliente As Long)
        Dim _body As New Brivitia.CysaBex.Reglas.Reservas()

        Me.lblSemaforoColor.BackColor = _colorDefault
        lblSemaforoColor.Tag = Nothing

        Dim _dtSaldos As DataTable = New Brivitia.Reglas.CuentasCorrientesPagos().GetSaldosCtaCte(Nothing, idCliente, Brivitia.Entidades.Cliente.ClienteVinculado.Cliente, 0)
        ' The semaphore is queried only when the balance lookup returns exactly one row with a
        ' positive balance; otherwise the label stays neutral with no Tag.
        If _dtSaldos.Rows.Count = 1 AndAlso Decimal.Parse(_dtSaldos.Rows(0)("Saldo").ToString()) > 0 Then
            ' Resolved for the current user's branch, so the same debt may colour differently at
            ' another branch.
            Dim _semaforoDeuda As String = _body.GetSemaforoPorDeuda(Brivitia.Entidades.Usuario.Actual.Sucursal.Id, idCliente)

            lblSemaforoColor.Tag = _semaforoDeuda

            Select Case _semaforoDeuda
                Case "RESERVASEMAFOROVERDE"
                    Me.lblSemaforoColor.BackColor = Color.Green
                Case "RESERVASEMAFOROAMARILLO"
                    Me.lblSemaforoColor.BackColor = Color.Yellow
                Case "RESERVASEMAFOROAROJO"
                    Me.lblSemaforoColor.BackColor = Color.Red
                ' Any code other than the three known ones paints blue and does not block.
                Case Else
                    Me.lblSemaforoColor.BackColor = Color.Blue
            End Select
        End If

        ' Only a red code hides the save button.
        Me.btnGrabar.Visible = Not "RESERVASEMAFOROAROJO".Equals(lblSemaforoColor.Tag)

        If "RESERVASEMAFOROAROJO".Equals(lblSemaforoColor.Tag) Then
            ' The message shown here also stops CargarSemaforoDeDeuda from repeating its own
            ' warning for the same red client.
            tbcDetalle.TabPages.Remove(tbpReserva)
            MessageBox.Show("El Cliente tiene deudas que impiden la solicitud. Por favor Contactarse con Administracion.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            If Not tbcDetalle.TabPages.Contains(tbpReserva) Then
                tbcDetalle.TabPages.Add(tbpReserva)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Evaluates the debt of the boat's charges-responsible client, paints lblSemaforoColorEmb, and
    ''' enables or disables the reservation controls accordingly.
    ''' </summary>
    Private Sub CargarSemaforoDeDeuda(ByVal idEmbarcacion As Long)
        Me.lblSemaforoColorEmb.BackColor = _colorDefault
        lblSemaforoColorEmb.Tag = Nothing

        ' An id of 0 or less skips the lookup, leaving the label neutral and the controls enabled.
        If idEmbarcacion > 0 Then
            Dim _responsables As DataTable = New Brivitia.CysaBex.Cliente.EmbarcacionesClientes().GetResponsablesDeCargos(idEmbarcacion)

            Dim _idRespCargos As Long

            ' The first responsible row wins; with none, the selected client is treated as
            ' responsible.
            If _responsables.Rows.Count > 0 Then
                _idRespCargos = Long.Parse(_responsables.Rows(0)("IdCliente").ToString())
            Else
                _idRespCargos = Me._idCliente
            End If

            Dim _dtSaldos As DataTable = New Brivitia.Reglas.CuentasCorrientesPagos().GetSaldosCtaCte(Nothing, _idRespCargos, Brivitia.Entidades.Cliente.ClienteVinculado.Cliente, 0)

            ' Same rule as the client semaphore: one row with a positive balance triggers the
            ' semaphore query.
            If _dtSaldos.Rows.Count = 1 AndAlso Decimal.Parse(_dtSaldos.Rows(0)("Saldo").ToString()) > 0 Then
                Dim _bodyReservas As New Brivitia.CysaBex.Cliente.Reservas

                lblSemaforoColorEmb.Text = String.Empty
                Dim _semaforoDeuda As String = _bodyReservas.GetSemaforoPorDeuda(Brivitia.Entidades.Usuario.Actual.Sucursal.IdSucursal, _idRespCargos)

                lblSemaforoColorEmb.Tag = _semaforoDeuda

                Select Case _semaforoDeuda
                    Case "RESERVASEMAFOROVERDE"
                        Me.lblSemaforoColorEmb.BackColor = Color.Green
                    Case "RESERVASEMAFOROAMARILLO"
                        Me.lblSemaforoColorEmb.BackColor = Color.Yellow
                    Case "RESERVASEMAFOROAROJO"
                        Me.lblSemaforoColorEmb.BackColor = Color.Red
                    Case Else
                        Me.lblSemaforoColorEmb.BackColor = Color.Blue
                End Select
            End If
        End If

        ' Recomputed from the boat semaphore alone, overriding what the client semaphore set.
        Me.btnGrabar.Visible = Not "RESERVASEMAFOROAROJO".Equals(lblSemaforoColorEmb.Tag)

        If "RESERVASEMAFOROAROJO".Equals(lblSemaforoColorEmb.Tag) Then
            HabilitarReserva(False)
            ' The warning is skipped when the client semaphore already showed its own red message.
            If Not "RESERVASEMAFOROAROJO".Equals(lblSemaforoColor.Tag) Then 'Es para que si ya salio el mensaje evitar lanzarlo de nuevo.
                MessageBox.Show("El Cliente Responsable de Cargos de la Embarcacion seleccionada tiene deudas que impiden la solicitud. Por favor Contactarse con Administracion.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            HabilitarReserva(True)
        End If
    End Sub

    ''' <summary>
    ''' Toggles the reservation inputs and save; the boat combo is left enabled so another boat can
    ''' be picked, which runs the check again.
    ''' </summary>
    Private Sub HabilitarReserva(ByVal habilitar As Boolean)
        cmbCantidadPasajeros.Enabled = habilitar
        bscCodigoTimonel.Enabled = habilitar
        bscNombreTimonel.Enabled = habilitar
        dtpFechaHoraLlegada.Enabled = habilitar
        dtpFechaHoraSalida.Enabled = habilitar
        btnGrabar.Enabled = habilitar
        cmbDestinos.Enabled = habilitar
    End Sub

    ''' <summary>
    ''' A blank value leaves the flag unset so OnLoad uses the global setting; any other text gives
    ''' True only for an exact, case-sensitive "SOLOCREDENCIAL" and False otherwise.
    ''' </summary>
    Public Sub SetParametros(parametros As String) Implements IConParametros.SetParametros
        If Not String.IsNullOrWhiteSpace(parametros) Then
            _reservaBotadoSoloConIdentificacionCredencial = parametros.Equals("SOLOCREDENCIAL")
        End If
    End Sub

    Private Sub txtNroCarnet_TextChanged(sender As Object, e As EventArgs) Handles txtNroCarnet.TextChanged

    End Sub

    ''' <summary>
    ''' Help text listing the values SetParametros accepts.
    ''' </summary>
    Public Function GetParametrosDisponibles() As String Implements IConParametros.GetParametrosDisponibles
        Dim _sb As New System.Text.StringBuilder()
        _sb.AppendFormatLine("Definir si la pantalla funciona solo con CREDENCIAL.")
        _sb.AppendFormatLine("Valores posibles: SOLOCREDENCIAL/blanco")
        Return _sb.ToString
    End Function
End Class

' Windows form that connects to a fingerprint access-control device over TCP, polls its real-time
' event log on a timer, and turns fingerprint events into entry and exit records for people on
' site. Two wrappers share the device: _zkemKeeper handles connect, disconnect and the user and
' fingerprint upload in Sincronizar, while _finger supplies the log entries read in Timer1_Tick.
' Each polled entry becomes a row in the _Logs table bound to ugdLogs. Accepted events create or
' close an IngresoEgreso record, and its LogIngreso text comes from the document checks in
' LogIngreso. The expected order is Conectar, then Start to poll, and Stop before Desconectar or
' Sincronizar; both of those read tsbStart.Enabled as the sign that polling is stopped.
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.SiCAP.Entidades
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Brivitia.Ayudantes
Imports System.Text
Imports System.Runtime.InteropServices
Imports ZKEMKEEPERLib

Namespace Brivitia.SiCAP.Win
''' <summary>
''' MDI child form; Me_Shown closes it when a conflicting child form is already open, so only one
''' instance of it works next to those forms.
''' </summary>
Public Class AdministracionLectorHuellas

    ''' <summary>
    ''' Device connection used to connect, to disconnect, and to wipe and reload users and
    ''' fingerprints in Sincronizar.
    ''' </summary>
    Private _zkemKeeper As ZKEMKeeperWrapper
    ''' <summary>
    ''' Second device connection, opened in tsbConectar_Click only after _zkemKeeper connects;
    ''' Timer1_Tick reads the real-time log entries through it.
    ''' </summary>
    Private _finger As FingerWrapper
    ''' <summary>
    ''' Grid source built by CrearDTLogs, with one row per polled entry whose event type is not 255;
    ''' tsbClear_Click empties it in place.
    ''' </summary>
    Dim _Logs As DataTable
    Dim _str As New StringBuilder

    ''' <summary>
    ''' Declares an import from the device's native library; passing the Byte ByRef hands the native
    ''' code the address of that byte, so a caller passes the first element of an array whose length
    ''' is buffersize.
    ''' </summary>
    Public Declare Function GetRTLog Lib "plcommpro.dll" (ByVal h As IntPtr, ByRef buffer As Byte, ByVal buffersize As Integer) As Integer

    ''' <summary>
    ''' Order matters: the table must exist before it is bound to ugdLogs; the wrappers are only
    ''' created here, and tsbConectar_Click opens their connections later.
    ''' </summary>
    Public Sub New()

        InitializeComponent()
        _finger = New FingerWrapper()
        _zkemKeeper = New ZKEMKeeperWrapper()

        CrearDTLogs()
        ugdLogs.DataSource = _Logs
    End Sub
    ''' <summary>
    ''' Starts polling like tsbStart_Click, but leaves the toolbar button states unchanged.
    ''' </summary>
    Private Sub btnGetLog_Click(sender As Object, e As EventArgs)
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Stops polling like tsbStop_Click, without re-enabling tsbStart.
    ''' </summary>
    Private Sub btnStopLog_Click(sender As Object, e As EventArgs)
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Each tick pulls one real-time log entry as a list of strings. The code reads its positions
    ''' as 0 time, 1 pin, 2 card number, 3 door, 4 event type, 5 in/out state and 6 verify mode.
    ''' Entries with event type 255 are dropped. For a non-zero pin, event 14 toggles the person
    ''' between inside and outside, event 23 stores a denied passage as an entry that is closed at
    ''' once, and any other event is only logged. Any exception stops the timer.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try

            ' Positions up to 6 are read below, so a list with fewer than seven items throws, and
            ' polling ends through the catch.
            Dim strs As List(Of String) = _finger.GetRTLog()
            Dim row As DataRow = _Logs.NewRow()

            ' CDbl makes the event type compare as a number; a non-numeric value throws into the
            ' catch.
            If CDbl(strs(4)) <> 255 Then
                Dim regPers As New Brivitia.SiCAP.Reglas.Personas
                ' Assigning strings to typed columns makes the DataRow convert them (Time to
                ' DateTime, Pin to Int32, CardNo to Int64); a value that cannot convert throws.
                row("Time") = strs(0)
                row("Pin") = strs(1)

                ' Normalises the pin before the exact lookup: "0012345" parses to 12345 and then
                ' becomes the Long 12345, so leading zeros from the device still match. A pin
                ' above Int32.MaxValue throws.
                Dim dtPersona As DataTable = regPers.GetFiltradoPorNroDocumentoExacto(CLng(Int32.Parse(strs(1)).ToString))

                ' A pin with no matching person is still logged, with an empty name.
                If dtPersona.Rows.Count <> 0 Then
                    row("Persona") = dtPersona.Rows(0)("NombrePersona").ToString
                Else
                    row("Persona") = ""
                End If
                row("CardNo") = strs(2)
                row("DoorID") = strs(3)
                row("EventType") = strs(4)

                ' Pin 0 carries no person, so no entry or exit record is touched; that path only
                ' tests for event 34 below.
                If CDbl(strs(1)) <> 0 Then
                    Dim IngEg As New IngresoEgreso
                    Dim regIngEg As New Brivitia.SiCAP.Reglas.IngresosEgresos
                    ' The person is loaded with document type "DNI" and the pin as number, so
                    ' device pins have to equal the persons' DNI numbers for this lookup to
                    ' succeed.
                    Dim Per As Brivitia.SiCAP.Entidades.Persona = New Brivitia.SiCAP.Reglas.Personas().GetUno("DNI", strs(1))
                    ' The open records (entered, no exit yet) for this person decide, under event
                    ' 14, whether the punch counts as an entry or an exit.
                    Dim DTIngreso As DataTable = regIngEg.GetIngresoPorPersonaEnPlanta(Per.TipoDocPersona.TipoDocumento, Per.NroDocPersona)
                    ' strs(4) is a String compared with Integer cases, so VB converts it to a
                    ' number; "14" matches Case 14.
                    Select Case strs(4)
                        Case 14 ' Event Type -> Acceso correcto con huella
                            ' No open record means this punch is an entry. Example: a first punch
                            ' inserts a record with FechaIngreso taken from the log time, and the
                            ' next punch finds that record and closes it.
                            If DTIngreso.Rows.Count = 0 Then
                                IngEg.TipoDocPersona = Per.TipoDocPersona.TipoDocumento
                                IngEg.NroDocPersona = Per.NroDocPersona
                                IngEg.AccesoPermitido = True
                                IngEg.CaminandoIngreso = True
                                IngEg.CantidadPersonas = 1
                                IngEg.FechaIngreso = CDate(strs(0))
                                IngEg.IdAreaComun = Per.IdAreaComun
                                ' Branch 1, user "admin" and gate "PRINCIPAL" are fixed values
                                ' here and in the event 23 path.
                                IngEg.IdSucursal = 1
                                IngEg.IdUsuario = "admin"
                                IngEg.NombrePersona = Per.NombrePersona
                                IngEg.PorteriaIngreso.IdPorteria = "PRINCIPAL"
                                IngEg.TipoAcceso = New Brivitia.SiCAP.Reglas.TiposAccesos().GetUno(Per.IdTipoAcceso)
                                IngEg.NombreProveedor = Per.Proveedor.NombreProveedor

                                ' LogIngreso returns the document and safety-induction status as
                                ' text stored with the record; it does not decide the entry, since
                                ' AccesoPermitido is already set True.
                                IngEg.LogIngreso = LogIngreso(IngEg.TipoDocPersona, _
                                                              IngEg.NroDocPersona, _
                                                              IngEg.TipoAcceso.IdTipoAcceso, _
                                                              IngEg.FechaIngreso)


                                regIngEg.Insertar(IngEg)

                                ' ShowDialog blocks this handler until the notice is closed.
                                Dim frm As New AvisoLogueoHuellaDigital(AvisoLogueoHuellaDigital.TipoEvento.IngresoExitoso)
                                frm.ShowDialog()
                            Else
                                ' Only the first open record returned is closed; if several exist,
                                ' the others stay open.
                                Dim intNumeroIngreso As Long = Long.Parse(DTIngreso.Rows(0).Item("NumeroIngresoEgreso").ToString)

                                ' The full record is reloaded so IndicarSalida receives every
                                ' stored field plus the exit data set below.
                                IngEg = regIngEg.GetUno(intNumeroIngreso)
                                IngEg.FechaEgreso = CDate(strs(0))
                                IngEg.IdPorteriaEgreso = "PRINCIPAL"
                                IngEg.CaminandoEgreso = True
                                regIngEg.IndicarSalida(IngEg)

                                Dim frm As New AvisoLogueoHuellaDigital(AvisoLogueoHuellaDigital.TipoEvento.SalidaExitosa)
                                frm.ShowDialog()

                            End If
                        Case 23 'Event Type ->  Punch'in final del acceso alarmado
                            'Una asignación por huella no puede generar  una alarma de accceso alarmado
                            IngEg.TipoDocPersona = Per.TipoDocPersona.TipoDocumento
                            IngEg.NroDocPersona = Per.NroDocPersona
                            ' The denied passage is still stored as an entry, with AccesoPermitido
                            ' False, and the lines below close it with the same time stamp.
                            IngEg.AccesoPermitido = False
                            IngEg.CaminandoIngreso = True
                            IngEg.CantidadPersonas = 1
                            IngEg.FechaIngreso = CDate(strs(0))
                            IngEg.IdAreaComun = Per.IdAreaComun
                            IngEg.IdSucursal = 1
                            IngEg.IdUsuario = "admin"
                            IngEg.NombrePersona = Per.NombrePersona
                            IngEg.PorteriaIngreso.IdPorteria = "PRINCIPAL"
                            IngEg.TipoAcceso = New Brivitia.SiCAP.Reglas.TiposAccesos().GetUno(Per.IdTipoAcceso)
                            IngEg.NombreProveedor = Per.Proveedor.NombreProveedor
                            IngEg.LogIngreso = LogIngreso(IngEg.TipoDocPersona, _
                                                              IngEg.NroDocPersona, _
                                                              IngEg.TipoAcceso.IdTipoAcceso, _
                                                              IngEg.FechaIngreso)
                            ' Insert then close: the new record is inserted, found again as an
                            ' open record and given an exit at the same time, so the person is not
                            ' left counted as inside.
                            regIngEg.Insertar(IngEg)
                            Dim regIngEg2 As New Brivitia.SiCAP.Reglas.IngresosEgresos
                            Dim DTIngreso2 As DataTable = regIngEg2.GetIngresoPorPersonaEnPlanta(Per.TipoDocPersona.TipoDocumento, Per.NroDocPersona)
                            ' Takes Rows(0) of the fresh query as the record to close; if the
                            ' query returns no rows, Rows(0) throws and the catch stops polling.
                            Dim intNumeroIngreso2 As Long = Long.Parse(DTIngreso2.Rows(0).Item("NumeroIngresoEgreso").ToString)

                            Dim IngEg2 As New IngresoEgreso
                            IngEg2 = regIngEg2.GetUno(intNumeroIngreso2)
                            IngEg2.FechaEgreso = CDate(strs(0))
                            IngEg2.IdPorteriaEgreso = "PRINCIPAL"
                            IngEg2.CaminandoEgreso = True
                            regIngEg2.IndicarSalida(IngEg2)

                            Dim frm2 As New AvisoLogueoHuellaDigital(AvisoLogueoHuellaDigital.TipoEvento.AccesoDenegado)
                            frm2.ShowDialog()
                    End Select
                ElseIf CDbl(strs(4)) = 34 Then
                    ' Reached only when the pin is 0; event 34 then shows the HuellaNoRegistrada
                    ' notice, and the row is still logged.
                    Dim frm As New AvisoLogueoHuellaDigital(AvisoLogueoHuellaDigital.TipoEvento.HuellaNoRegistrada)
                    frm.ShowDialog()
                End If

                ' Fields 5 and 6 are filled for every logged entry, whichever branch ran above.
                row("InOutState") = strs(5)
                row("VerifyMode") = strs(6)

                _Logs.Rows.Add(row)
            End If

            ugdLogs.DataSource = _Logs

        Catch ex As System.Exception
            ' Any failure, from the device read to a database lookup or a date conversion, stops
            ' polling and shows the same generic message.
            Timer1.Stop()
            MessageBox.Show("Dispositivo falló")
        End Try


    End Sub

    ''' <summary>
    ''' Connects _zkemKeeper with the configured IP and port (third argument 0). On success it
    ''' enables Desconectar, Start and Sincronizar, then opens _finger to the same address. A
    ''' non-numeric port throws from Int32.Parse and the catch shows that error.
    ''' </summary>
    Private Sub tsbConectar_Click(sender As Object, e As EventArgs) Handles tsbConectar.Click

        Try
            Dim blnConectado As Boolean

            blnConectado = _zkemKeeper.Conectar_TCP(Publicos.HuellasIPAddress, Int32.Parse(Publicos.HuellasPort), 0)

            If blnConectado Then
                MessageBox.Show("Conectado", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.tsbConectar.Enabled = False
                Me.tsbDesconectar.Enabled = True
                Me.tsbStart.Enabled = True
                Me.btnSincronizar.Enabled = True
                ' The real-time log that Timer1 polls is read through the PullSDK handle of _finger.
                _finger.Conectar_TCP(Publicos.HuellasIPAddress, Int32.Parse(Publicos.HuellasPort))
            Else
                MessageBox.Show("NO Conectó", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    ''' <summary>
    ''' Disconnects only while tsbStart is enabled, which tsbStart_Click clears while polling runs,
    ''' so the log has to be stopped first.
    ''' </summary>
    Private Sub tsbDesconectar_Click(sender As Object, e As EventArgs) Handles tsbDesconectar.Click

        Try
            If Me.tsbStart.Enabled Then
                _zkemKeeper.Desconectar()
                Me.tsbDesconectar.Enabled = False
                Me.tsbConectar.Enabled = True
                Me.btnSincronizar.Enabled = False
                MessageBox.Show("Desconectado", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("No se puede Desconectar, debe hacer Stop el Log", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    Private Sub tsbSalir_Click(sender As Object, e As EventArgs) Handles tsbSalir.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Start and Stop mirror each other, so tsbStart.Enabled reads as "not polling" for Desconectar
    ''' and Sincronizar.
    ''' </summary>
    Private Sub tsbStart_Click(sender As Object, e As EventArgs) Handles tsbStart.Click

        Timer1.Start()
        Me.tsbStart.Enabled = False
        Me.tsbStop.Enabled = True

    End Sub

    Private Sub tsbStop_Click(sender As Object, e As EventArgs) Handles tsbStop.Click
        Timer1.Stop()
        Me.tsbStart.Enabled = True
        Me.tsbStop.Enabled = False

    End Sub

    ''' <summary>
    ''' Replaces the device's users with the active persons and their stored fingerprints in three
    ''' stages, reported in tssInfo and the progress bar. It runs only while polling is stopped.
    ''' Stage 1 wipes the device first, so a failure in a later stage does not bring the deleted
    ''' users back; the catch shows the error, and Finally restores the cursor, bar and label.
    ''' </summary>
    Public Sub Sincronizar()
        Try
            If tsbStart.Enabled Then

                Me.Cursor = Cursors.WaitCursor
                tspBarra.Step = 1
                tspBarra.Visible = True
                tspBarra.Value = 0

                tssInfo.Text = "Sincronizando registros... Etapa 1/3 (eliminando empleados) "
                ' DoEvents lets the status text repaint before the blocking device call.
                Application.DoEvents()

                'Borrar usuarios . Esto destruye tambien las huellas guardadas
                _zkemKeeper.BorrarUsuarios()

                tssInfo.Text = "Sincronizando registros...Etapa 2/3  (envio empleados)"
                Application.DoEvents()

                'Envia usuarios
                Dim dtPersonas As DataTable = New Brivitia.SiCAP.Reglas.Personas().GetPersonasActivas()
                tspBarra.Value = 0
                ' The bar counts persons: with 250 active rows, Maximum is 250 and each callback
                ' from EnviarUsuarios advances it one step.
                tspBarra.Maximum = dtPersonas.Rows.Count
                tspBarra.Step = 1
                Dim lst As List(Of DataRow) = dtPersonas.Select().ToList()
                ' Each row becomes a wrapper Persona built from the document number as an integer
                ' id, the name and the card id; a document number outside Int32 throws and aborts
                ' the synchronisation.
                Dim personas As ZKEMKeeperWrapper.Persona() = lst.ConvertAll(Of ZKEMKeeperWrapper.Persona)( _
                                                    Function(dr As DataRow) _
                                                    New ZKEMKeeperWrapper.Persona( _
                                                    Int32.Parse(dr("NroDocPersona").ToString()), _
                                                    dr("NombrePersona").ToString(), _
                                                    dr("IdTarjetaIdentificacion").ToString())).ToArray
                _zkemKeeper.EnviarUsuarios(personas, Sub() tspBarra.PerformStep())

                tssInfo.Text = "Sincronizando registros...Etapa 3/3  "
                Application.DoEvents()

                'Envia las huellas
                Dim dt As DataTable = New Brivitia.SiCAP.Reglas.Personas().GetHuellas()
                ' Fingerprints are sent after the users, keyed by the same document number used as
                ' the user id in stage 2; Posicion is passed as the position and Huella as text.
                tspBarra.Value = 0
                tspBarra.Maximum = dt.Rows.Count
                tspBarra.Step = 1

                For Each dr As DataRow In dt.Rows
                    _zkemKeeper.EnviarFingerprint(Int32.Parse(dr("NroDocPersona").ToString()), _
                                                  Int32.Parse(dr("Posicion").ToString()), _
                                                  dr("Huella").ToString())
                    tspBarra.PerformStep()
                Next
                tspBarra.Value = 0

                MessageBox.Show("La sinconizacion fue exitosa!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Debe detener el Log para Sincronizar.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Finally also runs when the guard fails, so the cursor and label are reset even
            ' though they were not changed.
            tspBarra.Visible = False
            tssInfo.Text = String.Empty
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub btnSincronizar_Click(sender As Object, e As EventArgs) Handles btnSincronizar.Click
        Sincronizar()
    End Sub
  
    ''' <summary>
    ''' Changing the operation refreshes the door-count box and the visible controls. Only operation
    ''' 4 changes visibility here: it shows the door and normally-open controls and hides the
    ''' output-address ones. The selected text is parsed as an integer, so non-numeric items throw.
    ''' </summary>
    Private Sub cmbOperID_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOperID.SelectedIndexChanged

        Dim selected As Integer = Convert.ToInt32(cmbOperID.SelectedItem.ToString())
        ' Each selection allocates a fresh 10 MB buffer.
        Const size As Integer = 1024 * 1024 * 10 '10M

        Dim buffer As Byte() = New Byte(size - 1) {}

        Dim re As Integer = 0
        If re >= 0 Then
            Dim str As String = Encoding.[Default].GetString(buffer)
            MessageBox.Show(str)
            ' Takes the first comma-separated field and splits it on '=': text "A=4,B=2" gives
            ' {"A","4"}, so 4 is shown; a field without exactly one '=' leaves txtDoorCount
            ' unchanged.
            Dim arr As String() = str.Split(New Char() {","c})(0).Split(New Char() {"="c})
            If arr.Length = 2 Then
                Me.txtDoorCount.Text = arr(1).ToString()
            End If
        End If

        If selected = 4 Then

            labelDoorID.Visible = True

            cmbDoorID.Enabled = True
            cmbDoorID.Visible = True
            ' Selecting index 0 needs cmbDoorID to hold at least one item, otherwise this throws.
            cmbDoorID.SelectedIndex = 0
            '
            cmbNorOpenOrNot.Visible = True
            cmbNorOpenOrNot.Enabled = True
            labelStartOrOver.Visible = True
            labelStartOrOverValue.Visible = True

            cmbOutAddr.Enabled = False
            cmbOutAddr.Visible = False
            labelAddrType.Visible = False
            labelAddrTypeValue.Visible = False
            labelAuxoutID.Visible = False
            cmbAuxoutID.Enabled = False
            cmbAuxoutID.Visible = False
            labelDoorAction.Visible = False
            labelDoorActionValue.Visible = False
            txtDoorAction.Enabled = False
            txtDoorAction.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Clears the rows of whatever table is bound; that is _Logs, so later ticks keep adding to the
    ''' same emptied table.
    ''' </summary>
    Private Sub tsbClear_Click(sender As Object, e As EventArgs) Handles tsbClear.Click
        Try
            If Not ugdLogs.DataSource Is Nothing Then
                CType(ugdLogs.DataSource, DataTable).Rows.Clear()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the operation parameters by operation id: 1 is an output to a door or auxiliary
    ''' output, and 4 is normally open. Every read parses the selected text of a combo or the
    ''' door-action text, so each control read here needs a numeric value; the handler has no Try
    ''' around these conversions.
    ''' </summary>
    Private Sub tsbSubmit_Click(sender As Object, e As EventArgs) Handles tsbSubmit.Click

        Dim re As Integer = 0
        Dim operateID As Integer = Convert.ToInt32(cmbOperID.SelectedItem.ToString())

        Dim outAddr As Integer = 0
        If operateID = 1 Then
            'Output Operation
            outAddr = Convert.ToInt32(cmbOutAddr.SelectedItem.ToString())

            If outAddr = 1 Then

                'Output Address : Door
                Dim doorID As Integer = Convert.ToInt32(cmbDoorID.SelectedItem.ToString())
                Dim doorAction As Integer = Convert.ToInt32(txtDoorAction.Text)

            ElseIf outAddr = 2 Then
                Dim AuxoutID As Integer = Convert.ToInt32(cmbAuxoutID.SelectedItem.ToString())


            End If
            '
        ElseIf operateID = 4 Then
            'StartOrOver normally open
            '
            Dim doorID As Integer = Convert.ToInt32(cmbDoorID.SelectedItem.ToString())
            '
            outAddr = Convert.ToInt32(cmbNorOpenOrNot.SelectedItem.ToString())
            '
        End If

        If re >= 0 Then
            MessageBox.Show("The operation succeed!")
        End If

    End Sub

    ''' <summary>
    ''' Closes this form when the MDI parent already has a PersonasABM, a ControlIngresoEgreso or
    ''' another AdministracionLectorHuellas child, matched by Form.Name. The first match wins, and
    ''' Exit Sub skips the remaining checks. A form shown without an MDI parent is not checked.
    ''' </summary>
    Private Sub Me_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not Me.MdiParent Is Nothing Then

            If Not Me.MdiParent Is Nothing Then
                If Me.MdiParent.MdiChildren.Where(Function(x)
                                                      Return x.Name = "PersonasABM"
                                                  End Function).Count > 0 Then
                    ' {0} is a line break, {1} this form's caption and {2} the other form's label,
                    ' giving "No se puede usar el <caption> si tiene abierto el ABM de personas."
                    ' followed by a blank line and the request to close it.
                    MessageBox.Show(String.Format("No se puede usar el {1} si tiene abierto el {2}.{0}{0}Por favor cierre el {2} antes de abrir el {1}",
                                                    Environment.NewLine,
                                                    Me.Text,
                                                    "ABM de personas"),
                                    Me.Text,
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                    Me.Close()
                    Exit Sub
                End If

                If Me.MdiParent.MdiChildren.Where(Function(x)
                                                      Return x.Name = "ControlIngresoEgreso"
                                                  End Function).Count > 0 Then
                    MessageBox.Show(String.Format("No se puede usar el {1} si tiene abierto el {2}.{0}{0}Por favor cierre el {2} antes de abrir el {1}",
                                        Environment.NewLine,
                                        Me.Text,
                                        "Control de Acceso"),
                        Me.Text,
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Information)
                    Me.Close()
                    Exit Sub
                End If
                ' Equals(Me) excludes this instance, so the form closes only when a second copy is
                ' open.
                If Me.MdiParent.MdiChildren.Where(Function(x)
                                                      Return x.Name = "AdministracionLectorHuellas" _
                                                                    And x.Equals(Me) = False
                                                  End Function).Count > 0 Then
                    MessageBox.Show(String.Format("No se puede usar el {1} si tiene abierto el {2}.{0}{0}Por favor cierre el {2} antes de abrir el {1}",
                                        Environment.NewLine,
                                        Me.Text,
                                        "Administrador de Lector de Huellas"),
                        Me.Text,
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Information)
                    Me.Close()
                    Exit Sub
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Defines the eight typed columns the grid shows, ordered like the log positions used in
    ''' Timer1_Tick with Persona after Pin. It sets _Logs as well as returning it, and New relies on
    ''' the field.
    ''' </summary>
    Private Function CrearDTLogs() As DataTable
        _Logs = New DataTable
        With _Logs
            .Columns.Add("Time", Type.GetType("System.DateTime"))
            .Columns.Add("Pin", Type.GetType("System.Int32"))
            .Columns.Add("Persona", Type.GetType("System.String"))
            .Columns.Add("CardNo", Type.GetType("System.Int64"))
            .Columns.Add("DoorID", Type.GetType("System.Int32"))
            .Columns.Add("EventType", Type.GetType("System.Int32"))
            .Columns.Add("InOutState", Type.GetType("System.Int32"))
            .Columns.Add("VerifyMode", Type.GetType("System.Int32"))
        End With
        Return _Logs
    End Function
    

    ''' <summary>
    ''' Builds the text stored in IngresoEgreso.LogIngreso: one line per required document type of
    ''' the access type, each starting "OK :", "Vencido:" or "Falta:", plus an induction line when
    ''' the access type asks for it. It only describes, it decides nothing. Example: a mandatory
    ''' company document whose FechaHasta is a day before FechaIngreso, and a mandatory personal
    ''' document with no record, give "Vencido: &lt;name&gt; - dd/MM/yyyy" and "Falta: &lt;name&gt;"
    ''' on two lines.
    ''' </summary>
    Private Function LogIngreso(ByVal TipoDocPersona As String, ByVal NroDocPersona As Long, _
                               ByVal TipoAcceso As String, ByVal FechaIngreso As DateTime) As String

        Dim respuesta As String = ""
        Dim mensajeError As String = ""
        '
        ' Determino cómo comparar Prioridades de Restricciones por Tipo de Control de Documentación
        ' y Documentación por Empresa
        '
        ' Si están comparando por Publicos.Prioridades, el mayor valor es el de mayor prioridad
        ' Por ej. bloqueado = 50 > restriccion_temporaria = 40
        ' Si los campos Prioridad tienen ordenes distintos, hay que usar por ej. prioridad * (-1)
        '
        ' Obtengo el listado de Tipos de Acceso a Documentación Requerido

        Dim rtaTiposAccesosDocumentos As New TiposAccesosDocumentos
        Dim rtaDocumentosEmpresas As New DocumentosEmpresas
        Dim rtaDocumentosPersonas As New DocumentosPersonas

        Dim dtTiposAccesosDocumentos As DataTable
        Dim dtDocEmpPer As DataTable
        Dim dtDocEmpPerFaltantes As DataTable
        Dim dtDocPer As DataTable


        ' Each required-type row supplies Tipo, IdTipoDocumentoControl, NombreTipoDocumentoControl
        ' and Obligatorio, which the loop below reads.
        dtTiposAccesosDocumentos = rtaTiposAccesosDocumentos.GetTiposAccesosDocumentos(TipoAcceso, True)

        dtDocEmpPer = rtaDocumentosEmpresas.GetDocumentosEmpresasPersonas(TipoDocPersona, NroDocPersona, FechaIngreso)
        ' The same query again yields a separate table that collects missing mandatory types as
        ' new rows in memory, so it needs NombreTipoDocumentoControl and Detalle columns.
        dtDocEmpPerFaltantes = rtaDocumentosEmpresas.GetDocumentosEmpresasPersonas(TipoDocPersona, NroDocPersona, FechaIngreso)

        dtDocPer = rtaDocumentosPersonas.GetDocumentosPersonas(TipoDocPersona, NroDocPersona, FechaIngreso)


        Dim docOblVencidos As String = ""
        Dim TieneDocObl As Boolean = False


        ' For each required type, Tipo "E" is checked against the company documents linked to the
        ' person, and any other Tipo against the person's own documents.
        For Each drDocCtrl As DataRow In dtTiposAccesosDocumentos.Rows

            ' Reset per type so that one type's match never carries over to the next.
            TieneDocObl = False
            If drDocCtrl("Tipo").ToString = "E" Then

                'Primero busco la documentación a nivel
                'Documentacion de la Empresa a la que pertenece la Persona
                For Each drDocEmpPer As DataRow In dtDocEmpPer.Rows

                    ' On a matching id, the first match decides: an entry date after FechaHasta is
                    ' expired, an equal or earlier one is OK, and Exit For ends the search.
                    If drDocCtrl("IdTipoDocumentoControl").ToString = _
                                drDocEmpPer("IdTipoDocumentoControl").ToString Then
                        'Tiene un documento cargado
                        If FechaIngreso > CDate(drDocEmpPer("FechaHasta").ToString) Then
                            ' A vbNewLine separator is added only when text already exists, so
                            ' lines are separated without a leading break.
                            If docOblVencidos = "" Then
                                docOblVencidos = docOblVencidos & "Vencido: " & drDocCtrl("NombreTipoDocumentoControl").ToString & " - " & CDate(drDocEmpPer("FechaHasta").ToString).ToString("dd/MM/yyyy")

                            Else
                                docOblVencidos = docOblVencidos & vbNewLine & "Vencido: " & drDocCtrl("NombreTipoDocumentoControl").ToString & " - " & CDate(drDocEmpPer("FechaHasta").ToString).ToString("dd/MM/yyyy")

                            End If
                            mensajeError = docOblVencidos
                        Else
                            If docOblVencidos = "" Then
                                docOblVencidos = "OK :" & drDocCtrl("NombreTipoDocumentoControl").ToString & " - " & CDate(drDocEmpPer("FechaHasta").ToString).ToString("dd/MM/yyyy")

                            Else
                                docOblVencidos = docOblVencidos & vbNewLine & "OK :" & drDocCtrl("NombreTipoDocumentoControl").ToString & " - " & CDate(drDocEmpPer("FechaHasta").ToString).ToString("dd/MM/yyyy")

                            End If
                            mensajeError = docOblVencidos
                        End If
                        TieneDocObl = True
                        Exit For
                    Else
                        ' For non-matching rows the flag becomes Not Obligatorio; Obligatorio
                        ' belongs to the outer row, so every pass sets the same value.
                        If Boolean.Parse(drDocCtrl("Obligatorio").ToString) = False Then
                            TieneDocObl = True
                        Else
                            TieneDocObl = False
                        End If
                    End If
                Next
            Else
                'Control de documentación por Persona 
                For Each drDocPer As DataRow In dtDocPer.Rows

                    If drDocCtrl("IdTipoDocumentoControl").ToString = _
                                drDocPer("IdTipoDocumentoControl").ToString Then
                        'Tiene un documento cargado
                        If FechaIngreso > CDate(drDocPer("FechaHasta").ToString) Then
                            If docOblVencidos = "" Then
                                docOblVencidos = docOblVencidos & "Vencido: " & drDocCtrl("NombreTipoDocumentoControl").ToString & " - " & CDate(drDocPer("FechaHasta").ToString).ToString("dd/MM/yyyy")

                            Else
                                docOblVencidos = docOblVencidos & vbNewLine & "Vencido: " & drDocCtrl("NombreTipoDocumentoControl").ToString & " - " & CDate(drDocPer("FechaHasta").ToString).ToString("dd/MM/yyyy")

                            End If
                            mensajeError = docOblVencidos
                        Else
                            If docOblVencidos = "" Then
                                docOblVencidos = "OK :" & drDocCtrl("NombreTipoDocumentoControl").ToString & " - " & CDate(drDocPer("FechaHasta").ToString).ToString("dd/MM/yyyy")

                            Else
                                docOblVencidos = docOblVencidos & vbNewLine & "OK :" & drDocCtrl("NombreTipoDocumentoControl").ToString & " - " & CDate(drDocPer("FechaHasta").ToString).ToString("dd/MM/yyyy")

                            End If
                            mensajeError = docOblVencidos
                        End If
                        TieneDocObl = True
                        Exit For
                    Else
                        If Boolean.Parse(drDocCtrl("Obligatorio").ToString) = False Then
                            TieneDocObl = True
                        Else
                            TieneDocObl = False
                        End If
                    End If
                Next
            End If

            ' 20080222 - Se controla que las obligaciones se cumplan en el mismo momento que fueron solicitados
            '            si no se tiene que cumplir la obligación, no lo controlo.
            If Not Boolean.Parse(drDocCtrl("Obligatorio").ToString) Then
                ' This also covers an empty document table, where the inner loop never runs and
                ' the flag stays False; a non-mandatory type is therefore never reported as
                ' missing.
                TieneDocObl = True
            End If

            ' A mandatory type with no matching document adds a "Falta:" line and a row with
            ' Detalle "Falta Ingresar el documento".
            If Not TieneDocObl Then
                ' No se cumplió la obligación
                If docOblVencidos = "" Then
                    docOblVencidos = docOblVencidos & "Falta: " & drDocCtrl("NombreTipoDocumentoControl").ToString

                    Dim nuevaFila As DataRow = dtDocEmpPerFaltantes.NewRow

                    nuevaFila("NombreTipoDocumentoControl") = drDocCtrl("NombreTipoDocumentoControl").ToString
                    nuevaFila("Detalle") = "Falta Ingresar el documento"
                    dtDocEmpPerFaltantes.Rows.Add(nuevaFila)

                Else
                    docOblVencidos = docOblVencidos & vbNewLine & "Falta: " & drDocCtrl("NombreTipoDocumentoControl").ToString

                    Dim nuevaFila As DataRow = dtDocEmpPerFaltantes.NewRow

                    nuevaFila("NombreTipoDocumentoControl") = drDocCtrl("NombreTipoDocumentoControl").ToString
                    nuevaFila("Detalle") = "Falta Ingresar el documento"
                    dtDocEmpPerFaltantes.Rows.Add(nuevaFila)

                End If
                mensajeError = docOblVencidos
            End If
        Next

        Dim reglaTipoAcceso As New TiposAccesos
        Dim regPersona As New Personas
        Dim enTipoAcceso As TipoAcceso = reglaTipoAcceso.GetUno(TipoAcceso)
        Dim enPersona As Persona = regPersona.GetUno(TipoDocPersona, NroDocPersona)
        ' The induction check compares with today, not FechaIngreso, and appends a "Vencida" or a
        ' plain expiry line after vbNewLine; with no document lines, the text then starts with a
        ' line break.
        If enTipoAcceso.ControlaVtoInduccSeg Then
            If enPersona.FechaVtoInduccSeguridad < Date.Now.Date Then
                mensajeError = mensajeError & vbNewLine & "Vencida Fecha Vto Inducción Seguridad: " & enPersona.FechaVtoInduccSeguridad
            Else

                mensajeError = mensajeError & vbNewLine & "Fecha Vto Inducción Seguridad: " & enPersona.FechaVtoInduccSeguridad
            End If
        End If

        respuesta = mensajeError

        Return respuesta

    End Function
    ''' <summary>
    ''' Applies the same document rules as LogIngreso but returns a decision: True unless a matching
    ''' document is expired, a mandatory type has no document, or the induction check fails. The
    ''' message text built along the way stays local.
    ''' </summary>
    Private Function AccesoPermitido(ByVal TipoDocPersona As String, ByVal NroDocPersona As Long, _
                               ByVal TipoAcceso As String, ByVal FechaIngreso As DateTime) As Boolean

        Dim respuesta As Boolean = True
        Dim mensajeError As String = ""
        '
        ' Determino cómo comparar Prioridades de Restricciones por Tipo de Control de Documentación
        ' y Documentación por Empresa
        '
        ' Si están comparando por Publicos.Prioridades, el mayor valor es el de mayor prioridad
        ' Por ej. bloqueado = 50 > restriccion_temporaria = 40
        ' Si los campos Prioridad tienen ordenes distintos, hay que usar por ej. prioridad * (-1)
        '
        ' Obtengo el listado de Tipos de Acceso a Documentación Requerido

        Dim rtaTiposAccesosDocumentos As New TiposAccesosDocumentos
        Dim rtaDocumentosEmpresas As New DocumentosEmpresas
        Dim rtaDocumentosPersonas As New DocumentosPersonas

        Dim dtTiposAccesosDocumentos As DataTable
        Dim dtDocEmpPer As DataTable
        Dim dtDocEmpPerFaltantes As DataTable
        Dim dtDocPer As DataTable


        dtTiposAccesosDocumentos = rtaTiposAccesosDocumentos.GetTiposAccesosDocumentos(TipoAcceso, True)

        dtDocEmpPer = rtaDocumentosEmpresas.GetDocumentosEmpresasPersonas(TipoDocPersona, NroDocPersona, FechaIngreso)
        dtDocEmpPerFaltantes = rtaDocumentosEmpresas.GetDocumentosEmpresasPersonas(TipoDocPersona, NroDocPersona, FechaIngreso)

        dtDocPer = rtaDocumentosPersonas.GetDocumentosPersonas(TipoDocPersona, NroDocPersona, FechaIngreso)
        'Busco si database tiene documentos requeridos
        If dtTiposAccesosDocumentos.Rows.Count = 0 Then
            Return True
        ElseIf dtDocEmpPer.Rows.Count = 0 Then
            Return False
        End If
        'FIN Busco si database tiene documentos requeridos

        'Busco documento vencido o cercano a vencerse 
        Dim docOblVencidos As String = ""
        Dim TieneDocObl As Boolean = False

        For Each drDocCtrl As DataRow In dtTiposAccesosDocumentos.Rows

            TieneDocObl = False
            If drDocCtrl("Tipo").ToString = "E" Then

                'Primero busco la documentación a nivel
                'Documentacion de la Empresa a la que pertenece la Persona
                For Each drDocEmpPer As DataRow In dtDocEmpPer.Rows

                    If drDocCtrl("IdTipoDocumentoControl").ToString = _
                                drDocEmpPer("IdTipoDocumentoControl").ToString Then
                        'Tiene un documento cargado
                        If FechaIngreso > CDate(drDocEmpPer("FechaHasta").ToString) Then
                            If docOblVencidos = "" Then
                                docOblVencidos = docOblVencidos & "Vencido: " & drDocCtrl("NombreTipoDocumentoControl").ToString & " - " & CDate(drDocEmpPer("FechaHasta").ToString).ToString("dd/MM/yyyy")

                            Else
                                docOblVencidos = docOblVencidos & vbNewLine & "Vencido: " & drDocCtrl("NombreTipoDocumentoControl").ToString & " - " & CDate(drDocEmpPer("FechaHasta").ToString).ToString("dd/MM/yyyy")

                            End If
                            ' An expired document denies access, but the loop goes on, so the
                            ' remaining types are still checked.
                            respuesta = False
                            mensajeError = docOblVencidos
                        Else
                            If docOblVencidos = "" Then
                                docOblVencidos = "OK :" & drDocCtrl("NombreTipoDocumentoControl").ToString & " - " & CDate(drDocEmpPer("FechaHasta").ToString).ToString("dd/MM/yyyy")

                            Else
                                docOblVencidos = docOblVencidos & vbNewLine & "OK :" & drDocCtrl("NombreTipoDocumentoControl").ToString & " - " & CDate(drDocEmpPer("FechaHasta").ToString).ToString("dd/MM/yyyy")

                            End If
                            mensajeError = docOblVencidos
                        End If
                        TieneDocObl = True
                        Exit For
                    Else
                        If Boolean.Parse(drDocCtrl("Obligatorio").ToString) = False Then
                            TieneDocObl = True
                        Else
                            TieneDocObl = False
                        End If
                    End If
                Next
            Else
                'Control de documentación por Persona 
                For Each drDocPer As DataRow In dtDocPer.Rows

                    If drDocCtrl("IdTipoDocumentoControl").ToString = _
                                drDocPer("IdTipoDocumentoControl").ToString Then
                        'Tiene un documento cargado
                        If FechaIngreso > CDate(drDocPer("FechaHasta").ToString) Then
                            If docOblVencidos = "" Then
                                docOblVencidos = docOblVencidos & "Vencido: " & drDocCtrl("NombreTipoDocumentoControl").ToString & " - " & CDate(drDocPer("FechaHasta").ToString).ToString("dd/MM/yyyy")

                            Else
                                docOblVencidos = docOblVencidos & vbNewLine & "Vencido: " & drDocCtrl("NombreTipoDocumentoControl").ToString & " - " & CDate(drDocPer("FechaHasta").ToString).ToString("dd/MM/yyyy")

                            End If
                            respuesta = False
                            mensajeError = docOblVencidos
                        Else
                            If docOblVencidos = "" Then
                                docOblVencidos = "OK :" & drDocCtrl("NombreTipoDocumentoControl").ToString & " - " & CDate(drDocPer("FechaHasta").ToString).ToString("dd/MM/yyyy")

                            Else
                                docOblVencidos = docOblVencidos & vbNewLine & "OK :" & drDocCtrl("NombreTipoDocumentoControl").ToString & " - " & CDate(drDocPer("FechaHasta").ToString).ToString("dd/MM/yyyy")

                            End If
                            mensajeError = docOblVencidos
                        End If
                        TieneDocObl = True
                        Exit For
                    Else
                        If Boolean.Parse(drDocCtrl("Obligatorio").ToString) = False Then
                            TieneDocObl = True
                        Else
                            TieneDocObl = False
                        End If
                    End If
                Next
            End If

            ' 20080222 - Se controla que las obligaciones se cumplan en el mismo momento que fueron solicitados
            '            si que preguntar por fechas específicas de obligaciones por ahora

            If Not Boolean.Parse(drDocCtrl("Obligatorio").ToString) Then
                TieneDocObl = True
            End If

            ' Unlike in LogIngreso, a missing mandatory document also sets the result to False.
            If Not TieneDocObl Then
                ' No se cumplió la obligación o está vencida (la existencia se controla más arriba)
                If docOblVencidos = "" Then
                    docOblVencidos = docOblVencidos & "Falta: " & drDocCtrl("NombreTipoDocumentoControl").ToString

                    Dim nuevaFila As DataRow = dtDocEmpPerFaltantes.NewRow

                    nuevaFila("NombreTipoDocumentoControl") = drDocCtrl("NombreTipoDocumentoControl").ToString
                    nuevaFila("Detalle") = "Falta Ingresar el documento"
                    dtDocEmpPerFaltantes.Rows.Add(nuevaFila)

                Else
                    docOblVencidos = docOblVencidos & vbNewLine & "Falta: " & drDocCtrl("NombreTipoDocumentoControl").ToString

                    Dim nuevaFila As DataRow = dtDocEmpPerFaltantes.NewRow

                    nuevaFila("NombreTipoDocumentoControl") = drDocCtrl("NombreTipoDocumentoControl").ToString
                    nuevaFila("Detalle") = "Falta Ingresar el documento"
                    dtDocEmpPerFaltantes.Rows.Add(nuevaFila)

                End If
                respuesta = False
                mensajeError = docOblVencidos
            End If
        Next drDocCtrl

        Dim reglaTipoAcceso As New TiposAccesos
        Dim regPersona As New Personas
        Dim enTipoAcceso As TipoAcceso = reglaTipoAcceso.GetUno(TipoAcceso)
        Dim enPersona As Persona = regPersona.GetUno(TipoDocPersona, NroDocPersona)
        ' An induction date before today denies access; a later date adds an expiry line and keeps
        ' the result.
        If enTipoAcceso.ControlaVtoInduccSeg Then
            If enPersona.FechaVtoInduccSeguridad < Date.Now.Date Then
                respuesta = False
                mensajeError = mensajeError & vbNewLine & "Vencida Fecha Vto Inducción Seguridad: " & enPersona.FechaVtoInduccSeguridad
            ElseIf enPersona.FechaVtoInduccSeguridad <> Nothing Then
                mensajeError = mensajeError & vbNewLine & "Fecha Vto Inducción Seguridad: " & enPersona.FechaVtoInduccSeguridad
            Else
                respuesta = False

            End If

        End If

        Return respuesta

    End Function
End Class
End Namespace

' Runs a Windows Forms tool that moves CSV data and request files between this PC and a connected
' device through an ICommand chosen in the connection-method combo. At load it sets the shared
' connection globals from local text files and checks the stored VERSIONSYNC parameter against the
' running build. It then restores the last connection method, and selecting a method is what
' builds the Command. Each load button checks one CSV and keeps its path in a _file field.
' Sincronizar pushes those files and then an empty sinc.txt, pulls the results and clears the
' form's state. Connect, backup, extract and clean-up all push a request file, optionally wait,
' then pull and delete, and they report progress through the IMostrarProceso labels.
Imports System.IO
Imports System.Drawing.Color
Imports Sync.BrasaVel.Brivitia.Reglas
Imports System.Configuration
Imports Brivitia.Datos
Imports Sync.Exceptions

''' <summary>
''' Implements IMostrarProceso so the active Command can write progress into this form's three
''' labels.
''' </summary>
Public Class SyncForm
    Implements IMostrarProceso

#Region "ctors & internals"

    ''' <summary>
    ''' This name is relative, so the folder created in the constructor sits under the current
    ''' directory. The backup, sync and extract handlers look for pulled files under
    ''' rutaActual\backup.
    ''' </summary>
    Friend Const backupFolderName As String = "backup"
    ''' <summary>
    ''' These are the names under which each accepted CSV is pushed, whatever the local file is
    ''' called. All but fileNameHistorico also prefill the open dialogs; the histórico dialog starts
    ''' at "historicos.csv" instead.
    ''' </summary>
    Const fileNameHistorico = "historico.csv", fileNameProductos = "productos.csv", fileNameRutas = "rutas.csv", fileNameClientes = "clientes.csv", fileNameRubros = "rubros.csv", fileNameConfiguraciones = "configuraciones.csv"
    ''' <summary>
    ''' Field separator for every CSV check. A line with N separators splits into N+1 fields, so
    ''' "a;b" counts as 2.
    ''' </summary>
    Const splitSeparator As Char = ";"c

    ''' <summary>
    ''' Local path of the last accepted CSV of each kind. The load buttons set it,
    ''' btnSincronizar_Click pushes it and resetear_botones clears it. It is Nothing until a file is
    ''' first loaded and String.Empty after a rejected file.
    ''' </summary>
    Dim _fileCliente, _fileProducto, _fileRuta, _fileHistorico, _fileRubro, _fileConfiguracion As String
    ''' <summary>
    ''' Captured once when the form is built, so every full path below stays fixed even if the
    ''' current directory changes later.
    ''' </summary>
    Dim rutaActual As String = Directory.GetCurrentDirectory()
    ''' <summary>
    ''' These request files are created empty on demand and pushed under their bare names. sinc.txt,
    ''' backup.txt and borrar.txt are deleted locally after use, while exportar.txt is left in
    ''' place.
    ''' </summary>
    Dim fileSincro As String = "sinc.txt"
    Dim fileBackup As String = "backup.txt"
    Dim fileVentas As String = "exportar.txt"
    Dim fileBorrar As String = "borrar.txt"
    ''' <summary>
    ''' Absolute paths of the request files, used for local existence checks, creation and deletion.
    ''' </summary>
    Dim fullFileSincro As String = Path.Combine(rutaActual, fileSincro)
    Dim fullFileBackup As String = Path.Combine(rutaActual, fileBackup)
    Dim fullFileVentas As String = Path.Combine(rutaActual, fileVentas)
    Dim fullFileBorrar As String = Path.Combine(rutaActual, fileBorrar)

    ''' <summary>
    ''' Hooks ApplicationExit so settings are persisted, and makes sure the relative backup folder
    ''' exists before any handler looks for pulled files in it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        AddHandler System.Windows.Forms.Application.ApplicationExit, AddressOf Me.OnApplicationExit
        ' ExtractAssociatedIcon on the running assembly's path gives the form the same icon as the
        ' executable.
        Me.Icon = System.Drawing.Icon.ExtractAssociatedIcon(System.Reflection.Assembly.GetExecutingAssembly().Location)

        If Not Directory.Exists(backupFolderName) Then
            Directory.CreateDirectory(backupFolderName)
        End If
    End Sub

    #Region "propiedades"

    Dim _command As ICommand
    ''' <summary>
    ''' Guards every use of the connection. Reading it before cmbMetodoConexion_SelectedValueChanged
    ''' has created one, or after a failed creation set it to Nothing, throws FatalErrorException
    ''' with code 1000. The calling handler's Catch then shows that as a message box.
    ''' </summary>
    Private Property Command As ICommand
        Get
            If _command Is Nothing Then
                Throw New Exceptions.FatalErrorException("No se ha inicializado ICommand.", 1000)
            End If

            Return _command
        End Get
        Set(ByVal value As ICommand)
            _command = value
        End Set
    End Property

    #End Region

    #Region "overrides"

    ''' <summary>
    ''' Stores the combo's current method as its integer value so OnLoad can reselect it on the next
    ''' start. A non-numeric or empty selection leaves the old setting untouched, but settings are
    ''' saved either way. The handler is removed so the static ApplicationExit event no longer
    ''' references this form.
    ''' </summary>
    Private Sub OnApplicationExit(ByVal sender As Object, ByVal e As System.EventArgs)
        If IsNumeric(cmbMetodoConexion.SelectedValue) Then
            My.Settings.UltimoMetodoConexionUsado = Convert.ToInt32(cmbMetodoConexion.SelectedValue)
        End If
        My.Settings.Save()
        RemoveHandler System.Windows.Forms.Application.ApplicationExit, AddressOf Me.OnApplicationExit
    End Sub

    ''' <summary>
    ''' The order of startup matters. InicializaSistema runs first so the connection globals are set
    ''' before Parametros is used. The version check can then end the app. The combo is filled last,
    ''' so its SelectedValueChanged creates the Command.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        Try
            InicializaSistema()
        Catch ex As Exception
            ShowError(ex)
            System.Windows.Forms.Application.Exit()
        End Try

        ' VERIFICACION DE VERSION
        Dim versionActualSistema As String
        Try
            Dim parametro As New Parametros
            ' A missing parameter or any read failure yields String.Empty, which the parse below
            ' turns into the empty Version.
            versionActualSistema = parametro.GetValorPD("VERSIONSYNC", String.Empty)
        Catch ex As Exception
            versionActualSistema = String.Empty
        End Try

        Dim varSistema As Version
        Try
            varSistema = New Version(versionActualSistema)
        Catch ex As Exception
            varSistema = New Version()
        End Try

        If My.Application.Info.Version > varSistema Then
            Try
                Dim param As New Parametros
                param.SetValor("VERSIONSYNC", My.Application.Info.Version.ToString)
            Catch ex As Exception
                ShowError(ex)
                System.Windows.Forms.Application.Exit()
            End Try
        ElseIf My.Application.Info.Version < varSistema Then
            ShowError(String.Format("La Version Actual es antigüa ({0}), debe actualizarla a {1}." & Environment.NewLine & _
                            Environment.NewLine & _
                            "Por Favor ejecute el acceso directo ´ACTUALIZAR SYNC 2´ o Contáctese con Sistemas.",
                            My.Application.Info.Version, varSistema))
            System.Windows.Forms.Application.Exit()
        End If
        Try
            ' The designer title is used as a format string with {0} for the version. A title
            ' without braces comes back unchanged, and a malformed one throws and is only
            ' reported.
            Me.Text = String.Format(Me.Text, My.Application.Info.Version.ToString())
        Catch ex As Exception
            ShowError(ex)
        End Try

        MyBase.OnLoad(e)


        ' The combo is filled from CommandTypes, with ADBCommand.Disponible() passed as the last
        ' argument. Setting SelectedValue afterwards raises SelectedValueChanged, and that event
        ' is what creates the Command.
        Try
            ' CARGO EL METODO DE CONEXION
            Helpers.Publicos.CargaComboDesdeEnum(cmbMetodoConexion, GetType(CommandTypes), False, False, ADBCommand.Disponible())

            Try
                ' Converts the saved integer back to the enum member. If parsing throws, or the
                ' value matches no item, the line after this Try falls back to the first entry.
                cmbMetodoConexion.SelectedValue = CType([Enum].Parse(GetType(CommandTypes), My.Settings.UltimoMetodoConexionUsado.ToString()), CommandTypes)
            Catch ex As Exception
                cmbMetodoConexion.SelectedIndex = -1
            End Try

            ' Makes sure a method is selected whenever the combo has items, so a Command exists
            ' before any device button is used.
            If cmbMetodoConexion.SelectedIndex = -1 Then cmbMetodoConexion.SelectedIndex = 0

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    #End Region

#End Region

#Region "metodos privados"

    ''' <summary>
    ''' Sets the shared Brivitia connection globals from optional text files in the current
    ''' directory. It then checks that this executable's config holds the SimovilWS connection
    ''' string. If it does not, the first config found among three candidates is copied to
    ''' Sync2.exe.config and the process restarts so the copy is read.
    ''' </summary>
    Private Sub InicializaSistema()
        ' INICIALIZA EL NOMBRE DE LA BASE
        If File.Exists("BaseDefecto.txt") Then
            Dim StrBaseLeida As String = File.ReadAllText("BaseDefecto.txt")
            ' A blank BaseDefecto.txt leaves the globals as they were. Otherwise its whole text,
            ' untrimmed, becomes both Base and BaseSegura.
            If StrBaseLeida.Trim.Length <> 0 Then
                Brivitia.Ayudantes.Conexiones.Base = StrBaseLeida
                Brivitia.Ayudantes.Conexiones.BaseSegura = StrBaseLeida
            End If
        End If

        ' INICIALIZA EL SERVIDOR
        If File.Exists("Servidor.txt") Then
            Dim ServidorLeido As String
            ' Servidor keeps the full text, while ServidorWS takes what comes before the first
            ' backslash; "SRV01\SQLEXPRESS" gives "SRV01".
            ServidorLeido = My.Computer.FileSystem.ReadAllText("Servidor.txt")
            Brivitia.Ayudantes.Conexiones.Servidor = ServidorLeido
            Brivitia.Ayudantes.Conexiones.ServidorWS = ServidorLeido.Substring(0, ServidorLeido.IndexOf("\"c))
        End If

        Dim icConnection As ConnectionStringSettings = ConfigurationManager.ConnectionStrings(Brivitia.Datos.DataAccess.Cadenas.SimovilWS.ToString())
        If icConnection Is Nothing Then
            ' The three candidate config files are tried in turn, keeping the first that exists.
            ' The Exists check below only fails when none of them is found.
            Dim fiConfig As New IO.FileInfo("Brivitia.SiGA.Win.exe.config")
            If Not fiConfig.Exists Then
                fiConfig = New IO.FileInfo("Brivitia.BrasaVel.WinExe.exe.config")
                If Not fiConfig.Exists Then
                    fiConfig = New IO.FileInfo("Brivitia.CysaBex.WinExe.exe.config")
                End If
            End If
            If Not fiConfig.Exists Then
                Throw New Exception("No se puede localizar archivo '.config'.")
            End If

            Dim sincFile As New IO.FileInfo("Sync2.exe")

            ' Overwrites any existing Sync2.exe.config. Restart then launches a fresh process that
            ' loads the copied connection strings.
            IO.File.Copy(fiConfig.FullName, sincFile.FullName + ".config", True)
            Application.Restart()
        End If
    End Sub

    ''' <summary>
    ''' Checks a clients CSV before accepting its path. The first line, trimmed, must equal
    ''' "simovil.clientes" ignoring case, and blank lines are skipped. A second line whose first
    ''' field is numeric is also skipped; every other line needs exactly 8 fields. The first failure
    ''' stops the scan, reports its row and leaves _fileCliente empty. An empty file passes.
    ''' </summary>
    Private Sub btnCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCliente.Click

        Dim currentRow As Integer = 0

        Try
            ' Using disposes the dialog even if reading throws, and the Finally restores the
            ' cursor in every case.
            Using dlgAbrirArchivoDispositivo As New OpenFileDialog()
                dlgAbrirArchivoDispositivo.FileName = fileNameClientes
                If dlgAbrirArchivoDispositivo.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Dim strArchivo = File.ReadAllLines(dlgAbrirArchivoDispositivo.FileName)
                    Dim response As Boolean = True
                    Dim sb As New System.Text.StringBuilder("Error al cargar archivo de clientes.")
                    ' Never assigned, so it stays Color.Empty, and setting ForeColor to that makes
                    ' the button fall back to its parent's colour; the same holds for every
                    ' DefaultColor below.
                    Dim DefaultColor As System.Drawing.Color

                    Me.Cursor = Cursors.WaitCursor

                    For Each linea As String In strArchivo
                        Dim lineaTrimmed As String = linea.Trim()

                        currentRow += 1

                        If currentRow = 1 Then
                            If lineaTrimmed.ToLower().Equals("simovil.clientes") Then Continue For
                            sb.AppendLine().Append("El TAG del archivo es inválido o se generó con un formato incorrecto.")
                            response = False
                            Exit For
                        End If

                        If String.IsNullOrWhiteSpace(lineaTrimmed) Then Continue For
                        ' Only the second line gets this pass. A line starting with a number
                        ' anywhere else must still have 8 fields.
                        If currentRow = 2 AndAlso IsNumeric(lineaTrimmed.Split(splitSeparator)(0)) Then Continue For
                        If lineaTrimmed.Split(splitSeparator).Count() <> 8 Then
                            response = False
                            Exit For
                        End If
                    Next

                    If response Then
                        btnCliente.Text = "Clientes cargados"
                        btnCliente.ForeColor = Green
                    Else
                        btnCliente.Text = "Cargar Clientes"
                        btnCliente.ForeColor = DefaultColor
                        sb.AppendLine().AppendLine().AppendFormat("Linea: {0}", currentRow)
                        ShowError(sb.ToString().Trim())
                        strArchivo = New String() {}
                    End If

                    ' This path is what btnSincronizar_Click pushes as clientes.csv, so a rejected
                    ' file leaves nothing to send.
                    _fileCliente = If(response, dlgAbrirArchivoDispositivo.FileName, String.Empty)
                End If
            End Using

        Catch ex As Exception
            ShowError(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Uses the clients rules on untrimmed lines, with the tag "simovil.historico" and 6 fields. A
    ''' line of exactly one character is also accepted: ";" splits into 2 fields but passes. Unlike
    ''' the clients loader, this handler leaves the cursor alone.
    ''' </summary>
    Private Sub btnHistorico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistorico.Click

        Try
            Using dlgAbrirArchivoDispositivo As New OpenFileDialog()
                dlgAbrirArchivoDispositivo.FileName = "historicos.csv"
                If dlgAbrirArchivoDispositivo.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Dim strArchivo = File.ReadAllLines(dlgAbrirArchivoDispositivo.FileName)
                    Dim response As Boolean = True
                    Dim sb As New System.Text.StringBuilder("Error al cargar archivo de historico.")
                    Dim currentRow As Integer = 0
                    Dim DefaultColor As Color

                    For Each linea As String In strArchivo
                        currentRow += 1

                        If currentRow = 1 Then
                            ' The tag is compared untrimmed, so trailing spaces on the first line
                            ' reject the file.
                            If linea.ToLower().Equals("simovil.historico") Then Continue For
                            sb.AppendLine().Append("El TAG del archivo es inválido o se generó con un formato incorrecto.")
                            response = False
                            Exit For
                        End If

                        If String.IsNullOrWhiteSpace(linea) Then Continue For
                        If currentRow = 2 AndAlso IsNumeric(linea.Split(splitSeparator)(0)) Then Continue For
                        ' A line fails only when its field count is not 6 and it is longer than
                        ' one character.
                        If linea.Split(splitSeparator).Count() <> 6 And Not linea.Length = 1 Then
                            response = False
                            Exit For
                        End If
                    Next

                    If response Then
                        btnHistorico.Text = "Historico cargado"
                        btnHistorico.ForeColor = Green
                    Else
                        btnHistorico.Text = "Cargar Historico"
                        btnHistorico.ForeColor = DefaultColor
                        sb.AppendLine().AppendLine().AppendFormat("Linea: {0}", currentRow)
                        ShowError(sb.ToString().Trim())
                        strArchivo = New String() {}
                    End If

                    _fileHistorico = If(response, dlgAbrirArchivoDispositivo.FileName, String.Empty)
                End If
            End Using

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Needs 12 fields per data line after the tag "simovil.productos". A mismatch does not stop
    ''' the scan, so every line is checked. cadenaError keeps the last mismatching line for the
    ''' message, and the row shown is the number of lines read.
    ''' </summary>
    Private Sub btnProducto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProducto.Click

        Try

            Using dlgAbrirArchivoDispositivo As New OpenFileDialog()
                dlgAbrirArchivoDispositivo.FileName = fileNameProductos

                If dlgAbrirArchivoDispositivo.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Dim strArchivo = File.ReadAllLines(dlgAbrirArchivoDispositivo.FileName)
                    Dim response As Boolean = True
                    Dim cadenaError = String.Empty
                    Dim sb As New System.Text.StringBuilder("Error al cargar archivo de productos.")

                    Dim currentRow As Integer = 0
                    Dim DefaultColor As Color

                    For Each linea As String In strArchivo
                        currentRow += 1

                        If currentRow = 1 Then
                            If linea.ToLower().Equals("simovil.productos") Then Continue For
                            sb.AppendLine().Append("El TAG del archivo es inválido o se generó con un formato incorrecto.")
                            response = False
                            Exit For
                        End If

                        If String.IsNullOrWhiteSpace(linea) Then Continue For
                        If currentRow = 2 AndAlso (IsNumeric(linea.Split(splitSeparator)(0))) Then Continue For
                        If linea.Split(splitSeparator).Count() <> 12 Then
                            response = False
                            cadenaError = linea
                        End If
                    Next

                    If response Then
                        btnProducto.Text = "Productos cargados"
                        btnProducto.ForeColor = Color.Green
                    Else
                        btnProducto.Text = "Cargar Productos"
                        btnProducto.ForeColor = DefaultColor
                        sb.AppendLine().AppendLine().AppendFormat("Linea: {0}", currentRow)
                        ShowError(sb.ToString().Trim() + " " + cadenaError)
                        strArchivo = New String() {}
                    End If

                    _fileProducto = If(response, dlgAbrirArchivoDispositivo.FileName, String.Empty)

                End If
            End Using

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' After the tag "simovil.rutas", accepts lines with 3 fields, lines with no separator, and
    ''' one-character lines. There is no blank-line or second-line pass, but a blank line splits
    ''' into one field and is accepted. The scan continues after a mismatch, and the message gives
    ''' no row.
    ''' </summary>
    Private Sub btnRuta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRuta.Click
        Try
            Using dlgAbrirArchivoDispositivo As New OpenFileDialog()
                dlgAbrirArchivoDispositivo.FileName = fileNameRutas

                If dlgAbrirArchivoDispositivo.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Dim strArchivo = File.ReadAllLines(dlgAbrirArchivoDispositivo.FileName)
                    Dim response As Boolean = True
                    Dim sError As String = String.Empty

                    Dim currentRow As Integer = 0
                    Dim DefaultColor As Color
                    For Each linea As String In strArchivo
                        currentRow += 1
                        If currentRow = 1 Then
                            If linea.ToLower().Equals("simovil.rutas") Then
                                Continue For
                            Else
                                sError = "El TAG del archivo es inválido o el archivo posee un formato incorrecto."
                                response = False
                                Exit For
                            End If
                        End If
                        If linea.Split(splitSeparator).Count() <> 3 And linea.Split(splitSeparator).Count() <> 1 And Not linea.Length = 1 Then
                            response = False
                        End If
                    Next

                    If response Then
                        btnRuta.Text = "Rutas cargadas"
                        btnRuta.ForeColor = Color.Green
                    Else
                        btnRuta.Text = "Cargar Rutas"
                        btnRuta.ForeColor = DefaultColor
                        sError = "Error al cargar archivo de rutas. " + sError
                        ShowError(sError.Trim())
                        strArchivo = New String() {}
                    End If

                    _fileRuta = If(response, dlgAbrirArchivoDispositivo.FileName, String.Empty)

                End If
            End Using
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Needs two-field lines after the tag "simovil.rubros", with the usual blank-line and numeric
    ''' second-line passes. The scan continues after a mismatch, so the row in the message is the
    ''' number of lines read.
    ''' </summary>
    Private Sub btnRubros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRubros.Click
        Try
            Using dlgAbrirArchivoDispositivo As New OpenFileDialog()
                dlgAbrirArchivoDispositivo.FileName = fileNameRubros

                If dlgAbrirArchivoDispositivo.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Dim strArchivo = File.ReadAllLines(dlgAbrirArchivoDispositivo.FileName)
                    Dim response As Boolean = True

                    Dim sb As New System.Text.StringBuilder("Error al cargar archivo de rubros.")

                    Dim currentRow As Integer = 0
                    Dim DefaultColor As Color
                    For Each linea As String In strArchivo

                        currentRow += 1

                        If currentRow = 1 Then
                            If linea.ToLower().Equals("simovil.rubros") Then
                                Continue For
                            Else
                                sb.AppendLine().Append("El TAG del archivo es inválido o se generó con un formato incorrecto.")
                                response = False
                                Exit For
                            End If
                        End If

                        If String.IsNullOrWhiteSpace(linea) Then Continue For
                        If currentRow = 2 AndAlso IsNumeric(linea.Split(splitSeparator)(0)) Then Continue For
                        If linea.Split(splitSeparator).Count() <> 2 Then
                            response = False
                        End If

                    Next

                    If response Then
                        btnRubros.Text = "Rubros cargados"
                        btnRubros.ForeColor = Color.Green
                    Else
                        btnRubros.Text = "Cargar Rubros de Productos"
                        btnRubros.ForeColor = DefaultColor
                        sb.AppendLine().AppendLine().AppendFormat("Linea: {0}", currentRow)
                        ShowError(sb.ToString().Trim())
                        strArchivo = New String() {}
                    End If

                    _fileRubro = If(response, dlgAbrirArchivoDispositivo.FileName, String.Empty)
                End If
            End Using
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same rules as the rubros loader with the tag "simovil.configuraciones". "a;b"
    ''' passes while "a;b;c" fails and marks the file rejected.
    ''' </summary>
    Private Sub btnConfiguraciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfiguraciones.Click
        Try
            Using dlgAbrirArchivoDispositivo As New OpenFileDialog()
                dlgAbrirArchivoDispositivo.FileName = fileNameConfiguraciones

                If dlgAbrirArchivoDispositivo.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    Dim strArchivo = File.ReadAllLines(dlgAbrirArchivoDispositivo.FileName)
                    Dim response As Boolean = True

                    Dim sb As New System.Text.StringBuilder("Error al cargar archivo de configuraciones.")

                    Dim currentRow As Integer = 0
                    Dim DefaultColor As Color
                    For Each linea As String In strArchivo
                        currentRow += 1

                        If currentRow = 1 Then
                            If linea.ToLower().Equals("simovil.configuraciones") Then
                                Continue For
                            Else
                                sb.AppendLine().Append("El TAG del archivo es inválido o se generó con un formato incorrecto.")
                                response = False
                                Exit For
                            End If
                        End If

                        If String.IsNullOrWhiteSpace(linea) Then Continue For
                        If currentRow = 2 AndAlso IsNumeric(linea.Split(splitSeparator)(0)) Then Continue For
                        If linea.Split(splitSeparator).Count() <> 2 Then
                            response = False
                        End If
                    Next

                    If response Then
                        btnConfiguraciones.Text = "Configuraciones cargadas"
                        btnConfiguraciones.ForeColor = Color.Green
                    Else
                        btnConfiguraciones.Text = "Cargar Configuraciones"
                        btnConfiguraciones.ForeColor = DefaultColor
                        sb.AppendLine().AppendLine().AppendFormat("Linea: {0}", currentRow)
                        ShowError(sb.ToString().Trim())
                        strArchivo = New String() {}
                    End If

                    _fileConfiguracion = If(response, dlgAbrirArchivoDispositivo.FileName, String.Empty)
                End If
            End Using
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' After two confirmations, calls Delete() on the Command and then pushes an empty borrar.txt
    ''' under that name. The local file is then removed, so each run creates it again. If Delete or
    ''' Push throws, the later steps are skipped.
    ''' </summary>
    Private Sub btnLimpiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpiar.Click
        Try

            If (MessageBox.Show("¿Esta seguro que desea eliminar todos los registros?", Me.Text, System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                If (MessageBox.Show("Se borrarán todos los datos no guardados. ¿Desea continuar?", Me.Text, System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                    Command.Delete()

                    If Not File.Exists(fullFileBorrar) Then
                        File.WriteAllText(fullFileBorrar, String.Empty)
                    End If

                    Command.Push(fullFileBorrar, fileBorrar)

                    File.Delete(fullFileBorrar)

                End If
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pulls into rutaActual and expects the returned names under the backup folder, though only
    ''' the first name is checked there. A single file gets a save dialog prefilled with its name;
    ''' several files are copied into a chosen folder under their own names. Command.Delete() runs
    ''' after either dialog whether the user confirmed or cancelled.
    ''' </summary>
    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        Try
            Dim lResultado = Command.Pull(rutaActual)

            If lResultado.Length > 0 AndAlso File.Exists(Path.Combine(rutaActual, backupFolderName, lResultado(0))) Then
                If lResultado.Length = 1 Then
                    Try
                        Using dlgGuardarArchivoBasePC As New SaveFileDialog()
                            dlgGuardarArchivoBasePC.Filter = "Text |*.txt"
                            dlgGuardarArchivoBasePC.Title = "Guardar backup"
                            dlgGuardarArchivoBasePC.DefaultExt = ".txt"
                            dlgGuardarArchivoBasePC.FileName = lResultado(0)

                            Dim dlgResult As DialogResult = dlgGuardarArchivoBasePC.ShowDialog()
                            If dlgResult = Windows.Forms.DialogResult.OK Then
                                If dlgGuardarArchivoBasePC.FileName <> String.Empty Then
                                    ' File.Copy does not overwrite, so an existing target throws.
                                    ' The inner Catch reports it, and the Delete call that follows
                                    ' inside the Using is skipped.
                                    File.Copy(Path.Combine(rutaActual, backupFolderName, lResultado(0)), dlgGuardarArchivoBasePC.FileName)
                                End If
                            End If

                            Command.Delete()
                        End Using
                    Catch ex As Exception
                        ShowError(ex)
                    End Try
                Else
                    Try
                        Using dlgGuardarRuta As New FolderBrowserDialog()
                            Dim dlgResult As DialogResult = dlgGuardarRuta.ShowDialog()
                            If dlgResult = Windows.Forms.DialogResult.OK Then
                                If dlgGuardarRuta.SelectedPath <> String.Empty Then
                                    For Each archivo In lResultado
                                        File.Copy(Path.Combine(rutaActual, backupFolderName, archivo), Path.Combine(dlgGuardarRuta.SelectedPath, archivo))
                                    Next
                                End If
                            End If
                            Command.Delete()
                        End Using
                    Catch ex As Exception
                        ShowError(ex)
                    End Try
                End If
                ' Reached after either branch, even when its copy raised an error that was handled
                ' above.
                btnExtraer.Text = "Backup Guardado"
            Else
                ' Reached when nothing was pulled or the first name is missing from the backup
                ' folder.
                ShowError("No se encontró archivo Backup" & Environment.NewLine & Environment.NewLine & "Por favor seleccione en su unidad Menú->Sincronizar->Backup de Ventas")
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only while the caption reads "Sincronizar". The caption switches to "Detener" at once,
    ''' so a second click processed during a DoEvents in MostrarProgreso finds the new text and does
    ''' nothing. The six data files are pushed first and sinc.txt last, so the request follows all
    ''' of them. An exception restores the caption; on success resetear_botones does it and also
    ''' disables the button until the next successful connect.
    ''' </summary>
    Private Sub btnSincronizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSincronizar.Click
        Try
            If btnSincronizar.Text = "Sincronizar" Then
                btnSincronizar.Text = "Detener"

                MostrarProgreso("Enviar archivo con Histórico")
                Command.Push(_fileHistorico, fileNameHistorico)
                MostrarProgreso("Enviar archivo con Productos")
                Command.Push(_fileProducto, fileNameProductos)
                MostrarProgreso("Enviar archivo con Rutas")
                Command.Push(_fileRuta, fileNameRutas)
                MostrarProgreso("Enviar archivo con Clientes")
                Command.Push(_fileCliente, fileNameClientes)
                MostrarProgreso("Enviar archivo con Rubros")
                Command.Push(_fileRubro, fileNameRubros)
                MostrarProgreso("Enviar archivo con Configuracions")
                Command.Push(_fileConfiguracion, fileNameConfiguraciones)

                MostrarProgreso("Solicitar la sincronización")
                ' VERIFICO SI EXISTE EL ARCHIVO DE ORDENES DE SINCRONIZACION
                If Not File.Exists(fullFileSincro) Then
                    File.WriteAllText(fullFileSincro, String.Empty)
                End If
                Command.Push(fullFileSincro, fileSincro)

                ' Clears all six paths and load captions before the pull, so a failure after this
                ' point means the CSVs must be loaded again.
                resetear_botones()

                MostrarProgreso("Recuperando archivos generados")
                ' Each pulled name found in the backup folder is deleted through the Command by
                ' name. The other handlers call Delete() with no argument instead.
                For Each archivo In Command.Pull(rutaActual)
                    If File.Exists(Path.Combine(rutaActual, backupFolderName, archivo)) Then
                        MostrarProgreso(String.Format("Borrando archivo {0}", archivo))
                        Command.Delete(archivo)
                    End If
                Next

                ' Removes the local request file so the next sync creates it afresh.
                If File.Exists(fullFileSincro) Then
                    My.Computer.FileSystem.DeleteFile(fullFileSincro)
                End If

            End If

        Catch ex As Exception
            btnSincronizar.Text = "Sincronizar"
            ShowError(ex)
        Finally
            MostrarProgreso(String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' First looks for files already available. Only when the first pull returns none does it call
    ''' Delete(), push an empty exportar.txt and wait a fixed five seconds before pulling again. The
    ''' results are then saved as in btnBackup_Click, but without the backup-folder existence check.
    ''' If the second pull also returns nothing, the handler ends without a message.
    ''' </summary>
    Private Sub btnExtraer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExtraer.Click
        Try

            MostrarProgreso("Recuperando archivos anteriores")
            Dim lResultado = Command.Pull(rutaActual)

            If lResultado.Length = 0 Then
                MostrarProgreso("Borrando archivos anteriores")
                Command.Delete()
                MostrarProgreso("Solicitando extracción de ventas")

                If Not File.Exists(fullFileVentas) Then
                    File.WriteAllText(fullFileVentas, String.Empty)
                End If

                Command.Push(fullFileVentas, fileVentas)

                MostrarProgreso("Obteniendo archivos de venta (5)")
                ' Blocks the UI thread for five seconds. The label set just above was already
                ' painted by the DoEvents in MostrarProgreso.
                System.Threading.Thread.Sleep(5000)
                MostrarProgreso("Obteniendo archivos de venta")
                lResultado = Command.Pull(rutaActual)
            End If


            If lResultado.Length > 0 Then
                Try
                    If lResultado.Length = 1 Then
                        ' busco el archivo
                        Using dlgGuardarArchivoBasePC As New SaveFileDialog()
                            dlgGuardarArchivoBasePC.Filter = "Text |*.txt"
                            dlgGuardarArchivoBasePC.Title = "Guardar ventas"
                            dlgGuardarArchivoBasePC.DefaultExt = ".txt"
                            dlgGuardarArchivoBasePC.FileName = lResultado(0)

                            Dim dlgResult As DialogResult = dlgGuardarArchivoBasePC.ShowDialog()
                            If dlgResult = Windows.Forms.DialogResult.OK Then
                                If dlgGuardarArchivoBasePC.FileName <> String.Empty Then
                                    File.Copy(Path.Combine(rutaActual, backupFolderName, lResultado(0)), dlgGuardarArchivoBasePC.FileName)
                                End If
                            End If
                        End Using

                    Else
                        Using dlgGuardarRuta As New FolderBrowserDialog()
                            Dim dlgResult As DialogResult = dlgGuardarRuta.ShowDialog()
                            If dlgResult = Windows.Forms.DialogResult.OK Then
                                If dlgGuardarRuta.SelectedPath <> String.Empty Then
                                    For Each archivo In lResultado
                                        File.Copy(Path.Combine(rutaActual, backupFolderName, archivo), Path.Combine(dlgGuardarRuta.SelectedPath, archivo))
                                    Next
                                End If
                            End If
                        End Using
                    End If
                    ' Runs whether the user saved or cancelled. It is skipped when a copy throws,
                    ' because control jumps to the Catch.
                    Command.Delete()


                Catch ex As Exception
                    ShowError(ex)
                End Try
                btnExtraer.Text = "Ventas Guardadas"
            End If

        Catch ex As Exception
            ShowError(ex)
        Finally
            MostrarProgreso(String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Treats a non-blank ConnectedDevices() result as a connected device and shows that text as
    ''' its name. It pushes an empty backup.txt, waits five seconds, pulls into rutaActual, deletes
    ''' the local request file and calls Delete(). Only after all that does it enable the device
    ''' buttons. A blank result resets the labels and disables those buttons.
    ''' </summary>
    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
        Try
            Me.Cursor = Windows.Forms.Cursors.WaitCursor

            MostrarProgreso("Obteniendo nombre de dispositivo")

            Dim strResult As String
            strResult = Command.ConnectedDevices()
            Dim DefaultColor As Color

            If strResult.Trim() <> String.Empty Then
                btnConnect.Text = "Verificando..."
                btnConnect.Enabled = False
                lblDispositivo.Text = strResult
                lblDispositivo.ForeColor = System.Drawing.Color.Blue
                ' Repaints the disabled button and the device label before the blocking push and
                ' sleep.
                System.Windows.Forms.Application.DoEvents()

                MostrarProgreso("Solicitar backup")
                If Not File.Exists(fullFileBackup) Then
                    File.WriteAllText(fullFileBackup, String.Empty)
                End If

                Command.Push(fullFileBackup, fileBackup)

                MostrarProgreso("Recuperando backups (5)")
                System.Threading.Thread.Sleep(5000)

                MostrarProgreso("Recuperando backups")
                Command.Pull(rutaActual)
                File.Delete(fullFileBackup)

                MostrarProgreso("Borrando backups del dispositivo")
                Command.Delete()

                btnConnect.Text = "Conectado!"
                btnConnect.ForeColor = Green


                btnDesconectar.Enabled = True
                btnSincronizar.Enabled = True
                btnBackup.Enabled = True
                btnExtraer.Enabled = True
                btnLimpiar.Enabled = True


                ' Jumps to Finally, skipping the not-connected reset below.
                Exit Try
            End If

            btnConnect.Text = "Verificar conexión"
            btnConnect.ForeColor = DefaultColor
            lblDispositivo.ForeColor = DefaultColor
            lblDispositivo.Text = "Dispositivo no conectado"

            btnDesconectar.Enabled = False
            btnSincronizar.Enabled = False
            btnBackup.Enabled = False
            btnExtraer.Enabled = False
            btnLimpiar.Enabled = False
        Catch ex As Exception
            ShowError(ex)
        Finally
            ' This caption survives only if an exception hit between "Verificando..." and
            ' "Conectado!", so it goes back to the idle text. The button is re-enabled on every
            ' path.
            If btnConnect.Text = "Verificando..." Then
                btnConnect.Text = "Verificar conexión"
            End If
            btnConnect.Enabled = True
            MostrarProgreso(String.Empty)
            Me.Cursor = Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Disconnects and returns the form to its not-connected state. Unlike the blank-device path in
    ''' btnConnect_Click, it also restores the extract caption. If Disconnect throws, none of the
    ''' controls change.
    ''' </summary>
    Private Sub btnDesconectar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDesconectar.Click
        Dim DefaultColor As Color
        Try
            Command.Disconnect()
            btnDesconectar.Enabled = False

            btnConnect.Text = "Verificar conexión"
            btnConnect.ForeColor = DefaultColor
            lblDispositivo.ForeColor = DefaultColor
            lblDispositivo.Text = "Dispositivo no conectado"

            btnDesconectar.Enabled = False
            btnSincronizar.Enabled = False
            btnBackup.Enabled = False
            btnExtraer.Text = "Extraer Ventas"
            btnExtraer.Enabled = False
            btnLimpiar.Enabled = False
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Cerrar()
    End Sub

    ''' <summary>
    ''' Only a CommandTypes value builds a new Command, which gets this form as its progress sink.
    ''' Any other SelectedValue leaves the previous Command in place. If creation fails, Command is
    ''' cleared, and every device button then raises the not-initialised error until a method is
    ''' picked successfully.
    ''' </summary>
    Private Sub cmbMetodoConexion_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbMetodoConexion.SelectedValueChanged
        Try
            If cmbMetodoConexion.SelectedValue IsNot Nothing AndAlso TypeOf cmbMetodoConexion.SelectedValue Is CommandTypes Then
                Me.Command = CommandFactory.Create(CType(cmbMetodoConexion.SelectedValue, CommandTypes))
                Me.Command.MostrarProgreso = Me
            End If
        Catch ex As Exception
            ShowError(ex)
            Me.Command = Nothing
        End Try
    End Sub

    Private Sub Cerrar()
        System.Windows.Forms.Application.Exit()
    End Sub

#End Region

#Region "IMostrarProceso"

    ''' <summary>
    ''' Three progress levels, each shown in its own label on this form.
    ''' </summary>
    Friend Interface IMostrarProceso
        Sub MostrarProgreso(ByVal mensaje As String)
        Sub MostrarProgresoSecundario(ByVal mensaje As String)
        Sub MostrarProgresoTerciario(ByVal mensaje As String)
    End Interface

    ''' <summary>
    ''' DoEvents makes each label change visible during the long synchronous handlers. It also lets
    ''' queued clicks run inside them, which the btnSincronizar_Click caption check depends on.
    ''' </summary>
    Private Sub MostrarProgreso(ByVal mensaje As String) Implements IMostrarProceso.MostrarProgreso
        lblProgreso.Text = mensaje
        System.Windows.Forms.Application.DoEvents()
    End Sub
    Private Sub MostrarProgresoSecundario(ByVal mensaje As String) Implements IMostrarProceso.MostrarProgresoSecundario
        lblProgreso2.Text = mensaje
        System.Windows.Forms.Application.DoEvents()
    End Sub
    Private Sub MostrarProgresoTerciario(ByVal mensaje As String) Implements IMostrarProceso.MostrarProgresoTerciario
        lblProgreso3.Text = mensaje
        System.Windows.Forms.Application.DoEvents()
    End Sub

#End Region

#Region "otros"

    ''' <summary>
    ''' Forgets every loaded CSV and returns the load captions to their idle texts in the ambient
    ''' colour. It then disables btnSincronizar. It is called once a sync has pushed its files.
    ''' </summary>
    Private Sub resetear_botones()
        btnRuta.Text = "Cargar Rutas"
        Dim DefaultColor As Color
        btnRuta.ForeColor = DefaultColor

        btnCliente.Text = "Cargar Clientes"
        btnCliente.ForeColor = DefaultColor

        btnProducto.Text = "Cargar Productos"
        btnProducto.ForeColor = DefaultColor

        btnHistorico.Text = "Cargar Historico"
        btnHistorico.ForeColor = DefaultColor

        btnRubros.Text = "Cargar Rubros"
        btnRubros.ForeColor = DefaultColor

        btnConfiguraciones.Text = "Cargar Configuraciones"
        btnConfiguraciones.ForeColor = DefaultColor

        _fileCliente = String.Empty
        _fileProducto = String.Empty
        _fileHistorico = String.Empty
        _fileRuta = String.Empty
        _fileRubro = String.Empty
        _fileConfiguracion = String.Empty

        btnSincronizar.Text = "Sincronizar"
        btnSincronizar.Enabled = False
    End Sub

#End Region

#Region "ayudantes"

    ''' <summary>
    ''' An ISyncException supplies its own MessageIcon. Any other exception shows its message with
    ''' the Information icon through the overload below.
    ''' </summary>
    Private Sub ShowError(ByVal ex As Exception)
        If TypeOf ex Is Exceptions.ISyncException Then
            ShowError(ex.Message, CType(ex, ISyncException).MessageIcon)
        Else
            ShowError(ex.Message)
        End If
    End Sub

    Private Sub ShowError(ByVal message As String)
        ShowError(message, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Every error and notice uses the form's current title as the box caption.
    ''' </summary>
    Private Sub ShowError(ByVal message As String, ByVal icon As MessageBoxIcon)
        MessageBox.Show(message, Me.Text, MessageBoxButtons.OK, icon)
    End Sub

#End Region

End Class

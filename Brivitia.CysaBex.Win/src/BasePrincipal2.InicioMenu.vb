' Builds the application's main window and its ribbon menu from the current user's permitted
' functions. The constructor runs three gates in order: a server choice dialog, an update check,
' and a login. Only a successful login calls InitializeComponent, and the outcome is kept in _ok
' so OnLoad can skip setup when the gates failed. OnLoad sets cultures, fills the status labels
' and builds the ribbon. The ribbon step matches data rows to tabs and tools already in utmMenu by
' key, tags them with their row, and prunes every untagged tool and any group or tab left empty;
' progress bar helpers close the file.
Option Explicit On
Option Strict On

Imports Infragistics.Win.UltraWinToolbars
Imports Brivitia.Ayudantes

Partial Public Class BasePrincipal2
    Inherits System.Windows.Forms.Form

    Protected Friend WithEvents stsPrincipal As System.Windows.Forms.StatusStrip

    ' Vars Menu
    Private rigroup As Infragistics.Win.UltraWinToolbars.RibbonGroup
    Private rButton As Infragistics.Win.UltraWinToolbars.ButtonTool

    Enum TipoDeHerramienta
        Button
    End Enum

    ''' <summary>
    ''' Records whether the constructor's gates passed. It is read by OnLoad, because a failed gate
    ''' leaves InitializeComponent uncalled and the controls absent.
    ''' </summary>
    Private _ok As Boolean = True
    Public Sub New()
        MyBase.New()
        ' Under a designer host the server, update and login dialogs are all skipped.
        If Not Me.GetService(GetType(System.ComponentModel.Design.IDesignerHost)) Is Nothing Then Exit Sub

        Dim fs As New Brivitia.CysaBex.Win.Servidores
        If fs.ShowDialog <> Windows.Forms.DialogResult.OK Then
            MessageBox.Show("No existen servidores para conectarse.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            _ok = False
            Exit Sub
        End If

        ' A False result means either an update was started or an error was reported, so the form
        ' stops before login.
        If Actualiza() = False Then
            _ok = False
            Exit Sub
        End If

        Dim fl As Brivitia.Win.BaseLogin = GetLogin()
        If fl.ShowDialog() = Windows.Forms.DialogResult.OK Then
            InitializeComponent()
            _ok = True

            ' Keeps the credentials typed at login in Common for use elsewhere; they come from the
            ' dialog's text boxes, not from the login's result.
            Common.usuario = fl.txtUsuario.Text
            Common.pwd = fl.txtPwd.Text
        Else
            _ok = False
        End If
    End Sub

    ''' <summary>
    ''' Returns True to let startup continue and False to stop it. No network, or a flag file
    ''' holding False, returns True without contacting the server.
    ''' </summary>
    Public Function Actualiza() As Boolean

        Try

            Dim miConfig As Boolean = False

            If Not My.Computer.Network.IsAvailable Then Return True

            ' The flag file decides whether to check versions. When it is missing, it is created
            ' holding False and this run checks anyway, so later runs skip the check until the
            ' file is set to True. Text that Boolean.Parse rejects throws and ends in the Catch,
            ' returning False.
            Dim path As String = Application.StartupPath & "\ActualizaVersion.sin"
            If IO.File.Exists(path) Then
                miConfig = Boolean.Parse(My.Computer.FileSystem.ReadAllText(path))
            Else
                My.Computer.FileSystem.WriteAllText(path, "False", False)
                miConfig = True
            End If
            'Obtengo las variables necesarias para que me compruebe la versión
            If Not miConfig Then Return True

            'Si hay actualizacion pero no existe el Actualizador 
            If Not IO.File.Exists(Application.StartupPath & "\Actualizador.exe") Then
                ' Both updater files must sit beside the executable before a check; a missing file
                ' is reported through the Catch below.
                Throw New Exception("Falta el archivo Actualizador.exe, contactese con sistemas.")
            End If
            If Not IO.File.Exists(Application.StartupPath & "\Actualizador.exe.config") Then
                Throw New Exception("Falta el archivo Actualizador.exe.config, contactese con sistemas.")
            End If

            Dim appName As String = My.Application.Info.CompanyName
            Dim moduleName As String = My.Application.Info.ProductName
            Dim starupPath As String = Application.StartupPath
            Dim modulePath As String = Application.ExecutablePath
            Dim infoN As String = "appName= " & appName & " - moduleName = " & moduleName & " - starupPath = " & starupPath & " - modulePath = " & modulePath

            My.Application.Log.WriteEntry(infoN, TraceEventType.Information, 23)
            Dim url As String = "http://" & Conexiones.ServidorWS & "/Sinergia/WSActualizador.asmx"

            My.Application.Log.WriteEntry(url, TraceEventType.Information, 24)

            ' True from CheckVersion makes this method return False, so the constructor ends with
            ' _ok False.
            If Actualizador.Common.CheckVersion(appName, moduleName, starupPath, modulePath, url) = True Then
                Return False
            End If

        Catch ex As Exception
            ' Any failure shows its message plus a restart notice and returns False, which blocks
            ' login.
            MessageBox.Show(ex.Message, " E R R O R ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            MessageBox.Show("Tiene que reiniciar la aplicación", "A V I S O", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try


        Return True

    End Function

    ''' <summary>
    ''' Overridable so a derived form can supply its own login dialog; the constructor shows
    ''' whatever this returns.
    ''' </summary>
    Public Overridable Function GetLogin() As Brivitia.Win.BaseLogin
        Return New Brivitia.Win.BaseLogin("´ACTUALIZAR CYSABEX´")
    End Function

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try

            If Not Me.GetService(GetType(System.ComponentModel.Design.IDesignerHost)) Is Nothing Then Exit Sub
            If Not _ok Then Exit Sub

            ' Invariant culture governs number and date formatting on this thread, while es-AR is
            ' used only for UI resources.
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture
            System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("es-AR")

            ' These reads depend on the current user and branch already being set; a null here
            ' lands in the Catch and the ribbon is not built.
            tssUsuario.Text = Brivitia.Entidades.Usuario.Actual.Nombre.ToUpper
            tssEmpresa.Text = Publicos.NombreEmpresa.ToUpper
            tssSucursal.Text = Brivitia.Entidades.Usuario.Actual.Sucursal.Nombre.ToUpper
            tssVersion.Text = My.Application.Info.Version.ToString

            CrearMenuToolbar()


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        MyBase.OnClosing(e)
        ' The second button, No, is the default, and answering No cancels the close.
        If MessageBox.Show("Desea cerrar la aplicacion?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            e.Cancel = False
        Else
            e.Cancel = True
        End If

    End Sub

    Private Sub CargarArchivoMenu()
        Me.utmMenu.LoadComponentSettings()
    End Sub

    Private Sub CrearMenuToolbar()
        _usuarios = New Brivitia.Reglas.Usuarios
        ' Nothing as the last argument fetches the first level of functions; CrearRibbonsGroups
        ' later passes a tab's key to get that tab's children.
        Dim dt As DataTable = _usuarios.ObtenerFunciones(Brivitia.Entidades.Usuario.Actual.Nombre, Brivitia.Entidades.Usuario.Actual.Sucursal.Id, Nothing)

        For Each dr As DataRow In dt.Rows
            If Boolean.Parse(dr(usrEsMenu).ToString) Then

                ' Only tabs already in utmMenu are used. A row whose id matches no tab key is
                ' skipped, and no tab is created for it.
                rTab = CrearUnRibbonTab(dr)
                If rTab Is Nothing Then Continue For

                CrearRibbonsGroups(dr, rTab)
            End If
        Next
        ' The click handler is attached once the tools exist.
        AddHandler utmMenu.ToolClick, AddressOf utmMenu_ToolClick

        ' Pruning runs last, because Tag is set only for tools matched to a row during the build
        ' above.
        InhabilitoToolsNoUsadas()
    End Sub

    ''' <summary>
    ''' Tools never tagged with a row are hidden, except btnSalir. Every hidden tool, including one
    ''' whose row said not visible, is then removed from all groups. Empty groups and tabs are
    ''' dropped afterwards. The ToList copies let items be removed without altering the collection
    ''' being enumerated.
    ''' </summary>
    Private Sub InhabilitoToolsNoUsadas()
        ' inhabilito Tools no usadas
        For Each tlb As ToolBase In utmMenu.Tools
            If tlb.Key = "btnSalir" Then Continue For
            If tlb.SharedPropsInternal.Tag Is Nothing Then tlb.SharedPropsInternal.Visible = False
        Next

        ' Si esta no visible es borrada
        For Each tl As ToolBase In utmMenu.Tools
            If Not tl.SharedPropsInternal.Visible Then
                For Each rt As RibbonTab In utmMenu.Ribbon.Tabs
                    For Each rg As RibbonGroup In rt.Groups
                        For Each t As ToolBase In CType(rg.Tools, IEnumerable).Cast(Of ToolBase)().ToList()
                            If t.Key = tl.Key Then rg.Tools.Remove(t)
                        Next
                    Next
                Next
            End If
        Next

        ' Borro grupos sin herramientas
        For Each rt As RibbonTab In utmMenu.Ribbon.Tabs
            For Each rg As RibbonGroup In CType(rt.Groups, IEnumerable).Cast(Of RibbonGroup)().ToList()
                If rg.Tools.Count = 0 Then rt.Groups.Remove(rg)
            Next
        Next

        ' Borro pestañas sin grupos
        For Each rt As RibbonTab In CType(utmMenu.Ribbon.Tabs, IEnumerable).Cast(Of RibbonTab)().ToList()
            If rt.Groups.Count = 0 Then utmMenu.Ribbon.Tabs.Remove(rt)
        Next

    End Sub

    Private Sub CrearRibbonsGroups(ByVal drP As DataRow, ByVal padre As RibbonTab)

        Dim dt As DataTable
        ' The tab's key is used as the parent id, so children are looked up per matched tab.
        dt = _usuarios.ObtenerFunciones(Brivitia.Entidades.Usuario.Actual.Nombre, Brivitia.Entidades.Usuario.Actual.Sucursal.Id, padre.Key)
        For Each dr As DataRow In dt.Rows
            If Boolean.Parse(dr(usrEsMenu).ToString) Then
                ' A row whose key no designer tool holds gets a button of its own.
                If CrearTool(dr, TipoDeHerramienta.Button, rigroup) Is Nothing Then CrearItemMenuHijo(padre, dr)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Makes a large ribbon button keyed by the row's id and puts it in a new group of its own with
    ''' the same key. The button is registered in utmMenu.Tools before it is placed in the group.
    ''' </summary>
    Private Function CrearItemMenuHijo(ByVal padre As RibbonTab, ByVal dr As DataRow) As ToolBase

        mnuMenuT = New Infragistics.Win.UltraWinToolbars.ButtonTool(dr(usrId).ToString)
        mnuMenuT.SharedProps.Caption = dr(usrNombre).ToString
        mnuMenuT.SharedProps.Enabled = Boolean.Parse(dr(usrEnabled).ToString)
        mnuMenuT.SharedProps.Visible = Boolean.Parse(dr(usrVisible).ToString)
        mnuMenuT.SharedProps.ToolTipText = dr(usrDescripcion).ToString
        ' The row kept in Tag marks the tool as used, so pruning keeps it, and it carries the
        ' row's data with the tool.
        mnuMenuT.SharedProps.Tag = dr
        mnuMenuT.SharedProps.AppearancesSmall.Appearance.Image = GetImagen(dr)
        mnuMenuT.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        Dim grupoNuevo As New Infragistics.Win.UltraWinToolbars.RibbonGroup(dr(usrId).ToString)

        ' Añadir todas las tools
        utmMenu.Tools.Add(mnuMenuT)
        grupoNuevo.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {mnuMenuT})
        padre.Groups.Add(grupoNuevo)
        Return mnuMenuT

    End Function

    ''' <summary>
    ''' Looks up an existing tool whose key equals the row's id and applies the row's enabled,
    ''' visible and tooltip values to it. It returns Nothing when no key matches, and the last match
    ''' if several do.
    ''' </summary>
    Private Function CrearTool(ByVal dr As DataRow, ByVal tipo As TipoDeHerramienta, ByVal grupo As RibbonGroup) As ToolBase
        Dim result As ToolBase = Nothing

        For Each tl As ToolBase In CType(utmMenu.Tools, IEnumerable).Cast(Of ToolBase)().Where(Function(tlb As ToolBase) (tlb.Key = dr(usrId).ToString))
            result = tl
        Next

        If result IsNot Nothing Then
            result.SharedPropsInternal.Enabled = Boolean.Parse(dr(usrEnabled).ToString)
            result.SharedPropsInternal.Visible = Boolean.Parse(dr(usrVisible).ToString)
            result.SharedPropsInternal.ToolTipText = dr(usrDescripcion).ToString
            result.SharedPropsInternal.Tag = dr
        End If

        Return result
    End Function

    ''' <summary>
    ''' Looks up a group in the given tab by key "group" plus the row's id, for example "group12"
    ''' for id 12, and sets its visibility from the row. It returns Nothing when there is no match.
    ''' </summary>
    Private Function CrearUnGroup(ByVal dr As DataRow, ByVal padre As RibbonTab) As RibbonGroup

        Dim clave As String = "group" & dr(usrId).ToString
        rGroup = Nothing

        For Each ri As RibbonGroup In CType(padre.Groups, IEnumerable).Cast(Of RibbonGroup)().Where(Function(tlb As RibbonGroup) (tlb.Key = clave))
            rGroup = ri
        Next
        If rGroup IsNot Nothing Then
            rGroup.Visible = Boolean.Parse(dr(usrVisible).ToString)
        End If

        Return rGroup
    End Function

    ''' <summary>
    ''' Same lookup against the ribbon's tabs, using the bare row id as key; the shared rTab field
    ''' holds the result.
    ''' </summary>
    Private Function CrearUnRibbonTab(ByVal dr As DataRow) As RibbonTab
        rTab = Nothing

        For Each ri As RibbonTab In CType(utmMenu.Ribbon.Tabs, IEnumerable).Cast(Of RibbonTab)().Where(Function(tlb As RibbonTab) (tlb.Key = dr(usrId).ToString))
            rTab = ri
        Next
        If rTab IsNot Nothing Then
            rTab.Visible = Boolean.Parse(dr(usrVisible).ToString)
        End If

        Return rTab
    End Function

    Private Function GetImagen(ByVal dr As DataRow) As Bitmap
        ' Icono holds image bytes decoded through a MemoryStream; a null value gives a button
        ' without an image.
        If Not dr.IsNull("Icono") And dr("Icono") IsNot DBNull.Value Then
            Dim arrImage() As Byte = CType(dr("Icono"), Byte())
            Dim ms As New System.IO.MemoryStream(arrImage)
            Return New Bitmap(ms)
        Else
            Return Nothing
        End If
    End Function

    Public Sub BarraProgresoSetearValor(ByVal valor As Integer)
        ' The value must lie between the Minimum and Maximum set in BarraProgresoComenzar, or the
        ' progress bar rejects it.
        tspProgreso.Value = valor
    End Sub

    Public Sub BarraProgresoTerminar()
        ' Fills the bar before hiding it, so it shows complete until it disappears.
        tspProgreso.Value = tspProgreso.Maximum
        tspProgreso.Visible = False
    End Sub

    Public Sub BarraProgresoComenzar(ByVal minimo As Integer, ByVal maximo As Integer)
        tspProgreso.Visible = True
        tspProgreso.Minimum = minimo
        tspProgreso.Maximum = maximo
    End Sub

End Class

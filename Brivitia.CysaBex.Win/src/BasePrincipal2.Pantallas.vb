' Opens screens on demand from menu items, toolbar buttons and Infragistics toolbar tools, each
' carrying a DataRow in its Tag. CargaAssembly takes the file and screen columns from that row and
' builds the type name. It finds the assembly beside the startup folder. LevantaPantalla creates
' the type by reflection: an IComandoMenu is run with this form and the row's id, and any other
' object is shown as an MDI child.
Partial Public Class BasePrincipal2
    Inherits Form

    ''' <summary>
    ''' Determina la existencia del archivo a cargar y si es un archivo ejecutable o una libreria devuelve el archivo encontrado.
    ''' </summary>
    ''' <param name="clase">Clase (o libreria) a buscar</param>
    ''' <returns>Archivo a cargar.</returns>
    Private Function GetNombreAssembly(ByVal clase As String) As String
        ' If "Ventas.exe" exists beside the program it is used; otherwise the path for
        ' "Ventas.dll" is returned without checking that it exists, so a missing file only fails
        ' when it is loaded.
        Dim AsmFile As String = Application.StartupPath + "\" + clase
        Dim AsmName As String
        If System.IO.File.Exists(AsmFile + ".exe") Then
            AsmName = AsmFile + ".exe"
        Else
            AsmName = AsmFile + ".dll"
        End If
        Return AsmName
    End Function
    Private Sub About(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As BaseAbout = New BaseAbout
        f.MdiParent = Me
        f.Show()
    End Sub
    Private Sub Salir(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub
    Public Sub CargaPantallas(ByVal sender As Object, ByVal e As EventArgs)

        Dim opcionMenu As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)

        CargaAssembly(DirectCast(opcionMenu.Tag, DataRow))

    End Sub
    Public Sub CargaPantallasBoton(ByVal sender As Object, ByVal e As EventArgs)

        Dim opcionMenu As ToolStripButton = DirectCast(sender, ToolStripButton)

        CargaAssembly(DirectCast(opcionMenu.Tag, DataRow))

    End Sub
    Private Sub CargaAssembly(ByVal dr As DataRow)

        ' Both the file and the screen column must be non-empty, or the click does nothing.
        If Not String.IsNullOrEmpty(dr(usrArchivo).ToString) And Not String.IsNullOrEmpty(dr(usrPantalla).ToString) Then

            ' A file of "Ventas" and a screen of "Clientes" give the type "Ventas.Clientes", so
            ' the screen's full type name must begin with the assembly file name.
            Dim PantallaLevantar As String = dr(usrArchivo).ToString + "." + dr(usrPantalla).ToString
            Dim file As String = GetNombreAssembly(dr(usrArchivo).ToString)

            LevantaPantalla(file, PantallaLevantar, dr(usrId).ToString)

        End If

    End Sub
    Private Sub LevantaPantalla(ByVal assemblyFile As String, ByVal typeName As String, ByVal idFuncion As String)
        Try
            ' The Finally block restores the cursor even when loading fails.
            Cursor.Current = Cursors.WaitCursor
            Dim pantalla As Object = Activator.CreateInstanceFrom(assemblyFile, typeName).Unwrap
            ' A menu command runs with this window, as the framework's main window runs it.
            If TypeOf pantalla Is IComandoMenu Then
                DirectCast(pantalla, IComandoMenu).Ejecutar(Me, idFuncion)
                Return
            End If
            ' An object that is neither a menu command nor a Form makes this cast throw, and the
            ' Catch shows the message.
            Dim f As Form = DirectCast(pantalla, Form)
            f.MdiParent = Me
            f.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub utmMenu_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Try

            Dim opcionMenu As Infragistics.Win.UltraWinToolbars.ToolBase = e.Tool

            ' Only the "btnSalir" key closes the window; every other tool is expected to hold its
            ' DataRow in SharedProps.Tag.
            Select Case opcionMenu.Key
                Case "btnSalir"
                    Me.Close()
                Case Else
                    CargaAssembly(DirectCast(opcionMenu.SharedProps.Tag, DataRow))
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

End Class

''' <summary>
''' The program's start as My.MyApplication makes it (the framework's main window): server list, update check off,
''' login of the shipped user, then the menu rows of database/SiCAP.sql in the maximized window; an entry opens its screen
''' as MDI child.
''' </summary>
<Collection("sicap_win")>
Public Class InicioTests

    <Fact>
    Public Sub ElUsuarioEntregadoEntraYVeElMenu()
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim login = Application.OpenForms.OfType(Of Brivitia.Win.BaseLogin)().FirstOrDefault()
                                   If login Is Nothing Then Return
                                   timer.Stop()
                                   login.txtUsuario.Text = "admin"
                                   login.txtPwd.Text = "admin"
                                   login.AcceptButton.PerformClick()
                               End Sub
        timer.Start()

        Using d As New Dialogos(), principal As New Brivitia.Win.BasePrincipal()
            ' The state the window opens in (under Xvfb there is no window manager to maximize it).
            Assert.Equal(FormWindowState.Maximized, principal.WindowState)
            principal.Show()
            Application.DoEvents()

            Assert.Equal("admin", Brivitia.Entidades.Usuario.Actual.Id)
            Assert.Equal({"Vehiculos", "Personas", "Tarjetas", "Documentacion", "Expensas", "Infracciones", "Canchas", "Datos"},
                         principal.MainMenuStrip.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Name).ToArray())
            Dim datos = CType(principal.MainMenuStrip.Items(7), ToolStripMenuItem)
            Dim parametros = datos.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Name = "ParametrosDelUsuario")
            parametros.PerformClick()
            Application.DoEvents()

            Assert.IsType(Of Brivitia.SiCAP.Win.ParametrosDelUsuario)(Assert.Single(principal.MdiChildren))
            Assert.Empty(d.Mensajes)
        End Using
    End Sub

    ''' <summary>
    ''' Every menu row opens its screen without an error message.
    ''' </summary>
    <Fact>
    Public Sub CadaEntradaDelMenuAbreSuPantalla()
        Dim filas = SqlPrueba.Consultar("SELECT Id, Pantalla FROM Funciones WHERE Archivo = 'Brivitia.SiCAP.Win' ORDER BY Posicion")
        Dim fallas As New List(Of String)
        For Each fila As DataRow In filas.Rows
            Dim pantalla As String = fila("Pantalla").ToString()
            Using d As New Dialogos()
                Try
                    Dim f = PantallaMenu.Abrir(Of Form)(pantalla)
                    For i = 1 To 5
                        Application.DoEvents()
                        Threading.Thread.Sleep(10)
                    Next
                    f.Close()
                    f.Dispose()
                Catch ex As Exception
                    fallas.Add(pantalla & ": " & If(ex.InnerException, ex).Message)
                End Try
                Application.DoEvents()
                If d.Mensajes.Count > 0 Then fallas.Add(pantalla & ": " & String.Join(" | ", d.Mensajes))
            End Using
        Next
        Assert.True(fallas.Count = 0, String.Join(Environment.NewLine, fallas))
    End Sub

End Class

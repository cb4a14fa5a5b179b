''' <summary>
''' Drives the program's start as a user would: a login dialog filled with the shipped admin
''' credentials, then the main window's menu. The CuandoAparezca handler is registered before
''' BasePrincipal is created and shown, so a login dialog raised during either step is filled and
''' accepted. The test then expects exactly three top menus in a fixed order and three Logistica
''' entries named after their screens. Clicking the second entry must open RutasABM as the only MDI
''' child.
''' </summary>
<Collection("brasavel_win")>
Public Class InicioTests

    <Fact>
    Public Sub ElUsuarioEntregadoEntraVeElMenuYAbreRutas()
        CuandoAparezca(Of Brivitia.Win.BaseLogin)(Sub(login)
                                                      login.txtUsuario.Text = "admin"
                                                      login.txtPwd.Text = "admin"
                                                      login.AcceptButton.PerformClick()
                                                  End Sub)
        Using principal As New Brivitia.Win.BasePrincipal()
            principal.Show()
            Application.DoEvents()

            Assert.Equal({"mnuLogistica", "mnuAdministracion", "mnuConfiguracion"},
                         principal.MainMenuStrip.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Name).ToArray())
            Dim logistica = CType(principal.MainMenuStrip.Items(0), ToolStripMenuItem)
            Assert.Equal({"BrasaVel.Interfase", "BrasaVel.RutasABM", "BrasaVel.SolicitarCAE"},
                         logistica.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Name).ToArray())
            logistica.DropDownItems(1).PerformClick()
            Application.DoEvents()
            Assert.Equal("RutasABM", Assert.Single(principal.MdiChildren).GetType().Name)
        End Using
    End Sub

End Class

''' <summary>
''' The program's start as My.MyApplication makes it (the framework's main window): server list, update check off,
''' login of the shipped user, then the menu rows of database/Dominios.sql; an entry opens its screen as MDI child.
''' </summary>
<Collection("dominios_win")>
Public Class InicioTests

    <Fact>
    Public Sub ElUsuarioEntregadoEntraYVeElMenuDeDominios()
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

        Using principal As New Brivitia.Win.BasePrincipal()
            principal.Show()
            Application.DoEvents()

            Assert.Equal("admin", Brivitia.Entidades.Usuario.Actual.Id)
            Assert.Equal({"mnuVehiculos", "mnuCuentas", "mnuMultas", "mnuAdministracion"},
                         principal.MainMenuStrip.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Name).ToArray())
            Dim administracion = CType(principal.MainMenuStrip.Items(3), ToolStripMenuItem)
            Assert.Equal("Dominios.MunicipiosABM", administracion.DropDownItems(0).Name)
            administracion.DropDownItems(0).PerformClick()
            Application.DoEvents()

            Assert.Equal("MunicipiosABM", Assert.Single(principal.MdiChildren).GetType().Name)
        End Using
    End Sub

End Class

Imports Brivitia.SiClub.Win

''' <summary>
''' The program's start as My.MyApplication makes it: server list, update check off, login of the shipped user, then
''' the menu rows of database/SiClub.sql; an entry opens its screen as MDI child.
''' </summary>
<Collection("siclub_win")>
Public Class InicioTests

    <Fact>
    Public Sub ElUsuarioEntregadoEntraYVeElMenuDelClub()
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

        Using principal As New Principal()
            principal.Show()
            Application.DoEvents()

            Assert.Equal("admin", Brivitia.Entidades.Usuario.Actual.Id)
            Assert.Equal({"mnuSocios", "mnuCanchas", "mnuGolf", "mnuCuotas", "mnuInformes"},
                         principal.MainMenuStrip.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Name).ToArray())
            Dim socios = CType(principal.MainMenuStrip.Items(0), ToolStripMenuItem)
            Assert.Equal("SiClub.SociosABM", socios.DropDownItems(0).Name)
            socios.DropDownItems(0).PerformClick()
            Application.DoEvents()

            Assert.IsType(Of SociosABM)(Assert.Single(principal.MdiChildren))
        End Using
    End Sub

End Class

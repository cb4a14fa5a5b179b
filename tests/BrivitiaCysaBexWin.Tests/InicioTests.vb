Imports Brivitia.CysaBex.Win

''' <summary>
''' The program's start as My.MyApplication makes it: server list, update check off, login of the shipped user through
''' BasePrincipal2's chain, then the menu rows of database/CysaBex.sql; an entry opens its screen as MDI child.
''' </summary>
<Collection("cysabexwin_win")>
Public Class InicioTests

    <Fact>
    Public Sub ElUsuarioEntregadoEntraYUnaFilaDelMenuAbreSuPantalla()
        EntrarAlPedirLogin()

        Using mensajes As New Mensajes(), principal As New BasePrincipal2()
            principal.Show()
            Application.DoEvents()

            Assert.Equal("admin", Brivitia.Ayudantes.Common.usuario)
            ' The toolbar stand-in shows the ribbon as a menu bar in the main window's top dock area.
            Dim menu = Barras(principal).OfType(Of MenuStrip)().Single()
            Dim configuracion = menu.Items.OfType(Of ToolStripMenuItem)().Single(Function(i) i.Text = "Configuración")
            Dim fila = configuracion.DropDownItems.OfType(Of ToolStripMenuItem)().Single(Function(i) i.Name = "CysaBex.CondicionesGananciasABM")
            Assert.Equal("Condiciones de Ganancias", fila.Text)
            fila.PerformClick()
            Application.DoEvents()

            Assert.IsType(Of CondicionesGananciasABM)(Assert.Single(principal.MdiChildren))
        End Using
    End Sub

    Private Shared Function Barras(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(h) {h}.Concat(Barras(h)))
    End Function

End Class

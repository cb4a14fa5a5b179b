Imports Brivitia.BrasaVel.Win
Imports Infragistics.Win.UltraWinGrid

<Collection("brasavel_win")>
Public Class FamiliasTests

    <Fact>
    Public Sub UnaFamiliaNuevaTomaElCodigoPropuestoYApareceEnLaLista()
        ' Family 7 comes just before the new one, and the detail is expected to propose 8.
        BaseBrasaVelWin.Ejecutar("INSERT INTO Familias (IdFamilia, NombreFamilia) VALUES (7, 'Vinos')")
        ' Dialogos is created before the screen, so it answers the confirmation shown after
        ' saving.
        Using dialogos As New Dialogos(), abm = Abrir(Of FamiliasABM)("FamiliasABM")
            Dim propuesto As String = Nothing
            ' Registered before tsbNuevo is clicked, because that click shows the detail modally
            ' and returns only once the detail closes.
            CuandoAparezca(Of FamiliasDetalle)(Sub(d)
                                                   ' Read before anything is typed, so it holds the
                                                   ' code the detail proposed.
                                                   propuesto = Ctl(Of TextBox)(d, "txtFamilia").Text
                                                   Ctl(Of TextBox)(d, "txtNombreFamilia").Text = "Cervezas"
                                                   Ctl(Of Button)(d, "btnAceptar").PerformClick()
                                               End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()

            Assert.Equal("8", propuesto)
            Assert.Contains("Se ingreso el registro.", dialogos.Mensajes)
            Assert.Equal("Cervezas", BaseBrasaVelWin.Consultar("SELECT NombreFamilia FROM Familias WHERE IdFamilia = 8").Rows(0)(0))
            ' After the detail closes, the list screen's grid must include the new family.
            Assert.Contains(Ctl(Of UltraGrid)(abm, "dgvDatos").Rows.Cast(Of UltraGridRow)(), Function(r) r.Cells("NombreFamilia").Value.ToString() = "Cervezas")
        End Using
    End Sub

    <Fact>
    Public Sub DosFamiliasSeguidasSeGrabanSinCartelDeError()
        Using dialogos As New Dialogos(), abm = Abrir(Of FamiliasABM)("FamiliasABM")
            Dim segunda As String = Nothing
            ' One detail instance saves twice: after the first Aceptar it stays open with a new
            ' code, read into segunda before the second name is typed.
            CuandoAparezca(Of FamiliasDetalle)(Sub(d)
                                                   Ctl(Of TextBox)(d, "txtNombreFamilia").Text = "Aguas"
                                                   Ctl(Of Button)(d, "btnAceptar").PerformClick()
                                                   segunda = Ctl(Of TextBox)(d, "txtFamilia").Text
                                                   Ctl(Of TextBox)(d, "txtNombreFamilia").Text = "Jugos"
                                                   Ctl(Of Button)(d, "btnAceptar").PerformClick()
                                               End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()

            ' Exactly two boxes, both success messages, so the second save raised no error.
            Assert.Equal({"Se ingreso el registro.", "Se ingreso el registro."}, dialogos.Mensajes)
            ' The second family must be stored under the code the detail proposed after the first
            ' save.
            Assert.Equal("Jugos", BaseBrasaVelWin.Consultar("SELECT NombreFamilia FROM Familias WHERE IdFamilia = " & segunda).Rows(0)(0))
        End Using
    End Sub

End Class

Imports Brivitia.SiClub.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The list/detail contract of BaseABM2 and BaseDetalle on the professions screen: a new row saved from the detail
''' shows in the list, a deleted one leaves it, and a required field left empty is refused.
''' </summary>
<Collection("siclub_win")>
Public Class ProfesionesTests

    ''' <summary>
    ''' Reads the NombreProfesion cell of each row in dgvDatos, in grid order; a cell holding
    ''' Nothing would throw at ToString.
    ''' </summary>
    Private Shared Function Filas(ByVal abm As ProfesionesABM) As List(Of String)
        Dim grilla = Ctl(Of UltraGrid)(abm, "dgvDatos")
        Return grilla.Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Cells("NombreProfesion").Value.ToString()).ToList()
    End Function

    Private Shared Sub Nueva(ByVal abm As ProfesionesABM, ByVal nombre As String, ByVal dialogos As Dialogos)
        ' The timer is started before tsbNuevo is clicked; if the detail opens modally, the click
        ' does not return until the detail closes, so the Tick handler fills it and accepts it
        ' during that wait.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim det = Application.OpenForms.OfType(Of ProfesionesDetalle)().FirstOrDefault()
                                   ' Ticks are ignored until the detail exists and is visible, so
                                   ' its controls can be found and filled.
                                   If det Is Nothing OrElse Not det.Visible Then Return
                                   timer.Stop()
                                   Ctl(Of TextBox)(det, "txtNombreProfesion").Text = nombre
                                   Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                   ' If Aceptar refuses the data and leaves the detail open, as it
                                   ' does with an empty name, the detail is closed here so the
                                   ' tsbNuevo click can return.
                                   If det.Visible Then det.Close()
                               End Sub
        timer.Start()
        Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
    End Sub

    <Fact>
    Public Sub UnaProfesionNuevaApareceEnLaListaYBorradaSeVa()
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of ProfesionesABM)("ProfesionesABM")
            Nueva(abm, "Odontólogo", dialogos)
            Assert.Contains("Odontólogo", Filas(abm))

            Dim grilla = Ctl(Of UltraGrid)(abm, "dgvDatos")
            ' ActiveRow must be the new profession before tsbBorrar is clicked, because the delete
            ' acts on that row; First throws if the name is missing.
            grilla.ActiveRow = grilla.Rows.Cast(Of UltraGridRow)().First(Function(r) r.Cells("NombreProfesion").Value.ToString() = "Odontólogo")
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbBorrar").PerformClick()
            Assert.DoesNotContain("Odontólogo", Filas(abm))
            ' Besides the grid, the table itself must no longer hold the name, so a row removed
            ' only from the list would fail this check.
            Assert.Equal(0, BaseSiClubWin.Consultar("SELECT * FROM Profesiones WHERE NombreProfesion = 'Odontólogo'").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub UnNombreVacioSeRechazaConElMensajeDeLaPantalla()
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of ProfesionesABM)("ProfesionesABM")
            Dim antes = Filas(abm).Count
            Nueva(abm, "", dialogos)
            ' A refused save must leave the row count unchanged, and a message mentioning "Nombre"
            ' must have been recorded.
            Assert.Equal(antes, Filas(abm).Count)
            Assert.Contains(dialogos.Mensajes, Function(m) m.Contains("Nombre"))
        End Using
    End Sub

End Class

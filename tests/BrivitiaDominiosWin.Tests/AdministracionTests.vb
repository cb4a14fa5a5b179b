Imports Infragistics.Win.UltraWinGrid

''' <summary>Municipalities and break reasons, as their menu entries open them.</summary>
<Collection("dominios_win")>
Public Class AdministracionTests

    <Fact>
    Public Sub UnMunicipioNuevoSeGrabaYApareceEnLaLista()
        ' Consultar also runs statements that return no rows. Deleting first lets the insert
        ' succeed on every run, and the combo below can select 2132 only once that locality
        ' exists.
        BaseDominiosWin.Consultar("DELETE FROM Localidades WHERE IdLocalidad = 2132; INSERT INTO Localidades (IdLocalidad, NombreLocalidad, IdProvincia) VALUES (2132, 'Funes', 'SF')")
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of Form)("MunicipiosABM")
            ' The handler is registered before tsbNuevo is pressed, because the press opens the
            ' detail and the handler is what fills it and presses Aceptar.
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.MunicipiosDetalle)(Sub(det)
                                          Ctl(Of Brivitia.Controles.TextBox)(det, "txtIdMunicipio").Text = "7"
                                          Ctl(Of Brivitia.Controles.ComboBox)(det, "cmbLocalidad").SelectedValue = 2132
                                          Ctl(Of Brivitia.Controles.TextBox)(det, "txtCuitMunicipio").Text = "30711111115"
                                          Ctl(Of Brivitia.Controles.TextBox)(det, "txtNombreIntendente").Text = "Intendenta Siete"
                                          Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                      End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
            Assert.Contains("Se ingreso el registro.", dialogos.Mensajes)
            Dim fila = BaseDominiosWin.Consultar("SELECT NombreIntendente, CuitMunicipio FROM Municipios WHERE IdMunicipio = 7").Rows(0)
            Assert.Equal("Intendenta Siete", fila("NombreIntendente"))
            ' The list is expected to hold the new row without the screen being reopened, so the
            ' screen must reload its grid after the insert.
            Assert.Contains(Ctl(Of UltraGrid)(abm, "dgvDatos").Rows.Cast(Of UltraGridRow)(), Function(r) r.Cells("IdMunicipio").Value.ToString() = "7")
        End Using
    End Sub

    <Fact>
    Public Sub UnMotivoDeQuiebreNuevoSeGraba()
        ' Same pattern as the municipality test: the detail's handler is registered before
        ' tsbNuevo opens the detail.
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of Form)("MotivosQuiebresABM")
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.MotivosQuiebresDetalle)(Sub(det)
                                          ' The reason's name is typed into txtIntendente. The
                                          ' final query finds the row by NombreMotivoQuiebre, so
                                          ' that is the column the detail saves this box to.
                                          Ctl(Of Brivitia.Controles.TextBox)(det, "txtId").Text = "5"
                                          Ctl(Of Brivitia.Controles.TextBox)(det, "txtIntendente").Text = "MUDANZA"
                                          Ctl(Of Brivitia.Controles.TextBox)(det, "txtDiasAlerta").Text = "7"
                                          Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                      End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
            Assert.Contains("Se ingreso el registro.", dialogos.Mensajes)
            Assert.Equal(7, CInt(BaseDominiosWin.Consultar("SELECT DiasAlerta FROM MotivosQuiebres WHERE NombreMotivoQuiebre = 'MUDANZA'").Rows(0)(0)))
        End Using
    End Sub

End Class

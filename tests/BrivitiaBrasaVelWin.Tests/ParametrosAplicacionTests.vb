Imports Brivitia.BrasaVel.Win
Imports ParametrosSiMovil = Brivitia.BrasaVel.Reglas.Publicos.ParametrosSiMovil

<Collection("brasavel_win")>
Public Class ParametrosAplicacionTests

    <Fact>
    Public Sub LosParametrosGrabadosSonLosQueLeenSusLectores()
        ' The folder does not need to exist beforehand; saving is expected to create it.
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), "brasavel_moviles")
        Using dialogos As New Dialogos(), f = Abrir(Of ParametrosAplicacion)("ParametrosAplicacion")
            ' If a box kept the screen from showing, the texts Dialogos captured become the
            ' failure message.
            Assert.True(f.Visible, String.Join(" | ", dialogos.Mensajes))
            Ctl(Of TextBox)(f, "txtDestinoArchivosParaMoviles").Text = carpeta
            Ctl(Of ComboBox)(f, "cboFormasPagoOrgEntregas").SelectedValue = 1
            Ctl(Of CheckBox)(f, "chbOrganizarEntregaFiltraFechaEnvio").Checked = False
            Ctl(Of TextBox)(f, "txtCorreoMovil2").Text = "ventas@distribuidora.example"
            Ctl(Of CheckBox)(f, "chbEnviaMailEmpresa").Checked = True
            Ctl(Of CheckBox)(f, "chbSolicitaCierrePedidos").Checked = False
            Ctl(Of ComboBox)(f, "cmbRegistracionPagosTipoMovimiento").SelectedValue = "COB"
            ' Saving happens here; the Using then closes the screen before the values are read
            ' back.
            Ctl(Of ToolStrip)(f, "tspFacturacion").Items("tsbGrabar").PerformClick()
        End Using

        Assert.True(Directory.Exists(carpeta))
        ' Each assertion reads a value through the reader the rules use, so a value saved under
        ' the wrong parameter fails here.
        Assert.Equal(carpeta, Publicos.RutaArchivosPalm)
        Assert.Equal(1, Publicos.OrganizarEntregaFormaDePago)
        Assert.False(Brivitia.BrasaVel.Reglas.Publicos.OrganizarEntregaFiltraFechaEnvio)
        Assert.Equal("ventas@distribuidora.example", ParametrosSiMovil.CorreoMovil2)
        Assert.True(ParametrosSiMovil.EnviaMailEmpresa)
        Assert.False(ParametrosSiMovil.SolicitaCierrePedidos)
        Assert.Equal("COB", Brivitia.BrasaVel.Reglas.Publicos.RegistracionPagosTipoMovimiento)
        ' These two fields were not edited; the asserted values are what must be stored after
        ' saving with them untouched.
        Assert.Equal("ModoTopPersonalizado", ParametrosSiMovil.BusquedaClientes)
        Assert.Equal("FacilCarga", Publicos.LogisticaFormatoExportacionDefault)
    End Sub

End Class

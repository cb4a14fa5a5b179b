Imports Brivitia.SiCAP.Win

<Collection("sicap_win")>
Public Class ParametrosYHuellasTests

    ''' <summary>A value saved by the parameters screen is the one its readers get.</summary>
    <Fact>
    Public Sub LoGrabadoEnParametrosEsLoQueLeenSusLectores()
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("ParametrosDelUsuario")
            Ctl(Of CheckBox)(f, "chbModificaFechaHoraIngreso").Checked = True
            Ctl(Of CheckBox)(f, "chbLevantaNovedades").Checked = False
            Ctl(Of TextBox)(f, "txtAlertaPropietariosSaldoCtaCte").Text = "90000"
            Ctl(Of ToolStrip)(f, "tspFacturacion").Items("tsbGrabar").PerformClick()
            Application.DoEvents()
            f.Close()
            Assert.Equal(1, d.Mensajes.Count)
        End Using

        Assert.True(Publicos.ModificarFechaHoraIngreso())
        Assert.False(New Publicos().PrincipalLevantaNovedades())
        Assert.Equal(90000D, Brivitia.SiCAP.Reglas.Publicos.AlertaPropietariosSaldoCtaCte)
        Assert.Equal(Publicos.ModoHuellas.Modo1, Publicos.HuellasModo)
    End Sub

    ''' <summary>
    ''' The fingerprint reader screen connects to the terminal of the parameters (the stand-in) and sends the active
    ''' people (those with a fingerprint or an active card): the terminal then holds each of them as a user with its card.
    ''' </summary>
    <Fact>
    Public Sub ElLectorRecibeLasPersonasActivas()
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor) VALUES ('DNI', 26000001, 'Hugo Huella', '', 1, '', '', ''," &
                              " '1980-01-01', '2024-01-01', '', 1, 'EMPLEADO', 'PLANTA', '2099-01-01', 1)")
        SqlPrueba.Ejecutar("INSERT INTO PersonasTarjetas (TipoDocPersona, NroDocPersona, IdTarjetaIdentificacion, FechaValidaDesde, FechaValidaHasta, Activa, IdUsuarioAlta)" &
                              " VALUES ('DNI', 26000001, 'C-26', '2024-01-01', '2099-01-01', 1, 'admin')")
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("AdministracionLectorHuellas")
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbConectar").PerformClick()
            Application.DoEvents()
            Ctl(Of System.Windows.Forms.Button)(f, "btnSincronizar").PerformClick()
            Application.DoEvents()
            f.Close()
            Assert.True(d.Mensajes.Contains("La sinconizacion fue exitosa!"), String.Join(Environment.NewLine, d.Mensajes))
            Assert.Contains("Conectado", d.Mensajes)
        End Using

        Dim terminal = zkemkeeper.CZKEMClass.GetTerminal("127.0.0.1", 4370)
        Assert.Equal("Hugo Huella", terminal.Usuarios("26000001"))
        Assert.Equal("C-26", terminal.Tarjetas("26000001"))
    End Sub

    ''' <summary>
    ''' A finger enrolled on the terminal stand-in from the fingerprint registration (as the person's detail opens it, with
    ''' the stored person) is saved under the person's own document, and the finger shows green.
    ''' </summary>
    <Fact>
    Public Sub LaHuellaEnroladaSeGrabaConElDocumentoDeLaPersona()
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor) VALUES ('DNI', 26000002, 'Delia Dedo', '', 1, '', '', ''," &
                              " '1980-01-01', '2024-01-01', '', 1, 'EMPLEADO', 'PLANTA', '2099-01-01', 1)")
        Using d As New Dialogos(), f As New RegistroHuellasDigitales(New Brivitia.SiCAP.Reglas.Personas().GetUno("DNI", 26000002))
            f.Show()
            Application.DoEvents()
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Ctl(Of BotonOvoide)(f, "Dedo3"), {EventArgs.Empty})
            Application.DoEvents()
            Assert.True(d.Mensajes.Contains("Enrolamiento exitoso!!"), String.Join(" | ", d.Mensajes))
            Assert.Equal(Drawing.Color.Green, Ctl(Of BotonOvoide)(f, "Dedo3").BackColor)
        End Using
        Assert.Equal(1, SqlPrueba.Consultar("SELECT * FROM PersonasHuellas WHERE TipoDocPersona = 'DNI' AND NroDocPersona = 26000002 AND Posicion = 3").Rows.Count)
    End Sub

End Class

Imports Brivitia.CysaBex.Win

''' <summary>
''' The application parameters screen: a value saved there is the one its reader gets.
''' </summary>
<Collection("cysabexwin_win")>
Public Class ParametrosTests

    ''' <summary>
    ''' A minimum balance typed on the screen and saved is the value the rules' public property
    ''' returns.
    ''' </summary>
    <Fact>
    Public Sub ElSaldoMinimoGrabadoEsElQueLeeLaReserva()
        Consultar("DELETE FROM TiposComprobantes WHERE IdTipoComprobante = 'FCX'; INSERT INTO TiposComprobantes (IdTipoComprobante, DescripcionAbrev) VALUES ('FCX', 'Factura de cargos')")
        ' The parameter starts at 50, so a reading of 75 can only come from the save below.
        Consultar("DELETE FROM Parametros WHERE IdParametro = 'RESERVASALDOMINIMOSEMAFORO'; INSERT INTO Parametros (IdEmpresa, IdParametro, ValorParametro) VALUES (1, 'RESERVASALDOMINIMOSEMAFORO', '50')")
        Using mensajes As New Mensajes(), pantalla = Abrir(Of ParametrosAplicacion)("ParametrosAplicacion")
            ' Each of these combos gets its first entry, so every one of them has a selection when
            ' the screen saves.
            For Each combo In {"cmbFormaPagoExpensas", "cmbFormaPagoInversionistas", "cmbFormaPagoAlquileres", "cmbTiposComprobantesRec", "cmbCargosConceptoExpensasTiposComprobantes", "cmbCargosConceptoAlquileresTiposComprobantes", "cmbCargosConceptoInversionistasTiposComprobantes", "cmbCargosConceptoLiquidoTiposComprobantes"}
                Ctl(Of ComboBox)(pantalla, combo).SelectedIndex = 0
            Next
            Ctl(Of TextBox)(pantalla, "txtReservaSaldoMinimoSemaforo").Text = "75"
            Ctl(Of ToolStrip)(pantalla, "tspFacturacion").Items("tsbGrabar").PerformClick()
            ' The notice asks the user to leave and re-enter the application, yet the property
            ' already reads 75 in this same session.
            Assert.Contains("Para que se apliquen estos seteos debe salir y volver a ingresar a la aplicacion.", mensajes.Textos)
            Assert.Equal(75D, Brivitia.CysaBex.Reglas.Publicos.ReservaSaldoMinimoSemaforo)
        End Using
    End Sub

    <Fact>
    Public Sub UnParametroSinFilaSeGrabaConLasFormasDePagoEnviadasYSeLeeAlVolverAAbrir()
        ' With the row removed, the save has to create it instead of updating it.
        Consultar("DELETE FROM Parametros WHERE IdParametro = 'RESERVATIEMPOANTESDEVENCER'")
        Using mensajes As New Mensajes(), pantalla = Abrir(Of ParametrosAplicacion)("ParametrosAplicacion")
            ' With no choice made, the expenses payment combo opens on value 2. That is the value
            ' sent along with the new row.
            Assert.Equal(2, Ctl(Of ComboBox)(pantalla, "cmbFormaPagoExpensas").SelectedValue)
            Ctl(Of TextBox)(pantalla, "txtReservaTiempoAntesDeVencer").Text = "75"
            Ctl(Of ToolStrip)(pantalla, "tspFacturacion").Items("tsbGrabar").PerformClick()
            ' The notice is the only message shown, so saving with no existing row raises no
            ' error.
            Assert.Equal({"Para que se apliquen estos seteos debe salir y volver a ingresar a la aplicacion."}, mensajes.Textos)
        End Using
        ' A new instance of the screen has to read 75 back from the table.
        Using mensajes As New Mensajes(), pantalla = Abrir(Of ParametrosAplicacion)("ParametrosAplicacion")
            Assert.Equal("75", Ctl(Of TextBox)(pantalla, "txtReservaTiempoAntesDeVencer").Text)
        End Using
    End Sub

End Class

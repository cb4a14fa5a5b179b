Imports Brivitia.CysaBex.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The boat record as the boat list opens it: a new boat with its holder is saved, listed, and its reception opens.
''' </summary>
<Collection("cysabexwin_win")>
Public Class EmbarcacionesTests

    <Fact>
    Public Sub UnaEmbarcacionNuevaConSuTitularSeGrabaYPasaALaRecepcion()
        Consultar("DELETE FROM Clientes WHERE IdCliente = 700; INSERT INTO Clientes (IdCliente, CodigoCliente, NombreCliente, IdCategoria, IdLocalidad, IdCategoriaFiscal, IdCobrador, Activo, Estado, AccionesAdquiridas, SaldoAcciones, CamasAsignadas, CUIT, NroDocCliente, TipoDocCliente, IdTipoPersona, IdEstadoCivil, IdNacionalidad, FechaAlta, FechaNacimiento, IdVendedor, IdListaPrecios, LimiteDeCredito, DescuentoRecargoPorc, DescuentoRecargoPorc2, NivelAutorizacion) VALUES (700, 700, 'Armador Prueba', 1, 1, 1, 1, 1, 'ALTA', 1, 1, 0, 0, 30111222, 'DNI', 'F', 1, 1, '2020-01-01', '1980-01-01', 1, 0, 0, 0, 0, 1)")
        Consultar("DELETE FROM Acciones WHERE IdAccion = 611; INSERT INTO Acciones (IdAccion, CodigoAccion, IdCategoriaAccion, SeUtilizaEnCargos) VALUES (611, '611', 1, 1)")
        Consultar("DELETE FROM AccionesClientes WHERE IdAccion = 611; INSERT INTO AccionesClientes (IdAccion, IdCliente, Tipo) VALUES (611, 700, 'T')")
        Dim codigoRecibido As String = Nothing
        Using mensajes As New Mensajes(), abm = Abrir(Of EmbarcacionesABM)("EmbarcacionesABM")
            AlAbrir(Of EmbarcacionesDetalle)(Sub(det)
                                                 For Each c In {"cmbCategoriasEmbarcaciones", "cmbTipoMatricula", "cmbMarcasEmbarcaciones", "cmbModelosEmbarcaciones"}
                                                     Dim x = Ctl(Of ComboBox)(det, c)
                                                     x.SelectedIndex = 0
                                                 Next
                                                 Ctl(Of Control)(det, "txtNombre").Text = "Petrel"
                                                 Ctl(Of Control)(det, "txtEslora").Text = "6"
                                                 Ctl(Of Control)(det, "txtManga").Text = "2"
                                                 Ctl(Of Control)(det, "txtPuntal").Text = "1"
                                                 Ctl(Of Control)(det, "txtAlturaTotal").Text = "2"
                                                 Ctl(Of Control)(det, "txtAnio").Text = "2015"
                                                 Ctl(Of Control)(det, "txtColor").Text = "Blanco"
                                                 Ctl(Of Control)(det, "txtKilosEnSeco").Text = "800"
                                                 Ctl(Of Control)(det, "txtMontoAsegurado").Text = "1000"
                                                 AlAbrir(Of ClientesDLG)(Sub(dlg)
                                                                             Dim nombre = Ctl(Of Brivitia.Controles.Buscador2)(dlg, "bscNombreCliente")
                                                                             nombre.Text = "Armador Prueba"
                                                                             nombre.PresionarBoton()
                                                                             Ctl(Of ComboBox)(dlg, "cmbTipo").SelectedIndex = 0
                                                                             Ctl(Of Button)(dlg, "btnAceptar").PerformClick()
                                                                         End Sub)
                                                 Ctl(Of ToolStrip)(det, "tspMenuClientes").Items("tsbAgregarCliente").PerformClick()
                                                 AlAbrir(Of RecepcionDeEmbarcaciones)(Sub(rec) codigoRecibido = Ctl(Of Control)(rec, "bscCodigoEmbarcacion").Text)
                                                 Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                             End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
            Dim barco = Consultar("SELECT IdEmbarcacion, CodigoEmbarcacion FROM Embarcaciones WHERE NombreEmbarcacion = 'Petrel'")
            Assert.Equal(barco.Rows(0)("CodigoEmbarcacion").ToString(), codigoRecibido)
            Assert.Equal("T", Consultar("SELECT Tipo FROM EmbarcacionesClientes WHERE IdCliente = 700 AND IdEmbarcacion = " & barco.Rows(0)("IdEmbarcacion").ToString()).Rows(0)(0).ToString())
            Assert.Contains("Petrel", Ctl(Of UltraGrid)(abm, "dgvDatos").Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Cells("NombreEmbarcacion").Value.ToString()))
        End Using
    End Sub

End Class

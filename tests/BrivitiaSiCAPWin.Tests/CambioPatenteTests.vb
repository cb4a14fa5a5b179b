''' <summary>
''' The plate move screen as the menu opens it: the old plate chosen through its searcher lists its entries with their
''' owner, the new one typed, and on confirming every record of the vehicle is under the new plate.
''' </summary>
<Collection("sicap_win")>
Public Class CambioPatenteTests

    <Fact>
    Public Sub LosRegistrosDeUnaPatentePasanALaNueva()
        SqlPrueba.Ejecutar("INSERT INTO Vehiculos (PatenteVehiculo, IdMarcaVehiculo, IdModeloVehiculo, Color, VencimientoSeguro, IdTipoAcceso, IdCliente, EstaAdentro, RUTA, VTV, Activo)" &
                           " VALUES ('VIE001', 1, 1, 'Gris', @p0, 'PROPIETARIO', 7, 0, @p0, @p0, 1)", Date.Today.AddYears(1))
        SqlPrueba.Ejecutar("INSERT INTO Accesos (NumeroAcceso, PatenteVehiculo, FechaIngreso, PorteriaIngreso, IdAreaComun, CantidadPersonas, TipoAcceso, IdCliente)" &
                           " VALUES (9001, 'VIE001', @p0, 'PRINCIPAL', 'BARRIO', 1, 'PROPIETARIO', 7)", Date.Now.AddDays(-2))
        Using d As New Dialogos(DialogResult.Yes)
            Dim f = PantallaMenu.Abrir(Of Form)("VehiculosCambiarCod")
            Dim origen = Ctl(Of Brivitia.Controles.Buscador)(f, "bscPatenteOrigen")
            origen.Text = "VIE001"
            origen.PresionarBoton()
            Application.DoEvents()
            Assert.Equal("Perez Dueño", Ctl(Of DataGridView)(f, "dgvDetalle").Rows(0).Cells("NombrePropietario").Value)
            Ctl(Of Brivitia.Controles.Buscador)(f, "bscPatenteDestino").Text = "NUE002"
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbActualizar").PerformClick()
            Application.DoEvents()
            f.Close()
            Assert.True(d.Mensajes.Contains("Los datos se actualizaron con Exito !!"), String.Join(Environment.NewLine, d.Mensajes))
        End Using

        Assert.Equal("NUE002", SqlPrueba.Consultar("SELECT PatenteVehiculo FROM Accesos WHERE NumeroAcceso = 9001").Rows(0)(0).ToString())
        Assert.Equal(0, SqlPrueba.Consultar("SELECT * FROM Vehiculos WHERE PatenteVehiculo = 'VIE001'").Rows.Count)
        Assert.Equal(1, SqlPrueba.Consultar("SELECT * FROM Vehiculos WHERE PatenteVehiculo = 'NUE002'").Rows.Count)
    End Sub

End Class

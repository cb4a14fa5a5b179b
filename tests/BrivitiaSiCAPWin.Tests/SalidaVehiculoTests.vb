''' <summary>
''' The vehicle gate calendar (as the menu opens it): a vehicle inside is listed; its exit is recorded through the
''' detail the calendar opens for the selected row, and the vehicle leaves the list of those inside.
''' </summary>
<Collection("sicap_win")>
Public Class SalidaVehiculoTests

    Private Shared Function Fila(ByVal f As Form, ByVal patente As String) As DataGridViewRow
        Return Ctl(Of DataGridView)(f, "dgvEnElInterior").Rows.Cast(Of DataGridViewRow)().
            SingleOrDefault(Function(r) r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) If(c.Value, "").ToString() = patente))
    End Function

    <Fact>
    Public Sub LaSalidaDeUnVehiculoAdentroSeRegistra()
        SqlPrueba.Ejecutar("INSERT INTO Vehiculos (PatenteVehiculo, IdMarcaVehiculo, IdModeloVehiculo, Color, VencimientoSeguro, IdTipoAcceso, IdCliente, EstaAdentro, RUTA, VTV, Activo)" &
                           " VALUES ('SAL001', 1, 1, 'Blanco', @p0, 'PROPIETARIO', 7, 1, @p0, @p0, 1)", Date.Today.AddYears(1))
        SqlPrueba.Ejecutar("INSERT INTO Accesos (NumeroAcceso, PatenteVehiculo, FechaIngreso, PorteriaIngreso, IdAreaComun, CantidadPersonas, TipoAcceso, IdCliente)" &
                           " VALUES (9701, 'SAL001', @p0, 'PRINCIPAL', 'BARRIO', 1, 'PROPIETARIO', 7)", Date.Now.AddMinutes(-15))
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("ControlAccesos")
            Dim adentro = Fila(f, "SAL001")
            Assert.True(adentro IsNot Nothing, String.Join(" | ", d.Mensajes))
            Dim grilla = Ctl(Of DataGridView)(f, "dgvEnElInterior")
            grilla.ClearSelection()
            adentro.Selected = True
            Using New Dialogo(Of Brivitia.SiCAP.Win.ControlAccesosDetalle)(Sub(det) Ctl(Of ToolStrip)(det, "tstBarra").Items("tsbRegistrarSalida").PerformClick())
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbSalida").PerformClick()
            End Using
            Application.DoEvents()
            Assert.True(d.Mensajes.Contains("Salida Registrada Exitosamente"), String.Join(" | ", d.Mensajes))
            Assert.Null(Fila(f, "SAL001"))
            f.Close()
        End Using
        Assert.False(IsDBNull(SqlPrueba.Consultar("SELECT FechaEgreso FROM Accesos WHERE NumeroAcceso = 9701").Rows(0)(0)))
    End Sub

End Class

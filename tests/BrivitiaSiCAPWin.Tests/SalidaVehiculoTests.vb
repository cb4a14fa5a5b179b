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

    ''' <summary>An owner's vehicle that entered a quarter of an hour ago through the main gate and is still inside.</summary>
    Private Shared Sub Adentro(ByVal patente As String, ByVal numeroAcceso As Long)
        SqlPrueba.Ejecutar("INSERT INTO Vehiculos (PatenteVehiculo, IdMarcaVehiculo, IdModeloVehiculo, Color, VencimientoSeguro, IdTipoAcceso, IdCliente, EstaAdentro, RUTA, VTV, Activo)" &
                           " VALUES (@p0, 1, 1, 'Blanco', @p1, 'PROPIETARIO', 7, 1, @p1, @p1, 1)", patente, Date.Today.AddYears(1))
        SqlPrueba.Ejecutar("INSERT INTO Accesos (NumeroAcceso, PatenteVehiculo, FechaIngreso, PorteriaIngreso, IdAreaComun, CantidadPersonas, TipoAcceso, IdCliente)" &
                           " VALUES (@p0, @p1, @p2, 'PRINCIPAL', 'BARRIO', 1, 'PROPIETARIO', 7)", numeroAcceso, patente, Date.Now.AddMinutes(-15))
    End Sub

    <Fact>
    Public Sub LaSalidaDeUnVehiculoAdentroSeRegistra()
        Adentro("SAL001", 9701)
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

    ''' <summary>A column's sort mode changed on the grid of those inside opens no exit for the selected vehicle.</summary>
    <Fact>
    Public Sub CambiarElOrdenDeUnaColumnaNoAbreLaSalida()
        Adentro("SAL002", 9702)
        Dim abierta As Boolean = False
        Using New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("ControlAccesos")
            Dim grilla = Ctl(Of DataGridView)(f, "dgvEnElInterior")
            grilla.ClearSelection()
            Fila(f, "SAL002").Selected = True
            Using New Dialogo(Of Brivitia.SiCAP.Win.ControlAccesosDetalle)(Sub(det) abierta = True)
                grilla.Columns("PatenteVehiculo").SortMode = DataGridViewColumnSortMode.NotSortable
                Application.DoEvents()
            End Using
            f.Close()
        End Using
        Assert.False(abierta)
    End Sub

End Class

''' <summary>
''' An infraction charged to an owner on the infractions screen as the menu opens it: the owner and the infraction
''' chosen through their searchers, one line added and the charge saved, to be billed with the next expenses; the
''' infractions report lists the day's charge.
''' </summary>
<Collection("sicap_win")>
Public Class InfraccionesTests

    <Fact>
    Public Sub UnaInfraccionSeCargaAUnPropietario()
        SqlPrueba.Ejecutar("INSERT INTO TiposInfracciones (IdTipoInfraccion, NombreTipoInfraccion) VALUES (1, 'Velocidad')")
        SqlPrueba.Ejecutar("INSERT INTO Infracciones (IdInfraccion, NombreInfraccion, IdTipoInfraccion, Precio, Activo) VALUES (1, 'Exceso de velocidad', 1, 250, 1)")
        ' The screen searches the owner by id and keeps the owner's code as the charged id: the owner's code is its id.
        SqlPrueba.Ejecutar("INSERT INTO Clientes (IdCliente, CodigoCliente, NombreCliente, TipoDocCliente, NroDocCliente, Direccion, Telefono, Celular, IdCategoria, Activo, IdLocalidad)" &
                           " VALUES (9, 9, 'Diaz Infractor', 'DNI', 19000009, 'Lote 9', '', '', 1, 1, 1)")
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("AsignacionDeInfracciones")
            Dim cliente = Ctl(Of Brivitia.Controles.Buscador)(f, "bscCodigoCliente")
            cliente.Text = "9"
            cliente.PresionarBoton()
            Dim infraccion = Ctl(Of Brivitia.Controles.Buscador)(f, "bscCodigoInfraccion")
            infraccion.Text = "1"
            infraccion.PresionarBoton()
            Ctl(Of TextBox)(f, "txtUbicacion").Text = "Lago"
            Ctl(Of Button)(f, "btnInsertar").PerformClick()
            Application.DoEvents()
            Ctl(Of ToolStrip)(f, "tspBarraSuperior").Items("tsbGrabar").PerformClick()
            Application.DoEvents()
            f.Close()
            Assert.True(d.Mensajes.Contains("Los datos han sido Grabados!!"), String.Join(Environment.NewLine, d.Mensajes))
        End Using

        Dim fila = SqlPrueba.Consultar("SELECT IdMovimientoInfraccion, ImporteTotal FROM MovimientosInfracciones WHERE idCliente = 9").Rows(0)
        Assert.Equal(250D, CDec(fila("ImporteTotal")))
        Assert.Equal(1, New Brivitia.SiCAP.Reglas.MovimientosInfracciones().GetParaLiquidacion(Date.Today.AddDays(-1), Date.Today.AddDays(1), 0, 9).Rows.Count)

        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("InformesInfracciones")
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Application.DoEvents()
            Dim tabla = CType(Ctl(Of Infragistics.Win.UltraWinGrid.UltraGrid)(f, "ugDetalle").DataSource, DataTable)
            f.Close()
            Assert.True(tabla IsNot Nothing AndAlso tabla.Rows.Cast(Of DataRow)().Any(Function(r) r.ItemArray.Any(Function(v) v.ToString() = "Diaz Infractor")),
                        String.Join(Environment.NewLine, d.Mensajes))
        End Using
    End Sub

End Class

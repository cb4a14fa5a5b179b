Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Changing an extra charge's amount per lot (as the menu opens it): the charge chosen by code lists the lots that
''' pay it; a lot ticked with a new amount is saved with that amount.
''' </summary>
<Collection("sicap_win")>
Public Class ImporteAdicionalTests

    <Fact>
    Public Sub ElImporteDeUnLoteSeModifica()
        SqlPrueba.Ejecutar("INSERT INTO Inmuebles (IdInmueble, Direccion, Superficie, CoefParticipacion, IdTipoInmueble, IdSector, PagaExpensas, NumeroCatastro)" &
                              " VALUES (74, 'Manzana 74', 320, 32, 'CASA', 'NORTE', 1, 'C-74')")
        SqlPrueba.Ejecutar("INSERT INTO InmueblesPropietarios (IdInmueble, IdCliente, Expensas) VALUES (74, 7, 1)")
        ' Charge 42 is stored at 500 with ModificaImporte set.
        SqlPrueba.Ejecutar("INSERT INTO AdicionalesLiquidacion (IdAdicional, NombreAdicional, Monto, Activo, ImprimeVoucher, ModificaImporte, CantidadCuotas, CantidadMeses, CuotaActual)" &
                              " VALUES (42, 'Mantenimiento pileta', 500, 1, 0, 1, 0, 0, 0)")
        ' Lot 74 starts at 500, so reading 650 afterwards shows that the grid value was the one
        ' saved.
        SqlPrueba.Ejecutar("INSERT INTO InmueblesAdicionales (IdInmueble, IdAdicional, Monto) VALUES (74, 42, 500)")
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("ModificarImporteAdicional")
            Dim bsc = Ctl(Of Brivitia.Controles.Buscador)(f, "bscIdAdicional")
            bsc.Text = "42"
            bsc.PresionarBoton()
            Application.DoEvents()
            ' Loads into the grid the lots that pay the chosen charge.
            Ctl(Of Button)(f, "btnModificarValor").PerformClick()
            Application.DoEvents()
            ' Single fails unless lot 74 appears exactly once in the grid.
            Dim fila = Ctl(Of UltraGrid)(f, "ugvInmuebles").Rows.Cast(Of UltraGridRow)().Single(Function(r) r.Cells("IdInmueble").Value.ToString() = "74")
            ' The row is ticked and then given the new amount of 650.
            fila.Cells("Check").Value = True
            fila.Cells("Monto").Value = 650D
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbGrabar").PerformClick()
            Application.DoEvents()
            f.Close()
            ' The success text is compared exactly as the screen shows it.
            Assert.True(d.Mensajes.Contains("Los Adicionals fueron grabados exitosamente!!"), String.Join(" | ", d.Mensajes))
        End Using
        ' Reads the saved amount for lot 74 and charge 42 as a Decimal.
        Assert.Equal(650D, CDec(SqlPrueba.Consultar("SELECT Monto FROM InmueblesAdicionales WHERE IdInmueble = 74 AND IdAdicional = 42").Rows(0)(0)))
    End Sub

End Class

Imports Microsoft.Reporting.WinForms

''' <summary>The vehicle letters, as the menu entry opens the screen: search, tick, dates, send and print.</summary>
<Collection("dominios_win")>
Public Class CartasTests

    <Fact>
    Public Sub LaCarta1DeUnVehiculoSeEmiteSellaSusPeriodosYSeImprime()
        ' A vehicle record in locality 1 with one unpaid period. Deleting first keeps the ids free
        ' on every run.
        BaseDominiosWin.Consultar("DELETE FROM Datos WHERE IdDato = 601; INSERT INTO Datos (IdDato, Titular, Titular2, Domicilio2, IdLocalidad, IdLocalidad2, PatenteVehiculo, MarcaVehiculo, AnioVehiculo, IdTipoVehiculo, IdEstadoRegistro, TotalDeuda) VALUES (601, 'ROJAS EVA', 'ROJAS EVA', 'MITRE 10', 1, 1, 'AA601AA', 'FORD', 2018, 1, 1, 900)")
        BaseDominiosWin.Consultar("DELETE FROM Pagos WHERE IdDato = 601; INSERT INTO Pagos (IdPago, IdDato, Periodo, ImporteAproximado, ImporteCobrado, DarDeBaja, IdLocalidad) VALUES (6011, 601, '2024-03', 900, 0, 0, 1)")
        ' Starts at -1 so that a viewer which never opens fails the count in a different way from
        ' an empty report.
        Dim filas As Integer = -1
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("Cartas")
            Ctl(Of ComboBox)(f, "cmbTipoCarta").SelectedValue = 1
            Ctl(Of ComboBox)(f, "cmbLocalidades").SelectedValue = 1
            Ctl(Of Button)(f, "btnBuscar").PerformClick()
            Dim grilla = Ctl(Of DataGridView)(f, "dgvCartas")
            ' Single fails if record 601 is missing from the search or is shown twice.
            Dim fila = grilla.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells("ccIdDato").Value.ToString() = "601")
            fila.Cells("Check").Value = True
            ' Both handlers are registered before the letters are emitted: the dates dialog is
            ' accepted, then the rows of the viewer's first data source are counted.
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.CartasFechas)(Sub(c) Ctl(Of Button)(c, "btnAceptar").PerformClick())
            Dialogos.AlAbrir(Of Brivitia.Win.VisorReportes)(Sub(v) filas = CType(v.rvReporte.LocalReport.DataSources(0).Value, DataTable).Rows.Count)
            Presionar(f, "tsbEmitirCartas")
        End Using
        Assert.Equal(1, filas)
        ' Only the date part is compared, so the time at which the letter was stamped does not
        ' matter.
        Assert.Equal(Date.Today, CDate(BaseDominiosWin.Consultar("SELECT FechaCarta1 FROM Pagos WHERE IdPago = 6011").Rows(0)(0)).Date)
        Assert.Equal("ENVIO CARTA 1", BaseDominiosWin.Consultar("SELECT DescripcionGestion FROM Gestiones WHERE IdDato = 601").Rows(0)(0))
    End Sub

End Class

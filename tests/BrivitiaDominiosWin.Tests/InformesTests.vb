Imports Infragistics.Win.UltraWinGrid

''' <summary>The reports, as their menu entries open them: filter, search, print to the report viewer.</summary>
<Collection("dominios_win")>
Public Class InformesTests

    <Fact>
    Public Sub ElInformeDeDeudaDeVehiculosListaYImprimeLosVehiculosConDeuda()
        BaseDominiosWin.Consultar("DELETE FROM Datos WHERE IdDato = 801; INSERT INTO Datos (IdDato, Titular, Domicilio, IdLocalidad, IdLocalidad2, PatenteVehiculo, MarcaVehiculo, AnioVehiculo, IdTipoVehiculo, IdEstadoRegistro, TotalDeuda) " &
                                  "VALUES (801, 'LUNA JOSE', 'PERU 8', 1, 1, 'CC801CC', 'FIAT', 2010, 2, 1, 1800)")
        BaseDominiosWin.Consultar("DELETE FROM Pagos WHERE IdDato = 801; INSERT INTO Pagos (IdPago, IdDato, Periodo, ImporteAproximado, ImporteCobrado, DarDeBaja, IdLocalidad) VALUES (8011, 801, '2020-01', 1800, 0, 0, 1)")
        Dim filas As DataTable = Nothing
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InformeDeudaVehiculos")
            Ctl(Of ComboBox)(f, "cmbLocalidades").SelectedValue = 1
            Ctl(Of ComboBox)(f, "cmbDeuda").SelectedIndex = 0
            Ctl(Of ComboBox)(f, "cmbTipoDeVehiculo").SelectedValue = 2
            Ctl(Of TextBox)(f, "txtPeriodo").Text = "2099"
            Ctl(Of Button)(f, "btnBuscar2").PerformClick()
            Assert.Empty(dialogos.Mensajes)
            Assert.Contains(Ctl(Of UltraGrid)(f, "ugDetalle").Rows.Cast(Of UltraGridRow)(), Function(r) r.Cells("PatenteVehiculo").Value.ToString() = "CC801CC")
            Presionar(f, "tsbImprimir")
            Dim visor = Application.OpenForms.OfType(Of Brivitia.Win.VisorReportes)().Last()
            filas = CType(visor.rvReporte.LocalReport.DataSources(0).Value, DataTable)
            Assert.Equal("DominiosDS_DeudaVehiculos", visor.rvReporte.LocalReport.DataSources(0).Name)
            visor.Close()
        End Using
        Assert.Contains(filas.Rows.Cast(Of DataRow)(), Function(r) r("PatenteVehiculo").ToString() = "CC801CC")
    End Sub

End Class

Imports Infragistics.Win.UltraWinGrid

''' <summary>The accounts' screens, as their menu entries open them.</summary>
<Collection("dominios_win")>
Public Class CuentasTests

    <Fact>
    Public Sub LasCuotasDeLosAcuerdosSeExportanAlArchivoDeAnchoFijo()
        BaseDominiosWin.Consultar("DELETE FROM Acuerdos WHERE Cuenta = 8101; DELETE FROM AcuerdosDetalle WHERE Cuenta = 8101; " &
            "INSERT INTO Acuerdos (IdPromesaDePago, Cuenta, IdTipoImpuesto, IdMunicipio, FechaCreacion, IdUsuario, Estado, CantidadCuotas, CantidadPeriodos, FormaVencimiento, ImporteTotal, TipoPromesa, PrimerVencimiento) " &
            "VALUES (1, 8101, 5, 1, '20240105', 'admin', 'ACTIVA', 2, 2, 'MENSUAL', 350.5, 'O', '20240210'); " &
            "INSERT INTO AcuerdosDetalle (IdPromesaDePago, Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe, NumeroCuota, FechaCuota, IdUsuario, NumeroAcuerdoExterno) " &
            "VALUES (1, 8101, 5, 1, '2023/011', 200, 1, '20240210', 'admin', 41), (1, 8101, 5, 1, '2023/012', 150.5, 2, '20240310', 'admin', 42)")
        Dim destino As String = Path.Combine(Path.GetTempPath(), "ACUERDO-dominios.txt")
        If File.Exists(destino) Then File.Delete(destino)
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("ExportacionArchivos")
            Ctl(Of ComboBox)(f, "cmbTipoCuenta").SelectedIndex = 0
            Ctl(Of ComboBox)(f, "cmbLocalidades").SelectedValue = 1
            Ctl(Of ComboBox)(f, "cmbArchivos").SelectedIndex = 0
            Ctl(Of TextBox)(f, "txtArchivoDestino").Text = destino
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Assert.Equal(2, Ctl(Of UltraGrid)(f, "ugDetalle").Rows.Count)
            Presionar(f, "tsbGestion")
            Assert.Contains("Se Exportaron 2 registros EXITOSAMENTE !!!", dialogos.Mensajes)
        End Using
        ' Account 7, agreement 3, period yyyy + its last two, due date 8, amount in cents 8.
        Assert.Equal({"00081010412023112024021000020000", "00081010422023122024031000015050"}, File.ReadAllLines(destino))
    End Sub

End Class

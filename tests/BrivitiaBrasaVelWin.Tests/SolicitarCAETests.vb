Imports Brivitia.BrasaVel.Win

<Collection("brasavel_win")>
Public Class SolicitarCAETests

    <Fact>
    Public Sub LosComprobantesDeLosRepartosObtienenSuCAEDelAfip()
        ' Both service URLs point at port 18097, where the server started below listens.
        BaseBrasaVelWin.Ejecutar("UPDATE Parametros SET ValorParametro = 'http://127.0.0.1:18097/ws/services/LoginCms' WHERE IdParametro = 'URLWSAA'")
        BaseBrasaVelWin.Ejecutar("UPDATE Parametros SET ValorParametro = 'http://127.0.0.1:18097/wsfev1/service.asmx' WHERE IdParametro = 'URLWSFE'")
        BaseBrasaVelWin.Ejecutar("INSERT INTO Clientes (IdCliente, CodigoCliente, NombreCliente, TipoDocCliente, NroDocCliente) VALUES (900, 900, 'Bar', 'CUIT', 30222222223)")
        ' Sales 11 and 12 on issue point 2 go to deliveries 21 and 22 (number + 10), the range set
        ' on the screen.
        For Each numero As Integer In {11, 12}
            BaseBrasaVelWin.Ejecutar("INSERT INTO Ventas (IdSucursal, IdTipoComprobante, LetraComprobante, CentroEmisor, NumeroComprobante, Fecha, IdCliente, ImporteTotal, ImporteIva)" &
                                     " VALUES (1, 'FACT', 'A', 2, " & numero & ", '20260401', 900, 121, 21)")
            BaseBrasaVelWin.Ejecutar("INSERT INTO RepartosComprobantes (NumeroReparto, IdSucursal, IdTipoComprobante, LetraComprobante, CentroEmisor, NumeroComprobante)" &
                                     " VALUES (" & (numero + 10) & ", 1, 'FACT', 'A', 2, " & numero & ")")
        Next
        Dim afip As New AfipStandIn.Servidor("http://127.0.0.1:18097/")
        afip.Iniciar()
        Try
            Using dialogos As New Dialogos(), f = Abrir(Of SolicitarCAE)("SolicitarCAE")
                Ctl(Of NumericUpDown)(f, "nudRepartoDesde").Value = 21
                Ctl(Of NumericUpDown)(f, "nudRepartoHasta").Value = 22
                ' The request runs on the click; one result line is expected per document, each
                ' containing ": CAE ".
                Ctl(Of Button)(f, "btnSolicitar").PerformClick()
                Dim lineas = Ctl(Of ListBox)(f, "lstResultado").Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToList()
                Assert.Equal(2, lineas.Count)
                Assert.All(lineas, Sub(l) Assert.Contains(": CAE ", l))
            End Using
        Finally
            ' Stopped in Finally, so the server shuts down even when an assertion inside fails.
            afip.Detener()
        End Try
        Dim cae = BaseBrasaVelWin.Consultar("SELECT CAE, CAEVencimiento FROM RepartosComprobantes WHERE NumeroReparto IN (21, 22)")
        ' Both delivery links must receive a 14-character CAE.
        Assert.Equal(2, cae.Rows.Cast(Of DataRow)().Count(Function(r) r("CAE").ToString().Length = 14))
        ' The expiry is asserted ten days after the sales' date.
        Assert.Equal(New Date(2026, 4, 11), CDate(cae.Rows(0)("CAEVencimiento")))
    End Sub

End Class

Imports Brivitia.BrasaVel.Entidades
Imports Brivitia.BrasaVel.Reglas

<Collection("brasavel")>
Public Class VentasTests

    ''' <summary>A sale of the delivery, without CAE.</summary>
    Private Shared Sub Comprobante(ByVal reparto As Integer, ByVal numero As Long, ByVal total As Decimal, ByVal iva As Decimal, ByVal impreso As Boolean)
        BaseBrasaVel.Ejecutar("INSERT INTO Ventas (IdSucursal, IdTipoComprobante, LetraComprobante, CentroEmisor, NumeroComprobante, Fecha, IdCliente, ImporteTotal, ImporteIva, Impreso)" &
                              " VALUES (1, 'FACT', 'A', 3, @p0, @p1, 800, @p2, @p3, @p4)", numero, New Date(2026, 3, 10), total, iva, impreso)
        ' The link row carries no CAE columns, so its CAE starts null; the CAE tests read their
        ' results back from this row.
        BaseBrasaVel.Ejecutar("INSERT INTO RepartosComprobantes (NumeroReparto, IdSucursal, IdTipoComprobante, LetraComprobante, CentroEmisor, NumeroComprobante)" &
                              " VALUES (@p0, 1, 'FACT', 'A', 3, @p1)", reparto, numero)
    End Sub

    <Fact>
    Public Sub ElListadoParaImpresionMasivaFiltraPorRepartoEImpresoYDescuentaElIva()
        ' Client 800 is the client of every Comprobante sale; its CUIT document is what the second
        ' query below filters on.
        BaseBrasaVel.Ejecutar("INSERT INTO Clientes (IdCliente, CodigoCliente, NombreCliente, TipoDocCliente, NroDocCliente) VALUES (800, 800, 'Kiosco', 'CUIT', 20111111112)")
        ' Three sales: 4101 unprinted in delivery 41, 4102 printed in 41 and 4201 unprinted in 42,
        ' so each filter of the first query drops one of the other two.
        Comprobante(41, 4101, 121D, 21D, False)
        Comprobante(41, 4102, 242D, 42D, True)
        Comprobante(42, 4201, 100D, 0D, False)

        ' Printed = NO together with delivery 41 leaves only 4101, since 4102 is printed and 4201
        ' belongs to delivery 42.
        Dim dt As DataTable = New Listado().GetParaImpresionMasiva(1, New Date(2026, 3, 1), New Date(2026, 3, 31), General.Impreso.NO, "", "", "", "", 0, 0, 0, "", "", "", "", "", 0, "", 41)
        Assert.Equal(4101L, CLng(dt.Rows.Cast(Of DataRow)().Single()("NumeroComprobante")))
        ' Importe is the total less IVA: 121 − 21 = 100.
        Assert.Equal(100D, CDec(dt.Rows(0)("Importe")))
        Assert.Equal(2, New Listado().GetParaImpresionMasiva(1, New Date(2026, 3, 1), New Date(2026, 3, 31), General.Impreso.Todos, "CUIT", "20111111112", "FACT", "A", 3, 4101, 4200, "", "", "", "", "", 0, "", 0).Rows.Count)
    End Sub

    <Fact>
    Public Sub LosCAEDelAfipQuedanEnLaVentaYEnElReparto()
        ' Both web-service URL parameters point at port 18095 on the loopback address, where the
        ' server started below listens.
        BaseBrasaVel.Ejecutar("UPDATE Parametros SET ValorParametro = 'http://127.0.0.1:18095/ws/services/LoginCms' WHERE IdParametro = 'URLWSAA'")
        BaseBrasaVel.Ejecutar("UPDATE Parametros SET ValorParametro = 'http://127.0.0.1:18095/wsfev1/service.asmx' WHERE IdParametro = 'URLWSFE'")
        ' Deliveries 51 to 53 get one sale each; the request covers only 51 and 52, leaving 5301
        ' as the document that must stay without CAE.
        Comprobante(51, 5101, 121D, 21D, False)
        Comprobante(52, 5201, 50D, 0D, False)
        Comprobante(53, 5301, 10D, 0D, False)
        Dim afip As New AfipStandIn.Servidor("http://127.0.0.1:18095/")
        afip.Iniciar()
        Try
            ' One result per document of the requested deliveries, so two.
            Dim resultado = New VentasSIGA().SolicitarCAE(51, 52)
            Assert.Equal(2, resultado.Count)
        Finally
            ' Stopped in Finally, so the server shuts down even when the request or the assertion
            ' throws.
            afip.Detener()
        End Try

        ' The join matches on NumeroComprobante alone, which is distinct among these test numbers;
        ' ordered by number the rows are 5101, 5201, 5301.
        Dim rc = BaseBrasaVel.Consultar("SELECT RC.NumeroComprobante, RC.CAE, V.CAE AS CAEVenta, RC.CAEVencimiento FROM RepartosComprobantes RC INNER JOIN Ventas V" &
                                        " ON V.NumeroComprobante = RC.NumeroComprobante WHERE RC.NumeroReparto BETWEEN 51 AND 53 ORDER BY RC.NumeroComprobante")
        ' The CAE on the delivery link is 14 characters long and must equal the one stored on the
        ' sale.
        Assert.Equal(14, rc.Rows(0)("CAE").ToString().Length)
        Assert.Equal(rc.Rows(0)("CAE"), rc.Rows(0)("CAEVenta"))
        ' The second document's expiry is asserted ten days after the fixed sale date that
        ' Comprobante uses.
        Assert.Equal(New Date(2026, 3, 20), CDate(rc.Rows(1)("CAEVencimiento")))
        ' 5301 was outside the requested range, so its CAE stays null.
        Assert.True(IsDBNull(rc.Rows(2)("CAE")))
    End Sub

    <Fact>
    Public Sub UnComprobanteRechazadoNoRecibeCAEYDiceElMotivo()
        ' This test uses port 18096, matching the server it starts.
        BaseBrasaVel.Ejecutar("UPDATE Parametros SET ValorParametro = 'http://127.0.0.1:18096/ws/services/LoginCms' WHERE IdParametro = 'URLWSAA'")
        BaseBrasaVel.Ejecutar("UPDATE Parametros SET ValorParametro = 'http://127.0.0.1:18096/wsfev1/service.asmx' WHERE IdParametro = 'URLWSFE'")
        Comprobante(61, 6101, 121D, 21D, False)
        ' Moving the sale to client 801 makes the request fail; the single returned line must
        ' carry the rejection text.
        BaseBrasaVel.Ejecutar("UPDATE Ventas SET IdCliente = 801 WHERE NumeroComprobante = 6101")
        Dim afip As New AfipStandIn.Servidor("http://127.0.0.1:18096/")
        afip.Iniciar()
        Try
            Assert.Contains("documento del receptor debe ser CUIT", New VentasSIGA().SolicitarCAE(61, 61).Single())
        Finally
            afip.Detener()
        End Try
        ' A rejected document leaves the CAE on its delivery link null.
        Assert.True(IsDBNull(BaseBrasaVel.Consultar("SELECT CAE FROM RepartosComprobantes WHERE NumeroReparto = 61").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub UnComprobanteAnuladoPorOtroQuedaMarcadoEnSuReparto()
        Comprobante(71, 7101, 10D, 0D, False)
        Dim da As New Brivitia.Datos.DataAccess()
        ' The hook is reached through the nested subclass; 7102 is never inserted as a sale, yet
        ' its number must be recorded on 7101's delivery link.
        Call New VentasSIGAAnulacion(da).Anula(7101, 7102)
        Dim fila = BaseBrasaVel.Consultar("SELECT NumeroComprobanteAnula FROM RepartosComprobantes WHERE NumeroComprobante = 7101").Rows(0)
        Assert.Equal(7102L, CLng(fila(0)))
    End Sub

    ''' <summary>Reaches the hook that the sales rules run before a document is cancelled by another.</summary>
    Private Class VentasSIGAAnulacion
        Inherits VentasSIGA
        Public Sub New(ByVal da As Brivitia.Datos.DataAccess)
            MyBase.New(da)
        End Sub
        Public Sub Anula(ByVal numero As Long, ByVal numeroAnula As Long)
            ' Both documents use branch 1, FACT, A and issue point 3, and only the numbers differ.
            OnBeforeAnulaEliminaComprobantes(1, "FACT", "A", 3, numero, "FACT", "A", 3, numeroAnula)
        End Sub
    End Class

End Class

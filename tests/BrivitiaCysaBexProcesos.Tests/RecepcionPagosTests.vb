Imports System.Text
Imports Brivitia.CysaBex.Entidades
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The Banco Macro reply to the investors' payments as its menu row opens it: the file read and its paid rows posted as
''' receipts on the investors' current accounts.
''' </summary>
<Collection("cysabex_procesos")>
Public Class RecepcionPagosTests

    ''' <summary>
    ''' Posts a paid reply line against a charge of a new client and checks both the grid that is
    ''' read and the receipt written to the current account.
    ''' </summary>
    <Fact>
    Public Sub LaRespuestaDelMacroSeLeeYSusPagosSeGrabanComoRecibos()
        Dim c As Cliente = Datos.NuevoCliente("Cobra " & Guid.NewGuid().ToString("N").Substring(0, 6))
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(c)
        ' Derives a charge id per client so runs do not collide; for example, IdCliente 12345
        ' gives 712345, and 1000005 wraps through the Mod to give 700005.
        Dim idCargo As Integer = CInt(c.IdCliente Mod 1000000) + 700000
        ' A bare charge row in period 203501; the reply file refers to it in its Cod. OPG column
        ' as "Cargo" followed by this id.
        BaseCysaBex.Ejecutar("INSERT INTO Cargos (IdCargo, PeriodoLiquidacion, IdCliente) VALUES (@p0, 203501, @p1)", idCargo, c.IdCliente)
        ' What the settlement owes the investor (the collector that pays by bank is the shipped one).
        BaseCysaBex.Ejecutar("INSERT INTO CuentasCorrientes (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, IdCliente, Fecha, ImporteTotal, Saldo) VALUES (1, 'LIQUIDO', 'X', 1, @p0, @p1, @p2, -1000, -1000)",
                             idCargo, c.IdCliente, Date.Today)
        Dim csv = Path.Combine(Path.GetTempPath(), "cysabex_respuesta_macro.csv")
        ' A header and one PAGADA row. The amount is quoted because its decimal comma would
        ' otherwise split the field, and "$ 800,00" must read as 800.
        File.WriteAllLines(csv, {"Nro de envío,Estado,Id,Cod. OPG cliente,Fecha de envío,Fecha Pago,Beneficiario,Forma de Pago,Importe",
                                 "15,PAGADA,1,Cargo " & idCargo & ",05/01/2035,06/01/2035," & c.NombreCliente & ",Transferencia,""$ 800,00"""}, Encoding.UTF8)

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("RecepPagoAInversionistas")
            Dim barra = Ctl(Of ToolStrip)(pantalla, "tstBarra")
            ' The helper supplies the csv path only for the read click.
            Using InversionistasTests.GuardarEn(csv)
                barra.Items("tsbLeerArchivo").PerformClick()
            End Using
            ' Exactly one grid row, matched to the client, showing the -1000 balance of the
            ' LIQUIDO entry and the 800 paid.
            Dim fila = Assert.Single(Ctl(Of UltraGrid)(pantalla, "ugDetalle").Rows.Cast(Of UltraGridRow)())
            Assert.Equal(c.NombreCliente, fila.Cells("NombreCliente").Value.ToString())
            Assert.Equal(-1000D, CDec(fila.Cells("Saldo").Value))
            Assert.Equal(800D, CDec(fila.Cells("ImportePago").Value))

            ' Ticking every row selects the paid line for generation.
            Ctl(Of CheckBox)(pantalla, "chbTodos").Checked = True
            ' What picking the company's bank account in its lookup leaves.
            Dim cuenta = Ctl(Of Brivitia.Controles.Buscador)(pantalla, "bscCuentaBancariaTransfBanc")
            ' Selecciono and Tag carry the pick, with the account id held as text in Tag.
            cuenta.Selecciono = True
            cuenta.Tag = "1"
            barra.Items("tsbGenerarPagos").PerformClick()
            Assert.Contains("Se grabaron exitosamente 1 registros.", mensajes.Textos)
        End Using

        Dim recibo = Assert.Single(BaseCysaBex.Consultar("SELECT * FROM CuentasCorrientes WHERE IdCliente = " & c.IdCliente & " AND IdTipoComprobante = 'PAGO-INV'").Rows.Cast(Of DataRow)())
        Assert.Equal(800D, CDec(recibo("ImporteTotal")))
        ' The balance is the -1000 owed plus the 800 receipt, which leaves -200.
        Assert.Equal(-200D, New Brivitia.Reglas.CuentasCorrientes().GetSaldoCliente(1, c.IdCliente, Nothing, False, "", Nothing, Nothing, "", 0, 0))
    End Sub

    ''' <summary>
    ''' In the MANUAL format the quoted amount has no currency sign and uses a dot for thousands and
    ''' a comma for decimals: "1.800,50" must give 1800.5.
    ''' </summary>
    <Fact>
    Public Sub EnElFormatoManualElImporteEntreComillasSeLeeUnaVez()
        Dim csv = Path.Combine(Path.GetTempPath(), "cysabex_respuesta_manual.csv")
        File.WriteAllLines(csv, {"Nro de envío,Estado,Id,Cod. OPG cliente,Fecha de envío,Fecha Pago,Beneficiario,Forma de Pago,Importe",
                                 "16,PAGADA,1,Cargo 1,05/01/2035,06/01/2035,Manual,Transferencia,""1.800,50"""}, Encoding.UTF8)

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("RecepPagoAInversionistas")
            ' The format is chosen before the read, so the file is parsed with it.
            Ctl(Of ComboBox)(pantalla, "cmbFormatoArchivo").SelectedItem = "MANUAL"
            Using InversionistasTests.GuardarEn(csv)
                Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbLeerArchivo").PerformClick()
            End Using
            Dim fila = Assert.Single(Ctl(Of UltraGrid)(pantalla, "ugDetalle").Rows.Cast(Of UltraGridRow)())
            Assert.Equal(1800.5D, CDec(fila.Cells("ImportePago").Value))
        End Using
    End Sub

End Class

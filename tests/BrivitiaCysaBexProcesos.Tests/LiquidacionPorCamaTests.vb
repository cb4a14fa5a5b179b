Imports Brivitia.CysaBex.Entidades

''' <summary>
''' The charges of the per-rack settlement, made from its screen, in the jobs that follow as their menu rows open them: the
''' invoices of the charges (historic) and the expense print with taxes.
''' </summary>
<Collection("cysabex_procesos")>
Public Class LiquidacionPorCamaTests

    ''' <summary>
    ''' A rack with add-ons of 100 and 50, settled on the per-rack screen (or the settlement screen named, by its button) and its
    ''' charge invoiced on the historic invoices screen (or the one named), whose period opens without a message; returns the period.
    ''' </summary>
    Private Shared Function CamaLiquidadaYFacturada(ByVal cama As Cama, Optional ByVal facturas As String = "GenerarFacturasDeCargosHistoricos",
                                                    Optional ByVal liquidacion As String = "GeneracionLiquidacionPorCama", Optional ByVal generar As String = "tsbGeneracion") As Integer
        For Each monto In {100D, 50D}
            Call New Brivitia.CysaBex.Reglas.AdicionalesCamas().Insertar(New AdicionalCama With {.IdCama = cama.IdCama, .Monto = monto, .Cantidad = 1D,
                                                                                                  .IdAdicionalLiquidacion = CargosTests.NuevoAdicional("Adicional " & monto, monto).IdAdicionalLiquidacion})
        Next
        Dim periodo As Integer
        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)(liquidacion)
            periodo = Integer.Parse(Ctl(Of DateTimePicker)(pantalla, "dtpPeriodo").Value.ToString("yyyyMM"))
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items(generar).PerformClick()
            Application.DoEvents()
        End Using
        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)(facturas)
            Ctl(Of DateTimePicker)(pantalla, "dtpPeriodo").Value = New Date(periodo \ 100, periodo Mod 100, 1)
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Assert.Empty(mensajes.Textos)
            Ctl(Of TextBox)(pantalla, "txtTotalGastosNeto210").Text = "500"
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbGenerarFacturas").PerformClick()
            Application.DoEvents()
            Assert.Contains(mensajes.Textos, Function(t) t.Contains("FACTURAS se Realiz"))
        End Using
        Return periodo
    End Function

    <Fact>
    Public Sub LaFacturaHistoricaDelCargoPorCamaLlevaSusAdicionales()
        Dim emb = BaseProcesos.NuevaEmbarcacion("Cama facturada " & Guid.NewGuid().ToString("N").Substring(0, 6))
        Dim periodo = CamaLiquidadaYFacturada(emb.Cama)

        Dim factura = Assert.Single(BaseCysaBex.Consultar("SELECT * FROM Ventas WHERE IdTipoComprobante = 'FACT-INV' AND IdCliente = " & emb.Clientes.Single().IdCliente).Rows.Cast(Of DataRow)())
        Dim lineas = BaseCysaBex.Consultar("SELECT SUM(Precio * Cantidad) FROM VentasProductos WHERE IdTipoComprobante = 'FACT-INV' AND NumeroComprobante = " & CLng(factura("NumeroComprobante")))
        Assert.Equal(150D, CDec(lineas.Rows(0)(0)))
        Assert.True(CDec(factura("ImporteTotal")) >= 150D)
    End Sub

    <Fact>
    Public Sub LaFacturaDelCargoSeGeneraTrasGrabarLosParametrosAdicionales()
        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("ParametrosAplicacion")
            Ctl(Of ToolStrip)(pantalla, "tspFacturacion").Items("tsbGrabar").PerformClick()
        End Using
        Dim emb = BaseProcesos.NuevaEmbarcacion("Cama con parametros " & Guid.NewGuid().ToString("N").Substring(0, 6))
        CamaLiquidadaYFacturada(emb.Cama, "GenerarFacturasDeCargos")

        ' The invoice carries the products of the concepts the parameters screen saved.
        Assert.Single(BaseCysaBex.Consultar("SELECT * FROM Ventas WHERE IdTipoComprobante = 'FACT-INV' AND IdCliente = " & emb.Clientes.Single().IdCliente).Rows)
    End Sub

    <Fact>
    Public Sub LaImpresionDeExpensasConImpuestosMuestraElCargoFacturado()
        Dim emb = BaseProcesos.NuevaEmbarcacion("Cama impresa " & Guid.NewGuid().ToString("N").Substring(0, 6))
        Dim idCliente = emb.Clientes.Single().IdCliente
        Dim datos = ExpensasDeLaNave1(CamaLiquidadaYFacturada(emb.Cama))

        ' The charge's row, with the VAT of its invoice (VentasImpuestos read by its letter column Letra and the tax type the invoicing writes).
        Dim iva = BaseCysaBex.Consultar("SELECT SUM(I.Importe) FROM VentasImpuestos I INNER JOIN Ventas V ON V.IdTipoComprobante = I.IdTipoComprobante" &
                                        " AND V.LetraComprobante = I.Letra AND V.NumeroComprobante = I.NumeroComprobante WHERE V.IdCliente = " & idCliente)
        Assert.True(CDec(iva.Rows(0)(0)) > 0D)
        Assert.Equal(CDec(iva.Rows(0)(0)), CDec(Assert.Single(datos.Select("IdCliente = " & idCliente))("TotalImpuestos")))
    End Sub

    ''' <summary>The period's expense print of shed 1 (NAVE1) with VAT, printed without a message; the rows the report viewer shows.</summary>
    Private Shared Function ExpensasDeLaNave1(ByVal periodo As Integer) As DataTable
        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("ImpresionDeExpensas")
            Ctl(Of DateTimePicker)(pantalla, "dtpPeriodo").Value = New Date(periodo \ 100, periodo Mod 100, 1)
            Ctl(Of ComboBox)(pantalla, "cmbAreaComun").SelectedValue = "NAVE1"
            Assert.True(Ctl(Of CheckBox)(pantalla, "chbIncluyeIVA").Checked)
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbImpresion").PerformClick()
            Application.DoEvents()
            Assert.Empty(mensajes.Textos)

            Dim visor = Application.OpenForms.OfType(Of Brivitia.Win.VisorReportes)().Last()
            Dim datos = DirectCast(visor.rvReporte.LocalReport.DataSources(0).Value, DataTable)
            visor.Close()
            Return datos
        End Using
    End Function

    <Fact>
    Public Sub EnModoCamaElPeriodoLiquidadoSeAbreYSeFactura()
        Dim emb = BaseProcesos.NuevaEmbarcacion("Cama por cama " & Guid.NewGuid().ToString("N").Substring(0, 6))
        BaseProcesos.Parametro("CargosCalcularPor", "CAMA")
        Try
            CamaLiquidadaYFacturada(emb.Cama, "GenerarFacturasDeCargos")
        Finally
            BaseProcesos.Parametro("CargosCalcularPor", "ACCION")
        End Try
        Assert.Single(BaseCysaBex.Consultar("SELECT * FROM Ventas WHERE IdTipoComprobante = 'FACT-INV' AND IdCliente = " & emb.Clientes.Single().IdCliente).Rows)
    End Sub

    ''' <summary>
    ''' In CAMA mode the period settlement charges a rack with charges its own rent inside its periods, with its add-ons; the
    ''' charge carries its rack, its holder's invoice of charges replaces the settlement's vouchers in the current account, and
    ''' the expense print of the rack's shed lists it.
    ''' </summary>
    <Fact>
    Public Sub EnModoCamaLaLiquidacionDelPeriodoCobraElAlquilerDeLaCamaQueSeFacturaYSeImprime()
        Dim cama = Datos.NuevaCama("R")
        cama.ImporteAlquiler = 1000D
        cama.PeriodoDesdeImpAlquiler = 200001
        cama.SeUtilizaEnCargos = True
        Call New Brivitia.CysaBex.Cliente.Camas().Actualizar(cama)
        Dim idCliente = Datos.NuevoTitular("Alquiler de cama " & Guid.NewGuid().ToString("N").Substring(0, 6), cama).IdCliente
        BaseProcesos.Parametro("CargosCalcularPor", "CAMA")
        Dim periodo As Integer
        Try
            periodo = CamaLiquidadaYFacturada(cama, "GenerarFacturasDeCargos", "GeneracionLiquidacion", "tsbGenerarLiquidacion")
        Finally
            BaseProcesos.Parametro("CargosCalcularPor", "ACCION")
        End Try

        Dim cargo = Assert.Single(BaseCysaBex.Consultar("SELECT * FROM Cargos WHERE PeriodoLiquidacion = " & periodo & " AND IdCliente = " & idCliente).Rows.Cast(Of DataRow)())
        Assert.Equal(cama.CodigoCama, cargo("CodigoCama").ToString())
        Assert.Equal(1000D, CDec(cargo("ImporteAlquiler")))
        Assert.Equal(150D, CDec(cargo("ImporteTotalAdicionales")))
        ' One invoice of the whole charge (rent and add-ons), the holder's only voucher in the current account.
        Dim factura = Assert.Single(BaseCysaBex.Consultar("SELECT * FROM Ventas WHERE IdTipoComprobante = 'FACT-INV' AND IdCliente = " & idCliente).Rows.Cast(Of DataRow)())
        Assert.Equal(1150D, CDec(factura("ImporteTotal")))
        Assert.Equal({"FACT-INV"}, BaseCysaBex.Consultar("SELECT IdTipoComprobante FROM CuentasCorrientes WHERE IdCliente = " & idCliente).Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()))
        Assert.Single(ExpensasDeLaNave1(periodo).Select("IdCliente = " & idCliente))
    End Sub

End Class

Imports Brivitia.CysaBex.Entidades

''' <summary>
''' The charges of the per-rack settlement, made from its screen, in the jobs that follow as their menu rows open them: the
''' invoices of the charges (historic) and the expense print with taxes.
''' </summary>
<Collection("cysabex22_procesos")>
Public Class LiquidacionPorCamaTests

    ''' <summary>
    ''' A holder of a rack with add-ons of 100 and 50, the rack settled on the per-rack screen and its charge invoiced on the
    ''' historic invoices screen (or the one named), whose period opens without a message; returns the period.
    ''' </summary>
    Private Shared Function CamaLiquidadaYFacturada(ByVal titular As Embarcacion, Optional ByVal facturas As String = "GenerarFacturasDeCargosHistoricos") As Integer
        For Each monto In {100D, 50D}
            Call New Brivitia.CysaBex.Reglas.AdicionalesCamas().Insertar(New AdicionalCama With {.IdCama = titular.Cama.IdCama, .Monto = monto, .Cantidad = 1D,
                                                                                                  .IdAdicionalLiquidacion = CargosTests.NuevoAdicional("Adicional " & monto, monto).IdAdicionalLiquidacion})
        Next
        Dim periodo As Integer
        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("GeneracionLiquidacionPorCama")
            periodo = Integer.Parse(Ctl(Of DateTimePicker)(pantalla, "dtpPeriodo").Value.ToString("yyyyMM"))
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbGeneracion").PerformClick()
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
        Dim periodo = CamaLiquidadaYFacturada(emb)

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
        CamaLiquidadaYFacturada(emb, "GenerarFacturasDeCargos")

        ' The invoice carries the products of the concepts the parameters screen saved.
        Assert.Single(BaseCysaBex.Consultar("SELECT * FROM Ventas WHERE IdTipoComprobante = 'FACT-INV' AND IdCliente = " & emb.Clientes.Single().IdCliente).Rows)
    End Sub

    <Fact>
    Public Sub LaImpresionDeExpensasConImpuestosMuestraElCargoFacturado()
        Dim emb = BaseProcesos.NuevaEmbarcacion("Cama impresa " & Guid.NewGuid().ToString("N").Substring(0, 6))
        Dim idCliente = emb.Clientes.Single().IdCliente
        Dim periodo = CamaLiquidadaYFacturada(emb)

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
            ' The charge's row, with the VAT of its invoice (VentasImpuestos read by its letter column Letra and the tax type the invoicing writes).
            Dim iva = BaseCysaBex.Consultar("SELECT SUM(I.Importe) FROM VentasImpuestos I INNER JOIN Ventas V ON V.IdTipoComprobante = I.IdTipoComprobante" &
                                            " AND V.LetraComprobante = I.Letra AND V.NumeroComprobante = I.NumeroComprobante WHERE V.IdCliente = " & idCliente)
            Assert.True(CDec(iva.Rows(0)(0)) > 0D)
            Assert.Equal(CDec(iva.Rows(0)(0)), CDec(Assert.Single(datos.Select("IdCliente = " & idCliente))("TotalImpuestos")))
        End Using
    End Sub

    <Fact>
    Public Sub EnModoCamaElPeriodoLiquidadoSeAbreYSeFactura()
        Dim emb = BaseProcesos.NuevaEmbarcacion("Cama por cama " & Guid.NewGuid().ToString("N").Substring(0, 6))
        BaseProcesos.Parametro("CargosCalcularPor", "CAMA")
        Try
            CamaLiquidadaYFacturada(emb, "GenerarFacturasDeCargos")
        Finally
            BaseProcesos.Parametro("CargosCalcularPor", "ACCION")
        End Try
        Assert.Single(BaseCysaBex.Consultar("SELECT * FROM Ventas WHERE IdTipoComprobante = 'FACT-INV' AND IdCliente = " & emb.Clientes.Single().IdCliente).Rows)
    End Sub

End Class

Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Win

''' <summary>
''' ExportarPDF's jobs: each renders its report template through the report viewer stand-in to a PDF file, whose
''' document title is the template's name.
''' </summary>
<Collection("cysabex_procesos")>
Public Class ExportarPDFTests

    Private Shared Function Carpeta() As String
        ' Each call makes a fresh folder named with eight characters of a new GUID. This way,
        ' files from other tests cannot match the Single() lookups.
        Dim ruta As String = Path.Combine(Path.GetTempPath(), "pdf_cargos_" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(ruta)
        Return ruta
    End Function

    ''' <summary>The file is a PDF whose title (the stand-in writes the report's name there) is the template's.</summary>
    Private Shared Sub EsPdfDe(ByVal archivo As String, ByVal reporte As String)
        Assert.True(File.Exists(archivo), archivo)
        ' ASCII decoding keeps the PDF's header and literal strings readable. Bytes outside ASCII
        ' become '?', which the checks never look for.
        Dim texto As String = System.Text.Encoding.ASCII.GetString(File.ReadAllBytes(archivo))
        Assert.StartsWith("%PDF", texto)
        ' A PDF literal string is enclosed in parentheses, so "(name)" matches the title string
        ' exactly rather than any text that contains the name.
        Assert.Contains("(" & reporte & ")", texto)
    End Sub

    ''' <summary>An invoice of charges to a new holder of a rack and its boat, whose mail address is correo.</summary>
    Private Shared Function FacturaDeCargos(ByVal correo As String) As Brivitia.Entidades.Venta
        Dim cama As Cama = Datos.NuevaCama("PDF")
        ' The holder is reloaded through the client rules, so the invoice is built from the client
        ' as saved.
        Dim cliente As Cliente = New Brivitia.CysaBex.Reglas.Clientes().GetUno(Datos.NuevoTitular("Comprobante PDF", cama, correo).IdCliente)
        Return Datos.NuevaFacturaDeCargos(cliente, Datos.NuevaEmbarcacion("Exportable", cliente, cama), cama)
    End Function

    <Fact>
    Public Sub ElComprobanteDeUnaVentaSeExportaAPdfDesdeLaVentaGrabada()
        Dim carpetaPdf As String = Carpeta()
        ' ArmarDocumento writes into the folder named by the RutaComprobantesElectronicos
        ' parameter. Pointing that parameter at the fresh folder makes its file the only
        ' candidate.
        BaseProcesos.Parametro(Parametro.Parametros.RutaComprobantesElectronicos.ToString(), carpetaPdf)
        Dim venta As Brivitia.Entidades.Venta = FacturaDeCargos(String.Empty)

        ExportarPDF.ArmarDocumento(venta, "Su factura", "Adjuntamos su factura.")

        ' The file name ends in an underscore and the voucher number padded to eight digits, so
        ' number 57 matches *_00000057.pdf. Single fails on zero or several matches.
        Dim archivo As String = Directory.GetFiles(carpetaPdf, "*_" & venta.NumeroComprobante.ToString("00000000") & ".pdf").Single()
        EsPdfDe(archivo, "Brivitia.Win.Comprobante.rdlc")
        ' The sale reloaded for it carries what the voucher prints: the client, the line, the taxes and the payment form.
        Dim grabada = New Brivitia.CysaBex.Reglas.Ventas().GetUna(venta.IdSucursal, "FACTCARGOS", venta.LetraComprobante, venta.CentroEmisor, venta.NumeroComprobante)
        Assert.Equal("Comprobante PDF", grabada.Cliente.NombreCliente)
        Assert.Equal("Expensas", grabada.VentasProductos.Single().Producto.NombreProducto)
        Assert.Equal(grabada.ImporteTotal, grabada.Subtotal + grabada.TotalImpuestos)
        Assert.Equal(2, grabada.FormaPago.IdFormasPago)
    End Sub

    <Fact>
    Public Sub ElComprobanteSeEnviaPorCorreoAlClienteConElPdfAdjunto()
        Dim carpetaPdf As String = Carpeta()
        BaseProcesos.Parametro(Parametro.Parametros.RutaComprobantesElectronicos.ToString(), carpetaPdf)
        EnvioMasivoTests.ServidorLocal()
        Dim destino = EnvioMasivoTests.Buzon()
        Dim venta As Brivitia.Entidades.Venta = FacturaDeCargos(destino.Key)
        Dim asunto As String = "Factura " & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' Mailing is switched on only around the call. The Finally switches it back off even if
        ' ArmarDocumento throws, so later tests on the shared database send no mail.
        BaseProcesos.Parametro("EnviaMailComprobanteElectronico", "True")
        Try
            ExportarPDF.ArmarDocumento(venta, asunto, "Adjuntamos su factura.")
        Finally
            BaseProcesos.Parametro("EnviaMailComprobanteElectronico", "False")
        End Try

        ' Only one PDF can be in the fresh folder. Its file name is what the mail is expected to
        ' carry as the attachment.
        Dim archivo As String = Path.GetFileName(Directory.GetFiles(carpetaPdf).Single())
        Dim correo As String = EnvioMasivoTests.Recibido(destino.Value, asunto)
        Assert.NotNull(correo)
        Assert.Contains(archivo, correo)
    End Sub

    <Fact>
    Public Sub LasExpensasDeLaNaveSeExportanAPdf()
        ' The tables carry the column names the template reads. The two concepts, 600 and 300, add
        ' up to the expense's total of 900.
        Dim expensas As New DataTable("Expensas")
        expensas.Columns.Add("IdExpensa", GetType(Integer))
        expensas.Columns.Add("IdCliente", GetType(Long))
        expensas.Columns.Add("ImporteTotal", GetType(Decimal))
        expensas.Rows.Add(1, 10L, 900D)
        Dim conceptos As New DataTable("Conceptos")
        conceptos.Columns.Add("IdConcepto", GetType(Integer))
        conceptos.Columns.Add("NombreConcepto", GetType(String))
        conceptos.Columns.Add("IdRubroConcepto", GetType(Integer))
        conceptos.Columns.Add("NombreRubroConcepto", GetType(String))
        conceptos.Columns.Add("ImporteALiquidar", GetType(Decimal))
        conceptos.Rows.Add(6, "Pintura", 1, "Mantenimiento", 600D)
        conceptos.Rows.Add(7, "Limpieza", 2, "Servicios", 300D)
        Dim archivo As String = Path.Combine(Carpeta(), "expensas.pdf")

        ' The add-on, voucher and detail tables are passed empty. Only the producing of a PDF from
        ' the right template is checked.
        Call New ExportarPDF().Exportar(expensas, conceptos, New DataTable("Adicionales"), New DataTable("Voucher"), New DataTable("Detalle"), "01/2038", archivo)

        EsPdfDe(archivo, "Brivitia.CysaBex.Win.CargosPorNave.rdlc")
    End Sub

    <Fact>
    Public Sub LaListaDeRecuperoSeExportaAPdf()
        Dim embarcaciones As New DataTable("Cargos")
        embarcaciones.Columns.Add("NombreEmbarcacion", GetType(String))
        embarcaciones.Columns.Add("ImporteTotal", GetType(Decimal))
        embarcaciones.Rows.Add("Recupero", 450D)
        Dim archivo As String = Path.Combine(Carpeta(), "recupero.pdf")

        Call New ExportarPDF().Exportar(embarcaciones, "01/2038", archivo)

        EsPdfDe(archivo, "Brivitia.CysaBex.Win.Cargos.rdlc")
    End Sub

    <Fact>
    Public Sub ElCodigoDeBarrasDeUnComprobanteElectronicoTerminaEnSuDigitoVerificador()
        ' Odd positions weigh 3 and the digit completes the next multiple of ten: 3 x 61 + 39 = 222 gives 8.
        Assert.Equal("305000109120100037123456789012331122035" & "8",
                     New Brivitia.CysaBex.Win.Publicos().GetCodigoBarrasFE(30500010912D, 1, 3, "71234567890123", New Date(2035, 12, 31)))
    End Sub

End Class

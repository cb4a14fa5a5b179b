Imports Brivitia.CysaBex.Win

''' <summary>
''' The bank files as the program builds and reads them: the direct-debit processes through Brivitia.Win's
''' IDebitosDirectosProceso, the Macro payment files as GenerarPagosAInversionistas hands them its grids' tables,
''' and the replies (Pago Mis Cuentas collections, Macro CSV) read back.
''' </summary>
<Collection("cysabex_procesos")>
Public Class ArchivosBancariosTests

    ''' <summary>
    ''' Builds a grid table: the comma list names the columns, Selec is typed Boolean and the rest
    ''' Object, and each array becomes one row in column order; an array longer than the column list
    ''' makes Rows.Add throw.
    ''' </summary>
    Private Shared Function Tabla(ByVal columnas As String, ParamArray filas()() As Object) As DataTable
        Dim dt As New DataTable()
        For Each c In columnas.Split(","c)
            dt.Columns.Add(c, If(c = "Selec", GetType(Boolean), GetType(Object)))
        Next
        For Each f In filas
            dt.Rows.Add(f)
        Next
        Return dt
    End Function

    <Fact>
    Public Sub PagoMisCuentasEscribeLasFacturasSeleccionadasConEncabezadoYCierre()
        ' The company number 1234 follows the first four characters of the header and footer
        ' lines.
        BaseProcesos.Parametro("NROEMPRESABANELCO", "1234")
        ' Only the first row is selected; the second, with Selec False, must not be written.
        Dim dt = Tabla("Selec,ReferenciaPMC,IdTipoComprobante,Letra,CentroEmisor,NumeroComprobante,Saldo,Observacion,Fecha",
                       {True, "20123456", "FACT", "B", "5", "1234", "1500.5", "", New Date(2026, 11, 1)},
                       {False, "20999999", "FACT", "B", "5", "1235", "99", "", New Date(2026, 11, 1)})
        Dim archivo = Path.GetTempFileName()
        Dim dd As Brivitia.Win.IDebitosDirectosProceso = New PagoMisCuentasProceso()

        ' The last argument is the due date that is written into the detail line.
        dd.CrearDD(dt, Nothing, archivo, New Date(2026, 12, 20))

        Dim lineas = File.ReadAllLines(archivo)
        ' One selected row gives one record, and the file holds a header, a detail and a footer,
        ' each 280 characters wide.
        Assert.Equal(1, dd.NumeroDeRegistros)
        Assert.Equal(3, lineas.Length)
        Assert.All(lineas, Sub(l) Assert.Equal(280, l.Length))
        ' Header: four fixed characters, the company number and today's date as yyyyMMdd.
        Assert.StartsWith("04001234" & Today.ToString("yyyyMMdd"), lineas(0))
        ' Detail: reference padded to 19, type padded to 8, letter, issue point in 3 digits and
        ' number in 8, then the due date and the balance in cents over 11 digits, so 1500.5
        ' becomes 00000150050.
        Assert.StartsWith("5" & "20123456".PadRight(19) & "FACT    B00500001234".PadRight(20) & "0" & "20261220" & "00000150050", lineas(1))
        ' The period text is the year and month of the row's Fecha.
        Assert.Contains("Periodo: 2026/11", lineas(1))
        ' Footer: the record count over 7 digits (0000001) and the total in cents over 16
        ' (150050), matching the one selected balance.
        Assert.StartsWith("94001234" & Today.ToString("yyyyMMdd") & "0000001" & "0000000" & "0000000000150050", lineas(2))
    End Sub

    <Fact>
    Public Sub LasCobranzasDePagoMisCuentasSeLeenConElClienteDeSuDocumento()
        BaseProcesos.Parametro("NROEMPRESABANELCO", "1234")
        ' The client is stored first, so the file's reference, its NroDocCliente, can be resolved
        ' to the client's name.
        Dim cliente = Datos.NuevoCliente("Gomez Ana")
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(cliente)
        ' The reference is the client's document number, followed by the same comprobante key,
        ' dates and the amount in cents (00000150050 is read as 1500.5); the date after the amount
        ' is read back as FechaAcreditacion.
        Dim detalle = "5" & cliente.NroDocCliente.ToString().PadRight(19) & "FACT    B00500001234".PadRight(20) & "20261220" & "0" & "20261215" &
                      "00000150050" & "0" & "20261216" & "01" & "0007" & "082"
        Dim archivo = Path.GetTempFileName()
        File.WriteAllLines(archivo, {"0400123420261216", detalle, "9400123420261216" & "0000001"})

        Dim leido As ArchivoCobranzasPMC
        Using lector As New StreamReader(archivo)
            leido = New ArchivoCobranzasPMC().GetInfo(lector)
        End Using

        Dim dato = Assert.Single(leido.Datos)
        Assert.Equal("Gomez Ana", dato.NombreCliente)
        Assert.Equal(1500.5D, dato.Importe)
        Assert.Equal(New Date(2026, 12, 16), dato.FechaAcreditacion)
        ' A stream holding only a header with other company digits (9999) must throw;
        ' Assert.Throws requires exactly Exception, not a subclass.
        Assert.Throws(Of Exception)(Sub() Call New ArchivoCobranzasPMC().GetInfo(New StreamReader(New MemoryStream(Text.Encoding.ASCII.GetBytes("040099992026121" & "6")))))
    End Sub

    <Fact>
    Public Sub ElDebitoDirectoCredicoopEscribeUnaLineaPorClienteSeleccionado()
        BaseProcesos.Parametro("NUMEROEMPRESACREDICOOP", "4321")
        BaseProcesos.Parametro("CUITEMPRESA", "30712345678")
        Dim cbu = "1910000000000000000001"
        ' Only client 77 is selected.
        Dim dt = Tabla("Selec,CodigoCliente,CBU,SaldoCtaCte", {True, "77", cbu, "1234.5"}, {False, "78", cbu, "10"})
        Dim archivo = Path.GetTempFileName()
        Dim dd As Brivitia.Win.IDebitosDirectosProceso = New DebitosDirectosProcesoCredicocop()

        dd.CrearDD(dt, Nothing, archivo, New Date(2026, 12, 20))

        Dim linea = Assert.Single(File.ReadAllLines(archivo))
        Assert.Equal(1, dd.NumeroDeRegistros)
        ' The line holds five fixed characters, the debit date, company 4321, the client code
        ' padded left to 22, P, the CBU, the balance in cents over 11 digits (1234.5 becomes
        ' 00000123450), the company CUIT, the word Servicios and the debit date again.
        Assert.Equal("19151" & "20261220" & "4321" & "77".PadLeft(22) & "P" & cbu & "00000123450" & "30712345678" & " Servicios" & "20261220", linea)
    End Sub

    <Fact>
    Public Sub LosPagosAInversionistasDelMacroEscribenBeneficiariosYOrdenesDeAnchoFijo()
        BaseProcesos.Parametro("SucursalBancoPagoAInversionistas", "12")
        BaseProcesos.Parametro("CuentaPagoAInversionistas", "3000123")
        ' Only the first beneficiary is selected; the second, with null conditions, must not be
        ' written.
        Dim beneficiarios = Tabla("Selec,TipoDocCliente,NroDocCliente,NombreCliente,Direccion,IdLocalidad,NombreLocalidad,IdCondicionIngresosBrutos,NombreCondicionIngresosBrutos,IdCondicionGanancias,NombreCondicionGanancias,IdCategoriaFiscal,NombreCategoriaFiscal,IngresosBrutos,IdCondicionIVAMacro,CBU",
                                  {True, "CUIT", 20123456789L, "Perez Juan", "San Martin 100", 2000, "Rosario", 1, "Local", 2, "Inscripto", 1, "RI", "0211234567", 1, "2850000000000000000001"},
                                  {False, "DNI", 123L, "Otro", "", 2000, "Rosario", DBNull.Value, "", DBNull.Value, "", 1, "RI", "", 1, ""})
        ' Both orders are selected: the first has no ImporteAPagar, the second has one.
        Dim ordenes = Tabla("Selec,TipoDocCliente,NroDocCliente,NombreCliente,IdCargo,Saldo,SaldoCtaCte,ImporteAPagar,CBU",
                            {True, "CUIT", 20123456789L, "Perez Juan", 41, 1000D, 900D, DBNull.Value, "2850000000000000000001"},
                            {True, "CUIT", 20999999999L, "Diaz Luis", 42, 500D, 400D, 250.25D, "0110000000000000000002"})
        Dim bnf = Path.GetTempFileName(), opg = Path.GetTempFileName()

        Call New PagoAInversionistasBnfMacro().CrearDD(beneficiarios, bnf)
        ' The orders are asserted below with the first and the second date passed here, in that
        ' order.
        Call New PagoAInversionistasOrdPagoMacro().CrearDD(ordenes, opg, New Date(2026, 12, 22), New Date(2026, 12, 23), "Firmante 1", True)

        Dim lineaBnf = Assert.Single(File.ReadAllLines(bnf))
        ' One selected beneficiary gives one 222-character line that begins with document type,
        ' number and name and ends with the IngresosBrutos value, a space and the CBU.
        Assert.Equal(222, lineaBnf.Length)
        Assert.StartsWith("CUIT20123456789Perez Juan", lineaBnf)
        Assert.EndsWith("0211234567 2850000000000000000001", lineaBnf)
        Dim lineasOpg = File.ReadAllLines(opg)
        Assert.Equal(2, lineasOpg.Length)
        Assert.All(lineasOpg, Sub(l) Assert.Equal(141, l.Length))
        ' Branch 12 padded to 4 and account 3000123 padded to 15 lead each order line, then the
        ' document, Cargo plus IdCargo padded to 30, and a date. With ImporteAPagar null, the
        ' first order pays SaldoCtaCte 900 rather than Saldo 1000 (000000000090000), and the
        ' second pays its 250.25 (000000000025025).
        Assert.StartsWith("0012000000003000123CUIT20123456789" & "Cargo 41".PadRight(30) & "20261222" & "000000000090000", lineasOpg(0))
        Assert.StartsWith("0012000000003000123CUIT20999999999" & "Cargo 42".PadRight(30) & "20261223" & "000000000025025", lineasOpg(1))
    End Sub

    <Fact>
    Public Sub LaRespuestaDelMacroSeLeeDeSuCsv()
        ' The header line is skipped, and the quoted fields of the data line keep their commas
        ' until they are read.
        Dim archivo = Path.GetTempFileName()
        File.WriteAllLines(archivo, {"Envio,Id,Estado,...",
            "15,301,Pagada,2026-12-16,""Perez, Juan"",OA1,Casa Central,Cargo 41,3000123,x,Transferencia,2026-12-17,,,""$1500.50"",Firmante 1,9001"})

        Dim respuestas As List(Of ArchivoPagoAInversionistasRespuesta)
        Using lector As New StreamReader(archivo)
            respuestas = New ArchivoPagoAInversionistasRespuesta().GetInfo(lector)
        End Using

        Dim r = Assert.Single(respuestas)
        Assert.Equal("Cargo 41", r.CodOpgCliente)
        ' The comma inside the quoted name comes back as a period.
        Assert.Equal("Perez. Juan", r.Beneficiario)
        ' The quoted $1500.50 is read as 1500.5; the eighth field becomes CodOpgCliente and the
        ' last becomes NroRecibo.
        Assert.Equal(1500.5D, r.ImportePago)
        Assert.Equal(9001L, r.NroRecibo)
    End Sub

End Class

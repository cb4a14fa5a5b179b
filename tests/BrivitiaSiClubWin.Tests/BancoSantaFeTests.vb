Imports Brivitia.SiClub.Win

''' <summary>
''' Banco Santa Fe files of Brivitia.SiClub.Win: the 42-digit collection line with its check digit, the collection file, and the
''' 225-wide direct-debit presentation file.
''' </summary>
<Collection("siclub_win")>
Public Class BancoSantaFeTests

    <Fact>
    Public Sub LineaDeCobranzaTieneAnchoFijoYDigitoVerificador()
        Dim linea As New BancoSantaFeLinea With {
            .IdentificacionUsuario = 30123456,
            .FechaPrimerVencimiento = New Date(2024, 2, 1),
            .ImportePrimerVencimiento = 1234.56D}

        ' 000 + 0786 + 1 + doc(20) + 1 + "4032" (year digit, day 32) + cents(8) + check digit:
        ' weights 1,3,5,7,9,3,... give 479, half truncated is 239, so the digit is 9.
        Assert.Equal("000078610000000000003012345614032001234569", linea.GetLinea())
    End Sub

    <Fact>
    Public Sub ArchivoDeCobranzaDejaAfueraLosImportesEnCero()
        Dim banco As New BancoSantaFe()
        banco.Lineas.Add(New BancoSantaFeLinea With {.IdentificacionUsuario = 1, .FechaPrimerVencimiento = New Date(2024, 3, 10), .ImportePrimerVencimiento = 10D})
        banco.Lineas.Add(New BancoSantaFeLinea With {.IdentificacionUsuario = 2, .FechaPrimerVencimiento = New Date(2024, 3, 10), .ImportePrimerVencimiento = 0D})
        Dim archivo As String = Path.GetTempFileName()
        banco.GrabarArchivo(archivo)

        Dim lineas = File.ReadAllLines(archivo)
        Assert.Equal(1, lineas.Length)
        Assert.Equal(42, lineas(0).Length)
        Assert.Equal(banco.Lineas(0).GetLinea(), lineas(0))
    End Sub

    <Fact>
    Public Sub PresentacionDeDebitosTieneCabeceraYDetalleDe225()
        Dim dt As New DataTable()
        For Each c In {"IdCuentaBancariaClase", "CBU", "NombreCuenta", "ImporteTotal", "Periodo", "NroDocSocio"}
            dt.Columns.Add(c)
        Next
        dt.Rows.Add("1", "0110599520000012345678", "PEREZ JUAN", "1500.25", "202403", "20123456789")
        dt.Rows.Add("2", "0110599520000087654321", "GOMEZ ANA", "99.5", "202403", "27222333444")
        Dim archivo As String = Path.GetTempFileName()

        Dim dd As IDebitosDirectosProceso = New DebitosDirectosProcesoSantaFe()
        dd.CrearDD(dt, 123, 45, "CUOTAS", archivo)

        Dim lineas = File.ReadAllLines(archivo)
        Assert.Equal(2, dd.NumeroDeRegistros)
        Assert.Equal(3, lineas.Length)
        Assert.All(lineas, Sub(l) Assert.Equal(225, l.Length))
        ' Header: 9996, company, agreement, date, file number, total in thousandths (14), count (6), service.
        Assert.Equal("999601230045" & Date.Now.ToString("yyyyMMdd") & "000001" & "00000001599750" & "000002" & "CUOTAS    ", lineas(0).Substring(0, 56))
        ' Detail: system 00 for account class 1 (01 otherwise), "0000", CBU (22), operation 01, amount (14),
        ' imputation date = file date + 3, voucher = period (10), CUIT (11), account name (16).
        Assert.Equal("000000" & "0110599520000012345678" & "01" & "00000001500250" & Date.Now.AddDays(3).ToString("yyyyMMdd") &
                     "0000202403" & "20123456789" & "PEREZ JUAN      ", lineas(1).Substring(0, 89))
        Assert.StartsWith("01", lineas(2))
    End Sub

    <Fact>
    Public Sub RespuestaDeDebitosLeeUnComprobanteDeDiezCifras()
        ' Header (46) and one 225-wide detail whose voucher is 9999999999.
        Dim detalle As String = "000000" & "0110599520000012345678" & "01" & "00000001500250" & "20240313" & "9999999999" & "20123456789" & "PEREZ JUAN      " &
                                New String(" "c, 31) & "01" & "000" & New String(" "c, 60) & "20240313" & "0123" & "0045" & "20240310" & "000001" & New String(" "c, 10)
        Using lector As New StreamReader(New MemoryStream(Text.Encoding.ASCII.GetBytes("999601230045" & "20240313" & "000001" & "00000001500250" & "000001" & vbCrLf & detalle)))
            Dim respuesta = New ArchivoDebitoRespuestaBSF().GetInfo(lector)
            Assert.Equal(9999999999L, CLng(Assert.Single(respuesta.Datos).NroComprobante))
        End Using
    End Sub

End Class

Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.Reglas

''' <summary>The fines' payment files, read line by line and saved as the reception screen saves them.</summary>
<Collection("dominios")>
Public Class MultasTests

    ''' <summary>
    ''' The parameter only makes xUnit prepare the shared database before the class runs; its value
    ''' is never read.
    ''' </summary>
    Public Sub New(ByVal bd As BaseDominios)
    End Sub

    <Fact>
    Public Sub UnaLineaDePagoPagaLaCuotaYUnaDeInformePagaLaMulta()
        ' A fine of 5000 with an active agreement whose first installment is 2500. The payment
        ' line below must land on that installment.
        BaseDominios.Ejecutar("INSERT INTO Multas (IdMulta, IdOrigen, NumeroActa, Dominio, Infractor, ImporteMulta, Pago) VALUES (301, '01', 4567, 'AB123CD', 'RUIZ PEDRO', 5000, 0)")
        BaseDominios.Ejecutar("INSERT INTO AcuerdosMultas (IdPromesaDePago, IdMulta, Estado, TipoPromesa) VALUES (1, 301, 'ACTIVA', 'P')")
        BaseDominios.Ejecutar("INSERT INTO AcuerdosMultasDetalle (IdPromesaDePago, IdMulta, Periodo, Importe, NumeroCuota, FechaCuota) VALUES (1, 301, '1', 2500, 1, '20240301')")

        ' The 34 characters hold fields of 3, 8, 2, 13 and 8. The 13-digit 0000000250000 is read
        ' in cents as the 2500 asserted below, and 20240305 becomes the installment's payment
        ' date.
        Dim pago As New Multa("P01" & "00004567" & "01" & "0000000250000" & "20240305", True)
        Assert.Equal(34, ("P01" & "00004567" & "01" & "0000000250000" & "20240305").Length)
        ' The line carries no fine id, so the fine is looked up from the origin and act number the
        ' entity took from the line; these match the seeded 01 and 4567. Rows(0) fails if nothing
        ' matched.
        pago.IdMulta = CInt(New Multas().GetMultaxpago(pago.IdOrigen, pago.NumeroActa).Rows(0)("IdMulta"))
        Assert.Equal(301, pago.IdMulta)
        Assert.Equal(2500D, pago.ImporteMulta)
        Call New Multas().ActualizaPago(New List(Of Multa) From {pago})
        Assert.Equal(#3/5/2024#, CDate(BaseDominios.Consultar("SELECT FechaPago FROM AcuerdosMultasDetalle WHERE IdMulta = 301 AND NumeroCuota = 1").Rows(0)(0)))

        ' This shorter report line gives only the origin and act number, so the payment date is
        ' set on the entity instead.
        Dim informe As New Multa("C01" & "0004567", False) With {.FechaPago = #3/20/2024#}
        informe.IdMulta = CInt(New Multas().GetMultaxpago(informe.IdOrigen, informe.NumeroActa).Rows(0)("IdMulta"))
        Call New Multas().ActualizaInformeMultas(New List(Of Multa) From {informe})
        Dim multa As DataRow = BaseDominios.Consultar("SELECT Pago, FechaPago, ImporteMulta FROM Multas WHERE IdMulta = 301").Rows(0)
        Assert.True(CBool(multa("Pago")))
        Assert.Equal(#3/20/2024#, CDate(multa("FechaPago")))
        ' After the report, the fine is expected to be paid, to carry the report's date, and to
        ' have its amount cleared from 5000 to 0.
        Assert.Equal(0D, CDec(multa("ImporteMulta")))
    End Sub

    <Fact>
    Public Sub LaExportacionDeCuotasDeMultasFiltraPorElNombreDelInfractor()
        BaseDominios.Ejecutar("INSERT INTO Multas (IdMulta, IdOrigen, NumeroActa, Dominio, Infractor, ImporteMulta, Pago) VALUES (302, '01', 4568, 'AB124CD', 'GOMEZ ANA', 3000, 0)")
        BaseDominios.Ejecutar("INSERT INTO AcuerdosMultas (IdPromesaDePago, IdMulta, Estado, TipoPromesa) VALUES (1, 302, 'ACTIVA', 'P')")
        BaseDominios.Ejecutar("INSERT INTO AcuerdosMultasDetalle (IdPromesaDePago, IdMulta, Periodo, Importe, NumeroCuota, FechaCuota) VALUES (1, 302, '1', 3000, 1, '20240301')")
        ' Both calls pass the same fine, so only the name fragment tells them apart: the leading
        ' part of the stored infractor's name matches, and another name gives nothing. The
        ' MinValue dates must leave the March installment in the result.
        Assert.Equal(1, New AcuerdosMultasDetalle().GetAcuerdosExportacion(Date.MinValue, Date.MinValue, 302, "GOMEZ").Rows.Count)
        Assert.Equal(0, New AcuerdosMultasDetalle().GetAcuerdosExportacion(Date.MinValue, Date.MinValue, 302, "RUIZ").Rows.Count)
    End Sub

End Class

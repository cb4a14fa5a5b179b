Imports Brivitia.Entidades
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas

<Collection("siclub")>
Public Class CuentasCorrientesSociosTests

    Public Sub New(ByVal bd As BaseSiClub)
    End Sub

    Private Shared Function Cuota(ByVal socio As Socio, ByVal periodo As Integer) As DataRow
        ' Exactly one CUOTA row per member document and period is expected; Single fails
        ' otherwise.
        Return BaseSiClub.Consultar(String.Format("SELECT * FROM CtasCtesSocios WHERE IdTipoComprobante = 'CUOTA' AND NroDocSocio = {0} AND Periodo = {1}", socio.NroDocCliente, periodo)).Rows.Cast(Of DataRow).Single()
    End Function

    Private Shared Function Movimiento(ByVal socio As Socio, ByVal periodo As Integer, ByVal importe As Decimal, ByVal saldo As Decimal, ByVal tipo2 As String, ByVal numero2 As Long, ByVal observacion As String) As CuentaCorrienteSocios
        ' Each movement is receipt 501 in the member's category; tipo2, numero2 and the repeated
        ' period link it to the document it pays.
        Dim m As New CuentaCorrienteSocios With {.TipoComprobante = New TipoComprobante With {.IdTipoComprobante = "RECIBO"}, .NumeroComprobante = 501, .Periodo = periodo,
                                                 .Socio = New Socio, .Fecha = Date.Today, .FechaVencimiento = Date.Today, .idCategoria = socio.IdCategoria, .ImporteTotal = importe,
                                                 .Saldo = saldo, .TipoComprobante2 = tipo2, .NumeroComprobante2 = numero2, .Periodo2 = periodo, .Observacion = observacion}
        ' The member reference is a fresh Socio that carries only its document type and number.
        m.Socio.TipoDocSocio.TipoDocumento = "DNI"
        m.Socio.NroDocSocio = socio.NroDocCliente
        Return m
    End Function

    <Fact>
    Public Sub LasCuotasDelPeriodoSeGeneranYElPeriodoAvanza()
        ' The minor's 800 category names this 1500 category as its adult one, and the minor was
        ' born 30 years ago. The preview must therefore show the change and the 1500 fee.
        Dim mayores As Integer = NuevaCategoria(1500D)
        Dim menor As Socio = NuevoSocio("Diaz Tomas", NuevaCategoria(800D, mayores), Date.Today.AddYears(-30))
        Dim adulto As Socio = NuevoSocio("Diaz Marta", NuevaCategoria(1000D))
        Dim socios As New Socios()
        socios.Insertar(menor)
        socios.Insertar(adulto)
        Dim vista As DataRow = New CuentasCorrientesSocios().GeCuotasAGenerar(202503).Select("Documento = " & menor.NroDocCliente).Single()
        Assert.Equal("SI", vista("CambioCategoria"))
        Assert.Equal(1500D, CDec(vista("Cuota")))

        ' Generating March 2025 charges each member, moves the minor to the adult category and
        ' advances the current period to 202504.
        Call New CuentasCorrientesSocios().GeneraCuotasProceso(202503, #3/1/2025#, #3/10/2025#)

        Assert.Equal(1000D, CDec(Cuota(adulto, 202503)("Saldo")))
        Assert.Equal(1500D, CDec(Cuota(menor, 202503)("ImporteTotal")))
        Assert.Equal(mayores, socios.GetUno(menor.IdCliente).IdCategoria)
        Assert.Equal(202504L, Brivitia.Reglas.Publicos.SociosPeriodoActual)
    End Sub

    <Fact>
    Public Sub UnPagoCancelaLaCuotaPendienteYElExcedenteQuedaComoAnticipoDeLaProxima()
        Dim socio As Socio = NuevoSocio("Rios Pablo", NuevaCategoria(1000D))
        Call New Socios().Insertar(socio)
        Dim reglas As New CuentasCorrientesSocios()
        reglas.GeneraCuotasProceso(202505, #5/1/2025#, #5/10/2025#)
        ' The generated fee is the member's only pending document; its number is what the payment
        ' line below refers to.
        Dim pendiente As DataRow = reglas.GetComprobantesPendientes("DNI", socio.NroDocCliente).Rows.Cast(Of DataRow).Single()
        Dim numeroCuota As Long = CLng(pendiente("NumeroComprobante"))

        ' The payment sheet's lines for 1400: 1000 to the fee, 400 as an advance of the next period.
        reglas.InsertarAuxiliar(Movimiento(socio, 202505, 1000D, 0D, "CUOTA", numeroCuota, ""))
        reglas.InsertarAuxiliar(Movimiento(socio, 202506, 400D, 400D, "RECIBO", 501, "ANTICIPO"))
        ' Posting, as the payment sheet does it: fees get their new balance, advances keep theirs negative.
        For Each dr As DataRow In reglas.GetPorRangoFechas(0, Nothing, Nothing, "DNI", socio.NroDocCliente, "", "TODOS", "TODOS", "ACTIVOS", "", False, -1, True).Rows
            ' Each auxiliary line is posted with its amount negated: the 1000 line becomes -1000
            ' and the 400 line -400.
            Dim ent As CuentaCorrienteSocios = Movimiento(socio, CInt(dr("Periodo")), -CDec(dr("ImporteTotal")), CDec(dr("Saldo")), dr("IdTipoComprobante2").ToString, CLng(dr("NumeroComprobante2")), dr("Observacion").ToString)
            ' For the advance, the negated -400 also becomes its balance.
            If ent.TipoComprobante2 = "RECIBO" Then ent.Saldo = ent.ImporteTotal
            ' For the fee line, the fee numbered numeroCuota gets the line's balance of 0, and the
            ' posted line itself is then stored with 0.
            If ent.TipoComprobante2 = "CUOTA" Then
                reglas.ActualizaSaldo(New CuentaCorrienteSocios With {.TipoComprobante = New TipoComprobante With {.IdTipoComprobante = "CUOTA"}, .NumeroComprobante = ent.NumeroComprobante2,
                                      .Periodo = ent.Periodo, .Socio = ent.Socio, .Saldo = ent.Saldo, .Periodo2 = ent.Periodo, .TipoComprobante2 = "CUOTA", .NumeroComprobante2 = ent.NumeroComprobante2})
                ent.Saldo = 0
            End If
            reglas.Insertar(ent)
        Next
        reglas.EliminarAuxiliar("DNI", socio.NroDocCliente, False)

        Assert.Empty(reglas.GetComprobantesPendientes("DNI", socio.NroDocCliente).Rows)
        Assert.Equal(-400D, CDec(reglas.GetComprobantesConSaldo("DNI", socio.NroDocCliente, "RECIBO", 202506).Rows(0)("Saldo")))
        ' The June preview nets the advance against the fee: 1000 - 400 = 600.
        Assert.Equal(600D, CDec(reglas.GeCuotasAGenerar(202506).Select("Documento = " & socio.NroDocCliente).Single()("Saldo")))

        ' Generating June uses up the advance, so the fee's balance is 600 and the receipt no
        ' longer appears with a balance.
        reglas.GeneraCuotasProceso(202506, #6/1/2025#, #6/10/2025#)
        Assert.Equal(600D, CDec(Cuota(socio, 202506)("Saldo")))
        Assert.Empty(reglas.GetComprobantesConSaldo("DNI", socio.NroDocCliente, "RECIBO", 202506).Rows)
    End Sub

    <Fact>
    Public Sub UnMovimientoConCentavosSeGrabaConLaComaDecimalDeLaCultura()
        Dim socio As Socio = NuevoSocio("Paz Ines", NuevaCategoria(1000D))
        Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-AR")
        Try
            ' This member is never inserted, and NuevoSocio gives each member a new document, so
            ' the single row read below is this movement.
            Call New CuentasCorrientesSocios().Insertar(Movimiento(socio, 202507, 1234.5D, 1234.5D, "", 0, ""))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
        Dim fila As DataRow = BaseSiClub.Consultar("SELECT ImporteTotal, Saldo FROM CtasCtesSocios WHERE NroDocSocio = " & socio.NroDocCliente).Rows.Cast(Of DataRow).Single()
        ' Both amount and balance must keep their 50 cents under the comma culture.
        Assert.Equal({1234.5D, 1234.5D}, {CDec(fila("ImporteTotal")), CDec(fila("Saldo"))})
    End Sub

End Class

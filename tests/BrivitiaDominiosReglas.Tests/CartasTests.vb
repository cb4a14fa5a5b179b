Imports Brivitia.Dominios.Reglas

''' <summary>A vehicle holder's letter, as the letters screen sends it through Reglas.Cartas.</summary>
<Collection("dominios")>
Public Class CartasTests

    ''' <summary>
    ''' Takes the shared fixture only so that the database exists before the test runs.
    ''' </summary>
    Public Sub New(ByVal bd As BaseDominios)
    End Sub

    <Fact>
    Public Sub LaCarta1SellaLosPeriodosRegistraLaGestionYAgendaLasAlertas()
        ' One vehicle with two unpaid payments, 1000 and 250.5, and a letter 1 alert due today.
        BaseDominios.Ejecutar("INSERT INTO Datos (IdDato, Titular, PatenteVehiculo, IdLocalidad, IdTipoVehiculo, IdEstadoRegistro) VALUES (501, 'PEREZ JUAN', 'AB123CD', 1, 1, 1)")
        BaseDominios.Ejecutar("INSERT INTO Pagos (IdPago, IdDato, Periodo, ImporteAproximado, ImporteCobrado, DarDeBaja) VALUES (9001, 501, '2024/01', 1000, 0, 0)")
        BaseDominios.Ejecutar("INSERT INTO Pagos (IdPago, IdDato, Periodo, ImporteAproximado, ImporteCobrado, DarDeBaja) VALUES (9002, 501, '2024/02', 250.5, 0, 0)")
        BaseDominios.Ejecutar("INSERT INTO Alertas (IdAlerta, IdDato, FechaAlerta, MotivoAlerta, Desactivar, PrioridadAlta, IdTipoNotificacion) VALUES (8001, 501, @p0, 'ENVIAR CARTA 1', 0, 0, 1)", Date.Today)

        ' Sends letter 1 for the one vehicle; the last three dates are today, today + 30 and today
        ' + 7, and the assertions tie today + 30 to the letter 2 alert.
        Call New Cartas().EnvioCartas(New List(Of Long) From {501}, 1, "admin", 2, Date.Today, Date.Today.AddDays(30), Date.Today.AddDays(7))

        For Each pago As DataRow In BaseDominios.Consultar("SELECT FechaCarta1 FROM Pagos WHERE IdDato = 501").Rows
            Assert.Equal(Date.Today, CDate(pago("FechaCarta1")).Date)
        Next
        Dim gestion As DataRow = BaseDominios.Consultar("SELECT * FROM Gestiones WHERE IdDato = 501").Rows(0)
        Assert.Equal("ENVIO CARTA 1", gestion("DescripcionGestion"))
        ' The amount claimed is the sum of the vehicle's unpaid payments: 1000 + 250.5 = 1250.5.
        Assert.Equal(1250.5D, CDec(gestion("ImporteReclamado")))
        ' The pending letter 1 alert is switched off once the letter is sent.
        Assert.True(CBool(BaseDominios.Consultar("SELECT Desactivar FROM Alertas WHERE IdAlerta = 8001").Rows(0)(0)))
        ' Ordered by date, the call-back comes before the letter 2 reminder, which falls 30 days
        ' out.
        Dim nuevas As DataTable = BaseDominios.Consultar("SELECT MotivoAlerta, FechaAlerta FROM Alertas WHERE IdDato = 501 AND IdAlerta <> 8001 ORDER BY FechaAlerta")
        Assert.Equal("LLAMADA POSTERIOR CARTA 1", nuevas.Rows(0)("MotivoAlerta"))
        Assert.Equal("ENVIAR CARTA 2", nuevas.Rows(1)("MotivoAlerta"))
        Assert.Equal(Date.Today.AddDays(30), CDate(nuevas.Rows(1)("FechaAlerta")).Date)
    End Sub

    <Fact>
    Public Sub LasCartas2Y3SumanUnaVezLosPeriodosDeUnTitularConDosAlertas()
        BaseDominios.Ejecutar("INSERT INTO Datos (IdDato, Titular, PatenteVehiculo, IdLocalidad, IdTipoVehiculo, IdEstadoRegistro) VALUES (502, 'GOMEZ ANA', 'AC124CD', 1, 1, 1)")
        ' Same two amounts as before; the holder also has two identical letter 2 alerts, plus a
        ' letter 3 alert and its call-back.
        BaseDominios.Ejecutar("INSERT INTO Pagos (IdPago, IdDato, Periodo, ImporteAproximado, ImporteCobrado, DarDeBaja, IdLocalidad) VALUES (9003, 502, '2024/01', 1000, 0, 0, 1), (9004, 502, '2024/02', 250.5, 0, 0, 1)")
        BaseDominios.Ejecutar("INSERT INTO Alertas (IdAlerta, IdDato, FechaAlerta, MotivoAlerta, Desactivar, PrioridadAlta, IdTipoNotificacion) VALUES " &
            "(8002, 502, @p0, 'ENVIAR CARTA 2', 0, 0, 1), (8003, 502, @p0, 'ENVIAR CARTA 2', 0, 0, 1), (8004, 502, @p0, 'ENVIAR CARTA 3', 0, 0, 1), (8005, 502, @p0, 'LLAMADA POSTERIOR CARTA 3', 0, 0, 1)", Date.Today)
        ' Despite the repeated alerts, Single requires one row for the holder, and the amount must
        ' be 1250.5, not doubled to 2501.
        Assert.Equal(1250.5D, CDec(New Pagos().GetParaCarta2(1, 0).Select("IdDato = 502").Single()("Importe")))
        ' Letter 3, with its own reminder and call-back alerts, must also sum the periods only
        ' once.
        Assert.Equal(1250.5D, CDec(New Pagos().GetParaCarta3(1, 0).Select("IdDato = 502").Single()("Importe")))
    End Sub

    <Fact>
    Public Sub CancelarLaCarta50DeUnaCuentaRegistraLaCarta1YApagaSuLlamada()
        BaseDominios.Ejecutar("INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, NroDoc, Nro, CP, CP2, Vigente, NumeroAcuerdoExterno) VALUES (7356, 2, 1, 'ROJAS LIA', 20111356, 1, 2000, 0, 1, 0)")
        Call New AlertasCuentas().Crear(Date.Today, "LLAMADA POSTERIOR CARTA 1", False, 7356, 2, 1, False, 2)
        ' Cancelling letter 50 for the account should log CANCELO CARTA 1 and deactivate the
        ' pending letter 1 call alert created above.
        Call New Cartas().CancelarCartaCuenta(7356, 2, 1, 50, "admin", 0)
        Assert.Equal("CANCELO CARTA 1", BaseDominios.Consultar("SELECT DescripcionGestion FROM GestionesCuentas WHERE Cuenta = 7356").Rows(0)(0))
        Assert.True(CBool(BaseDominios.Consultar("SELECT Desactivar FROM AlertasCuentas WHERE Cuenta = 7356").Rows(0)(0)))
    End Sub

End Class

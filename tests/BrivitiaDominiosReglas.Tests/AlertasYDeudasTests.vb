Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.Reglas

''' <summary>
''' The rules' own branches and errors: alerts read back with their notification type, a generic
''' debt paid through its update, an account imported again updates it, and a missing record's error.
''' </summary>
<Collection("dominios")>
Public Class AlertasYDeudasTests

    ''' <summary>
    ''' Takes the shared fixture only so that the database and the signed-in user exist before any
    ''' test runs.
    ''' </summary>
    Public Sub New(ByVal bd As BaseDominios)
    End Sub

    <Fact>
    Public Sub LasAlertasDeUnaCuentaUnaMultaYUnaPartidaVuelvenConSuDuenoYSuTipoDeNotificacion()
        BaseDominios.Ejecutar("INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, NroDoc, Nro, CP, CP2, Vigente, NumeroAcuerdoExterno) VALUES (7301, 1, 1, 'DIAZ EMA', 20111001, 1, 2000, 0, 1, 0)")
        ' The assertions below show the seventh argument as high priority and the eighth as the
        ' notification type id, here 2.
        Call New AlertasCuentas().Crear(Date.Today.AddDays(2), "LLAMAR AL TITULAR", False, 7301, 1, 1, True, 2)
        Dim alerta As AlertaCuenta = Assert.Single(New AlertasCuentas().GetDeUnaCuenta(7301, 1, 1))
        Assert.Equal("LLAMAR AL TITULAR", alerta.MotivoAlerta)
        Assert.True(alerta.PrioridadAlta)
        ' The alert comes back with its notification type loaded, so id 2 carries the name stored
        ' for it.
        Assert.Equal(2, alerta.TipoNotificacion.IdTipoNotificacion)
        Assert.Equal("LLAMADA", alerta.TipoNotificacion.NombreTipoNotificacion)

        BaseDominios.Ejecutar("INSERT INTO Multas (IdMulta, IdOrigen, NumeroActa, Dominio, Infractor, ImporteMulta, Pago, EsConstancia) VALUES (7302, '01', 97302, 'AB7302', 'INFRACTOR', 1000, 0, 0)")
        ' The fine's alert takes the fine's id and, as its last argument, notification type 11.
        Call New AlertasMultas().Crear(Date.Today.AddDays(5), "PROMESA DE LA MULTA", False, 7302, False, 11)
        Dim deMulta As AlertaMulta = Assert.Single(New AlertasMultas().GetDeUnaMulta(7302))
        Assert.Equal(11, deMulta.TipoNotificacion.IdTipoNotificacion)
        ' The alert also carries its fine, read back with the act number from the inserted row.
        Assert.Equal(97302, deMulta.Multa.NumeroActa)

        BaseDominios.Ejecutar("INSERT INTO Inmobiliario (Partida, IdTipoImpuesto, IdMunicipio, Contribuyente, Deuda) VALUES (7305, 2, 1, 'CONTRIBUYENTE', 500)")
        ' Property alerts are keyed like account alerts, by number, tax type 2 and municipality 1,
        ' with notification type 1 last.
        Call New AlertasInmobiliario().Crear(Date.Today.AddDays(1), "VISITAR", False, 7305, 2, 1, False, 1)
        Dim deInmueble As AlertaInmobiliario = Assert.Single(New AlertasInmobiliario().GetDeUnaCuenta(7305, 2, 1))
        Assert.Equal("CONTRIBUYENTE", deInmueble.Inmobiliario.Contribuyente)
        Assert.Equal(1, deInmueble.TipoNotificacion.IdTipoNotificacion)
    End Sub

    <Fact>
    Public Sub UnaDeudaGenericaSinObservacionesSeDaDeBajaComoCobrada()
        ' The debt starts open, with an original amount of 400 and a current amount of 420.
        BaseDominios.Ejecutar("INSERT INTO DeudasGenericas (IdDeuda, Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe, ImporteActual, DarDeBaja) VALUES (1, 7303, 4, 1, '2023/009', 400, 420, 0)")
        Dim deuda As DeudaGenerica = New DeudasGenericas().GetUno(7303, 4, 1, 1)
        deuda.DarDeBaja = True
        ' The assertion checks that the current amount was collected, 420 rather than the original
        ' 400.
        deuda.ImporteCobrado = deuda.ImporteActual
        deuda.FechaCobro = #3/15/2024#
        Call New DeudasGenericas().Actualizar(deuda)
        Dim fila As DataRow = BaseDominios.Consultar("SELECT DarDeBaja, ImporteCobrado, FechaCobro, Observaciones FROM DeudasGenericas WHERE Cuenta = 7303").Rows(0)
        Assert.True(CBool(fila("DarDeBaja")))
        Assert.Equal(420D, CDec(fila("ImporteCobrado")))
        Assert.Equal(#3/15/2024#, CDate(fila("FechaCobro")).Date)
        ' ToString turns both NULL and an empty string into "", so either stored value passes; no
        ' observation text may be written when none was given.
        Assert.Equal("", fila("Observaciones").ToString())
    End Sub

    <Fact>
    Public Sub UnaDeudaGenericaDadaDeBajaSeLeeDadaDeBaja()
        BaseDominios.Ejecutar("INSERT INTO DeudasGenericas (IdDeuda, Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe, ImporteActual, DarDeBaja) VALUES (1, 7306, 4, 1, '2023/009', 400, 420, 1)")
        ' A row stored with DarDeBaja 1 must read back as True.
        Assert.True(New DeudasGenericas().GetUno(7306, 4, 1, 1).DarDeBaja)
    End Sub

    <Fact>
    Public Sub UnPeriodoConCentavosSeDaDeBajaConLaConfiguracionRegionalDeLosUsuariosYSeLeeDadoDeBaja()
        ' The period is stored with 50 cents, and its update date as a yyyyMMdd string.
        BaseDominios.Ejecutar("INSERT INTO Deudas (Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe1, Actualizacion1, DarDeBaja) VALUES (7307, 1, 1, '2023/010', 350.50, '20231010', 0)")
        ' The users' locale, Spanish (Argentina), writes amounts with a decimal comma.
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        ' Both the read and the write run under the comma-decimal culture, so the 350.5 copied
        ' from Importe1 passes through it into the entity and back to the table.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-AR")
        Try
            Dim deuda As Deuda = New Deudas().GetUno(7307, 1, 1, "2023/010")
            deuda.DarDeBaja = True
            deuda.ImporteCobrado = deuda.Importe1
            Call New Deudas().Actualizar(deuda)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
        ' Read back after the culture is restored, the collected amount must still be 350.5 and
        ' the period must still be written off.
        Dim leida As Deuda = New Deudas().GetUno(7307, 1, 1, "2023/010")
        Assert.True(leida.DarDeBaja)
        Assert.Equal(350.5D, leida.ImporteCobrado)
    End Sub

    <Fact>
    Public Sub LasDeudasImpagasDeUnMunicipioNoTraenLasDeOtro()
        ' Same tax type but municipality 2, so the query for municipality 1 must leave this
        ' account out.
        BaseDominios.Ejecutar("INSERT INTO Deudas (Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe1, DarDeBaja) VALUES (7308, 1, 2, '2023/010', 100, 0)")
        Dim impagas As DataTable = New Deudas().ConsultarDeudas(1, 1, "NO", Date.MinValue, Date.MinValue)
        ' The check scans every returned row for this account number, so other accounts in the
        ' shared database do not affect it.
        Assert.DoesNotContain(impagas.Rows.Cast(Of DataRow)(), Function(r) CLng(r("Cuenta")) = 7308)
    End Sub

    <Fact>
    Public Sub UnTitularQueYaEstaSeActualizaAlImportarloDeNuevo()
        BaseDominios.Ejecutar("INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, NroDoc, Nro, CP, CP2, Vigente, NumeroAcuerdoExterno, Calle) VALUES (7304, 1, 1, 'NOMBRE VIEJO', 20111000, 1, 2000, 0, 1, 0, 'CALLE VIEJA')")
        Dim cuenta As Cuenta = New Cuentas().GetUno(7304, 1, 1)
        cuenta.Nombre = "NOMBRE NUEVO"
        cuenta.Calle = "CALLE NUEVA"
        ' With Accion set to "M", GrabarCuentas should update the existing row in place, so both
        ' changed fields must be stored.
        cuenta.Accion = "M"
        Call New Cuentas().GrabarCuentas(New List(Of Cuenta) From {cuenta})
        Dim fila As DataRow = BaseDominios.Consultar("SELECT Nombre, Calle FROM Cuentas WHERE Cuenta = 7304").Rows(0)
        Assert.Equal("NOMBRE NUEVO", fila("Nombre"))
        Assert.Equal("CALLE NUEVA", fila("Calle"))
    End Sub

    <Fact>
    Public Sub UnVehiculoConUnPagoSinLocalidadSeActualizaYElPagoTomaSusLocalidades()
        BaseDominios.Ejecutar("INSERT INTO Datos (IdDato, Titular, Domicilio, IdLocalidad, IdLocalidad2, PatenteVehiculo, MarcaVehiculo, AnioVehiculo, IdTipoVehiculo, IdEstadoRegistro, TotalDeuda) VALUES (553, 'LOPEZ RITA', 'SALTA 2', 1, 1, 'AC553CD', 'FORD', 2017, 1, 1, 800)")
        ' The payment is inserted without its two locality columns, which leaves them NULL.
        BaseDominios.Ejecutar("INSERT INTO Pagos (IdPago, IdDato, Periodo, ImporteAproximado, ImporteCobrado, DarDeBaja) VALUES (9553, 553, '2024/01', 800, 0, 0)")
        Dim dato As Dato = New Datos().GetUno(553)
        dato.Titular = "LOPEZ RITA INES"
        ' Updating the vehicle should save its new holder and copy the vehicle's localities, 1 and
        ' 1, onto its payment.
        Call New Datos().Actualizar(dato)
        Assert.Equal("LOPEZ RITA INES", BaseDominios.Consultar("SELECT Titular FROM Datos WHERE IdDato = 553").Rows(0)(0))
        Dim pago As DataRow = BaseDominios.Consultar("SELECT IdLocalidad, IdLocalidad2 FROM Pagos WHERE IdPago = 9553").Rows(0)
        ' The values are compared as strings, so the column's numeric type does not matter; a NULL
        ' would read as "" and fail.
        Assert.Equal({"1", "1"}, pago.ItemArray.Select(Function(v) v.ToString()).ToArray())
    End Sub

    <Fact>
    Public Sub UnPagoConCentavosDeUnVehiculoSeCobraConLaConfiguracionRegionalDeLosUsuarios()
        BaseDominios.Ejecutar("INSERT INTO Datos (IdDato, Titular, Domicilio, IdLocalidad, IdLocalidad2, PatenteVehiculo, MarcaVehiculo, AnioVehiculo, IdTipoVehiculo, IdEstadoRegistro, TotalDeuda) VALUES (554, 'SOSA IVAN', 'SALTA 4', 1, 1, 'AC554CD', 'FORD', 2017, 1, 1, 800.5)")
        BaseDominios.Ejecutar("INSERT INTO Pagos (IdPago, IdDato, Periodo, ImporteAproximado, ImporteCobrado, DarDeBaja, IdLocalidad) VALUES (9554, 554, '2024/01', 800.5, 0, 0, 1)")
        Dim pago As Pago = New Pagos().GetUno(9554)
        ' Collecting 400.5 of the 800.5 owed should lower the vehicle's total debt to 800.5 -
        ' 400.5 = 400.
        pago.ImporteCobrado = 400.5D
        pago.FechaCobro = #3/15/2024#
        ' The users' locale, Spanish (Argentina), writes amounts with a decimal comma.
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-AR")
        Try
            Call New Pagos().Actualizar(pago)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
        Assert.Equal(400.5D, CDec(BaseDominios.Consultar("SELECT ImporteCobrado FROM Pagos WHERE IdPago = 9554").Rows(0)(0)))
        Assert.Equal(400D, CDec(BaseDominios.Consultar("SELECT TotalDeuda FROM Datos WHERE IdDato = 554").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub LosPagosSeBuscanPorElNombreDeSuSegundaLocalidad()
        BaseDominios.Ejecutar("INSERT INTO Localidades (IdLocalidad, NombreLocalidad, IdProvincia) VALUES (7360, 'CASILDA', 'SF')")
        ' Only the second locality is the newly inserted one; the first stays 1.
        BaseDominios.Ejecutar("INSERT INTO Pagos (IdPago, IdDato, Periodo, ImporteAproximado, ImporteCobrado, DarDeBaja, IdLocalidad, IdLocalidad2) VALUES (9560, 560, '2024/01', 500, 0, 0, 1, 7360)")
        ' Searching column NombreLocalidad2 for the locality's name must find exactly this one
        ' payment.
        Dim hallados As DataTable = New Pagos().Buscar(New Brivitia.Entidades.Buscar With {.Columna = "NombreLocalidad2", .Valor = "CASILDA"})
        Assert.Equal(9560L, CLng(Assert.Single(hallados.Rows.Cast(Of DataRow)())("IdPago")))
    End Sub

    <Fact>
    Public Sub LosVehiculosSeBuscanPorElNombreDeSuSegundaLocalidad()
        BaseDominios.Ejecutar("INSERT INTO Localidades (IdLocalidad, NombreLocalidad, IdProvincia) VALUES (7361, 'FIRMAT', 'SF')")
        ' In the same way, the vehicle's second locality is the new one while its first is 1.
        BaseDominios.Ejecutar("INSERT INTO Datos (IdDato, Titular, Domicilio, IdLocalidad, IdLocalidad2, PatenteVehiculo, MarcaVehiculo, AnioVehiculo, IdTipoVehiculo, IdEstadoRegistro, TotalDeuda) VALUES (561, 'ROJAS EVA', 'SALTA 6', 1, 7361, 'AC561CD', 'FORD', 2017, 1, 1, 0)")
        Dim hallados As DataTable = New Datos().Buscar(New Brivitia.Entidades.Buscar With {.Columna = "NombreLocalidad2", .Valor = "FIRMAT"})
        Assert.Equal(561L, CLng(Assert.Single(hallados.Rows.Cast(Of DataRow)())("IdDato")))
    End Sub

    <Fact>
    Public Sub UnaPartidaSeLeePorSuNumero()
        BaseDominios.Ejecutar("INSERT INTO Inmobiliario (Partida, IdTipoImpuesto, IdMunicipio, Contribuyente, Deuda) VALUES (7308, 2, 1, 'VEGA LUZ', 700)")
        ' GetCuenta returns a table that should hold the one row for this number, tax type and
        ' municipality.
        Assert.Equal("VEGA LUZ", Assert.Single(New Inmobiliario().GetCuenta(7308, 2, 1).Rows.Cast(Of DataRow)())("Contribuyente"))
    End Sub

    <Fact>
    Public Sub ElPrimerPeriodoPendienteEsElDeLaCuentaConSuImpuestoYMunicipio()
        ' The same number under another tax type has an earlier unpaid period; the account's own first one is paid.
        BaseDominios.Ejecutar("INSERT INTO InmobiliarioDeuda (Partida, IdTipoImpuesto, IdMunicipio, Periodo, DarDeBaja, FechaPago) VALUES (7320, 2, 1, '2024/001', 1, '20240210'), (7320, 2, 1, '2024/002', 0, NULL), (7320, 3, 1, '2023/012', 0, NULL)")
        BaseDominios.Ejecutar("INSERT INTO Deudas (Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, DarDeBaja) VALUES (7320, 1, 1, '2024/003', 0), (7320, 5, 1, '2023/012', 0)")
        BaseDominios.Ejecutar("INSERT INTO DeudasGenericas (IdDeuda, Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, DarDeBaja) VALUES (1, 7320, 4, 1, '2024/004', 0), (1, 7320, 4, 2, '2023/012', 0)")
        ' In each table the same number also has an earlier unpaid period under another key: tax
        ' type 3 for the property, tax type 5 for the account debt, and municipality 2 for the
        ' generic debt. The property's own earlier period is paid, so each call must return the
        ' earliest unpaid period under its own tax type and municipality.
        Assert.Equal("2024/002", New InmobiliarioDeuda().GetPrimerPeriodoPendiente(7320, 2, 1))
        Assert.Equal("2024/003", New Deudas().GetPrimerPeriodoPendiente(7320, 1, 1))
        Assert.Equal("2024/004", New DeudasGenericas().GetPrimerPeriodoPendiente(7320, 4, 1))
    End Sub

    <Fact>
    Public Sub UnaPromesaModificadaSinCambiosConservaUnaAlertaPorCuota()
        ' Installment 1 fell due a month ago, so its reminder is past; installment 2 falls due next month.
        Dim p As New PromesaDePago With {.FechaCreacion = Date.Now, .IdUsuario = "admin", .IdDato = 7311, .PatenteVehiculo = "AA311AA", .Estado = "ACTIVA",
                                         .CantidadCuotas = 2, .CantidadPeriodos = 2, .FormaVencimiento = "M", .importeTotal = 500D, .TipoPromesa = "O",
                                         .PrimerVencimiento = Date.Today.AddMonths(-1)}
        p.Detalle.Add(New PromesaDePagoDetalle With {.Periodo = "2023-11", .importe = 200D, .NumeroCuota = 1, .FechaCuota = Date.Today.AddMonths(-1), .IdUsuario = "admin"})
        p.Detalle.Add(New PromesaDePagoDetalle With {.Periodo = "2023-12", .importe = 300D, .NumeroCuota = 2, .FechaCuota = Date.Today.AddMonths(1), .IdUsuario = "admin"})
        Call New PromesasDePagos().Insertar(p)
        Dim id As Long = CLng(BaseDominios.Consultar("SELECT IdPromesaDePago FROM PromesasDePagos WHERE IdDato = 7311").Rows(0)(0))
        ' The promise is read back and saved unchanged. Afterwards the vehicle must still have
        ' exactly two alerts, so the update neither duplicates reminders nor drops the past one.
        Call New PromesasDePagos().Actualizar(New PromesasDePagos().GetUno(id))
        Assert.Equal(2, CInt(BaseDominios.Consultar("SELECT COUNT(*) FROM Alertas WHERE IdDato = 7311").Rows(0)(0)))
        ' Each of the two lines must still point at an existing alert after the update.
        Assert.Equal(2, CInt(BaseDominios.Consultar("SELECT COUNT(*) FROM PromesasDePagosDetalles D INNER JOIN Alertas A ON A.IdAlerta = D.IdAlerta WHERE D.IdPromesaDePago = " & id).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub UnaDeudaOUnaAlertaQueNoEstanDanSuError()
        ' ThrowsAny accepts any exception type, so only the message is fixed: the missing generic
        ' debt and the missing alert each have their own text.
        Assert.Equal("No existe la Deuda.", Assert.ThrowsAny(Of Exception)(Function() New DeudasGenericas().GetUno(7399, 4, 1, 1)).Message)
        Assert.Equal("No existe el Alerta.", Assert.ThrowsAny(Of Exception)(Function() New AlertasCuentas().GetUno(987654)).Message)
    End Sub

End Class

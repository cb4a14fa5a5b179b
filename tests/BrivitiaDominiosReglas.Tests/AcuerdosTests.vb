Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.Reglas

''' <summary>An account's payment agreement built from selected periods, then broken.</summary>
<Collection("dominios")>
Public Class AcuerdosTests

    ''' <summary>
    ''' xUnit passes in the shared collection fixture, which this class never uses; building it
    ''' first creates the database and sets the signed-in user that the rules read.
    ''' </summary>
    Public Sub New(ByVal bd As BaseDominios)
    End Sub

    ''' <summary>
    ''' Inserts the account row, then builds an unsaved agreement of three periods in two
    ''' instalments. Instalment 1 groups the first two periods (200 + 100), and instalment 2 holds
    ''' the third (300) a month later, so the lines add up to the 600 total.
    ''' </summary>
    Private Shared Function NuevoAcuerdo(ByVal cuenta As Long) As Acuerdo
        ' The account's external agreement counter starts at 40, the base from which the tests
        ' expect each instalment's number.
        BaseDominios.Ejecutar("INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, NroDoc, Nro, CP, CP2, Vigente, NumeroAcuerdoExterno) VALUES (@p0, 1, 1, 'LOPEZ MARIA', 20333444, 100, 2000, 0, 1, 40)", cuenta)
        Dim primero As Date = Date.Today.AddDays(10)
        Dim a As New Acuerdo With {.Cuenta = New Cuentas().GetUno(cuenta, 1, 1), .FechaCreacion = Date.Now, .IdUsuario = "admin", .Estado = "ACTIVA",
                                   .CantidadCuotas = 2, .CantidadPeriodos = 3, .FormaVencimiento = "MENSUAL", .importeTotal = 600D, .TipoPromesa = "O",
                                   .PrimerVencimiento = primero}
        a.Detalle.Add(New AcuerdoDetalle With {.Periodo = "2023/011", .importe = 200D, .NumeroCuota = 1, .FechaCuota = primero, .IdUsuario = "admin"})
        a.Detalle.Add(New AcuerdoDetalle With {.Periodo = "2023/012", .importe = 100D, .NumeroCuota = 1, .FechaCuota = primero, .IdUsuario = "admin"})
        a.Detalle.Add(New AcuerdoDetalle With {.Periodo = "2024/001", .importe = 300D, .NumeroCuota = 2, .FechaCuota = primero.AddMonths(1), .IdUsuario = "admin"})
        Return a
    End Function

    <Fact>
    Public Sub UnAcuerdoEscribeSusCuotasConAlertasYAlQuebrarseGuardaElMotivo()
        Dim acuerdo As Acuerdo = NuevoAcuerdo(7101)
        Call New Acuerdos().Insertar(acuerdo)

        ' Ordered by period, rows 0 and 1 belong to instalment 1 and row 2 to instalment 2.
        Dim cuotas As DataTable = BaseDominios.Consultar("SELECT * FROM AcuerdosDetalle WHERE Cuenta = 7101 ORDER BY Periodo")
        Assert.Equal(3, cuotas.Rows.Count)
        ' Numbers are given per instalment, not per line: from the counter's 40, instalment 1 gets
        ' 41 and instalment 2 gets 42. The account then keeps 42 as its last used value.
        Assert.Equal(41, CInt(cuotas.Rows(0)("NumeroAcuerdoExterno")))
        Assert.Equal(42, CInt(cuotas.Rows(2)("NumeroAcuerdoExterno")))
        ' One reminder per instalment, five days after its due date, linked to its periods.
        Dim alertas As DataTable = BaseDominios.Consultar("SELECT * FROM AlertasCuentas WHERE Cuenta = 7101 ORDER BY FechaAlerta")
        Assert.Equal(2, alertas.Rows.Count)
        ' The reminder text carries the instalment number, its due date as dd/MM/yyyy, and that
        ' instalment's periods joined by slashes inside brackets.
        Assert.Equal("PROMESA C.1 V." & acuerdo.PrimerVencimiento.ToString("dd/MM/yyyy") & " [2023/011/2023/012]", alertas.Rows(0)("MotivoAlerta"))
        Assert.Equal(acuerdo.PrimerVencimiento.AddDays(5), CDate(alertas.Rows(0)("FechaAlerta")).Date)
        ' The second line of instalment 1 points at the same reminder as the first, so every line
        ' is linked to its instalment's alert.
        Assert.Equal(CLng(alertas.Rows(0)("IdAlerta")), CLng(cuotas.Rows(1)("IdAlerta")))
        Assert.Equal(42, CInt(BaseDominios.Consultar("SELECT NumeroAcuerdoExterno FROM Cuentas WHERE Cuenta = 7101").Rows(0)(0)))

        ' The agreement is read back from the database so that Borrar works on the stored header
        ' and lines.
        Dim guardado As Acuerdo = New Acuerdos().GetUno(1, 7101, 1, 1)
        ' Breaking with motive 1 should mark the header QUEBRADA, keep that motive, and log an
        ' account action whose text takes the motive's description.
        Call New Acuerdos().Borrar(guardado, 1)
        Dim cabecera As DataRow = BaseDominios.Consultar("SELECT Estado, IdMotivoQuiebre FROM Acuerdos WHERE Cuenta = 7101").Rows(0)
        Assert.Equal("QUEBRADA", cabecera("Estado"))
        Assert.Equal(1, CInt(cabecera("IdMotivoQuiebre")))
        Assert.Equal(1, BaseDominios.Consultar("SELECT * FROM GestionesCuentas WHERE Cuenta = 7101 AND DescripcionGestion = 'QUEBRADO. Motivo: SIN FONDOS'").Rows.Count)
    End Sub

    <Fact>
    Public Sub SinMotivoElQuiebreEsPorFaltaDePagoYAgendaVolverALlamar()
        Call New Acuerdos().Insertar(NuevoAcuerdo(7102))
        ' A motive of -1 should be stored as motive 100, schedule a call-back three days from
        ' today, and drop the instalments' PROMESA reminders.
        Call New Acuerdos().Borrar(New Acuerdos().GetUno(1, 7102, 1, 1), -1)

        Assert.Equal(100, CInt(BaseDominios.Consultar("SELECT IdMotivoQuiebre FROM Acuerdos WHERE Cuenta = 7102").Rows(0)(0)))
        Dim alerta As DataRow = BaseDominios.Consultar("SELECT * FROM AlertasCuentas WHERE Cuenta = 7102 AND MotivoAlerta LIKE 'VOLVER A LLAMAR%'").Rows(0)
        Assert.Equal(Date.Today.AddDays(3), CDate(alerta("FechaAlerta")).Date)
        ' The reminders of the instalments still to come are gone.
        Assert.Equal(0, BaseDominios.Consultar("SELECT * FROM AlertasCuentas WHERE Cuenta = 7102 AND MotivoAlerta LIKE 'PROMESA%'").Rows.Count)
    End Sub

    <Fact>
    Public Sub UnAcuerdoConCentavosSeGrabaConLaConfiguracionRegionalDeLosUsuarios()
        Dim acuerdo As Acuerdo = NuevoAcuerdo(7154)
        ' The total and the first line both gain 50 cents, so the lines still add up: 200.5 + 100
        ' + 300 = 600.5.
        acuerdo.importeTotal = 600.5D
        acuerdo.Detalle(0).importe = 200.5D
        ' The users' locale, Spanish (Argentina), writes amounts with a decimal comma.
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        ' The culture is restored in Finally, so a failing insert cannot leave the other tests in
        ' the shared collection running with a decimal comma.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-AR")
        Try
            Call New Acuerdos().Insertar(acuerdo)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
        Assert.Equal(600.5D, CDec(BaseDominios.Consultar("SELECT ImporteTotal FROM Acuerdos WHERE Cuenta = 7154").Rows(0)(0)))
        Assert.Equal(200.5D, CDec(BaseDominios.Consultar("SELECT Importe FROM AcuerdosDetalle WHERE Cuenta = 7154 AND Periodo = '2023/011'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub UnAcuerdoConUnaLineaMenosSeActualizaConSuNuevoVencimiento()
        Call New Acuerdos().Insertar(NuevoAcuerdo(7155))
        Dim guardado As Acuerdo = New Acuerdos().GetUno(1, 7155, 1, 1)
        ' Removing the last line drops instalment 2's only period, and the first line's date moves
        ' by a day, so Actualizar has both a removal and a change to write.
        guardado.Detalle.RemoveAt(guardado.Detalle.Count - 1)
        Dim primera As AcuerdoDetalle = guardado.Detalle(0)
        primera.FechaCuota = primera.FechaCuota.AddDays(1)
        Call New Acuerdos().Actualizar(guardado)
        Assert.Equal(primera.FechaCuota.Date, CDate(BaseDominios.Consultar("SELECT FechaCuota FROM AcuerdosDetalle WHERE Cuenta = 7155 AND Periodo = '" & primera.Periodo & "'").Rows(0)(0)).Date)
    End Sub

    <Fact>
    Public Sub LaExportacionDeCuotasFiltraPorElNombreDelTitularDeLaCuenta()
        Call New Acuerdos().Insertar(NuevoAcuerdo(7156))
        ' With both dates as Date.MinValue, the holder's surname returns one row per agreement
        ' line, three in all; a name not on the account returns none.
        Assert.Equal(3, New AcuerdosDetalles().GetAcuerdosExportacion(Date.MinValue, Date.MinValue, 1, 1, 7156, "LOPEZ").Rows.Count)
        Assert.Equal(0, New AcuerdosDetalles().GetAcuerdosExportacion(Date.MinValue, Date.MinValue, 1, 1, 7156, "SOSA").Rows.Count)
    End Sub

End Class

Imports MailKit
Imports Infragistics.Win.UltraWinGrid

''' <summary>The accounts' screens, as their menu entries open them.</summary>
<Collection("dominios_win")>
Public Class CuentasTests

    <Fact>
    Public Sub LasCuotasDeLosAcuerdosSeExportanAlArchivoDeAnchoFijo()
        ' One agreement of account 8101 with two installments of 200 and 150.5. Their external
        ' numbers 41 and 42 are what the file carries, not the agreement id 1.
        BaseDominiosWin.Consultar("DELETE FROM Acuerdos WHERE Cuenta = 8101; DELETE FROM AcuerdosDetalle WHERE Cuenta = 8101; " &
            "INSERT INTO Acuerdos (IdPromesaDePago, Cuenta, IdTipoImpuesto, IdMunicipio, FechaCreacion, IdUsuario, Estado, CantidadCuotas, CantidadPeriodos, FormaVencimiento, ImporteTotal, TipoPromesa, PrimerVencimiento) " &
            "VALUES (1, 8101, 1, 1, '20240105', 'admin', 'ACTIVA', 2, 2, 'MENSUAL', 350.5, 'O', '20240210'); " &
            "INSERT INTO AcuerdosDetalle (IdPromesaDePago, Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe, NumeroCuota, FechaCuota, IdUsuario, NumeroAcuerdoExterno) " &
            "VALUES (1, 8101, 1, 1, '2023/011', 200, 1, '20240210', 'admin', 41), (1, 8101, 1, 1, '2023/012', 150.5, 2, '20240310', 'admin', 42)")
        Dim destino As String = Path.Combine(Path.GetTempPath(), "ACUERDO-dominios.txt")
        ' Removing earlier output means the lines read at the end come from this export alone.
        If File.Exists(destino) Then File.Delete(destino)
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("ExportacionArchivos")
            ' The first tax type, the one the screen gives the agreements' file to.
            Ctl(Of ComboBox)(f, "cmbTipoCuenta").SelectedIndex = 0
            Ctl(Of ComboBox)(f, "cmbLocalidades").SelectedValue = 1
            Ctl(Of ComboBox)(f, "cmbArchivos").SelectedIndex = 0
            Ctl(Of TextBox)(f, "txtArchivoDestino").Text = destino
            Ctl(Of CheckBox)(f, "chbRebeldia").Checked = True
            ' The account number narrows the consultation to the seeded agreement, so exactly its
            ' two installments reach the grid.
            Ctl(Of TextBox)(f, "txtCuenta").Text = "8101"
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Assert.Equal(2, Ctl(Of UltraGrid)(f, "ugDetalle").Rows.Count)
            ' Traced for the first installment: 8101 as 0008101, external number 41 as 041, period
            ' 2023/011 as 202311, due date 20240210, and 200 as 00020000. The second installment
            ' writes 150.5 as 00015050, so amounts are written in cents with no separator.
            Presionar(f, "tsbGestion")
            ' Comparing with a one-item array also checks that the export showed no other message.
            Assert.Equal({"Se Exportaron 2 registros EXITOSAMENTE !!!"}, dialogos.Mensajes)
        End Using
        ' Account 7, agreement 3, period yyyy + its last two, due date 8, amount in cents 8.
        Assert.Equal({"00081010412023112024021000020000", "00081010422023122024031000015050"}, File.ReadAllLines(destino))
    End Sub

    <Fact>
    Public Sub LaFichaDeLaCuentaSeAbreDesdeLaExportacionYRegistraUnaGestion()
        ' Account 8102 with one agreement and one installment, so the grid's first row is that
        ' installment.
        BaseDominiosWin.Consultar("DELETE FROM Cuentas WHERE Cuenta = 8102; DELETE FROM Acuerdos WHERE Cuenta = 8102; DELETE FROM AcuerdosDetalle WHERE Cuenta = 8102; " &
            "INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, NroDoc, Nro, CP, CP2, Vigente, NumeroAcuerdoExterno) VALUES (8102, 1, 1, 'SOSA RAUL', 20444555, 10, 2000, 0, 1, 0); " &
            "INSERT INTO Acuerdos (IdPromesaDePago, Cuenta, IdTipoImpuesto, IdMunicipio, FechaCreacion, IdUsuario, Estado, CantidadCuotas, CantidadPeriodos, FormaVencimiento, ImporteTotal, TipoPromesa, PrimerVencimiento) " &
            "VALUES (1, 8102, 1, 1, '20240105', 'admin', 'ACTIVA', 1, 1, 'MENSUAL', 100, 'O', '20240210'); " &
            "INSERT INTO AcuerdosDetalle (IdPromesaDePago, Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe, NumeroCuota, FechaCuota, IdUsuario, NumeroAcuerdoExterno) VALUES (1, 8102, 1, 1, '2023/010', 100, 1, '20240210', 'admin', 1)")
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("ExportacionArchivos")
            Ctl(Of ComboBox)(f, "cmbTipoCuenta").SelectedIndex = 0
            Ctl(Of ComboBox)(f, "cmbLocalidades").SelectedValue = 1
            Ctl(Of CheckBox)(f, "chbRebeldia").Checked = True
            Ctl(Of TextBox)(f, "txtCuenta").Text = "8102"
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Dim grilla = Ctl(Of UltraGrid)(f, "ugDetalle")
            ' The first row is made active, as a click on it would do before the double-click
            ' below.
            grilla.ActiveRow = grilla.Rows(0)
            ' The inner handler is registered inside the outer one, before btnInsertarGestion is
            ' pressed. That press opens the activity's detail, which exists only while the ficha
            ' is open.
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.GestionCuentasDetalle)(
                Sub(ficha)
                    ' The ficha must show the account's name, which it loads into the box named
                    ' txtInfractor.
                    Assert.Equal("SOSA RAUL", Ctl(Of Brivitia.Controles.TextBox)(ficha, "txtInfractor").Text)
                    Dialogos.AlAbrir(Of Brivitia.Dominios.Win.GestionesCuentasDetalles)(
                        Sub(g)
                            Ctl(Of Brivitia.Controles.ComboBox)(g, "cmbTipoNotificacion").SelectedValue = 2
                            Ctl(Of Brivitia.Controles.TextBox)(g, "txtDescripcionGestion").Text = "LLAMADO AL TITULAR"
                            Ctl(Of Button)(g, "btnAceptar").PerformClick()
                        End Sub)
                    Ctl(Of Button)(ficha, "btnInsertarGestion").PerformClick()
                End Sub)
            ' UltraGrid has no public way to raise a cell double-click, so its non-public
            ' RaiseDoubleClickCell is called through reflection with the first cell. If the method
            ' is not found, GetMethod returns Nothing and Invoke throws.
            grilla.GetType().GetMethod("RaiseDoubleClickCell", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grilla, {grilla.Rows(0).Cells(0)})
        End Using
        ' The activity typed in the nested dialog is expected to be saved against the account.
        Assert.Equal("LLAMADO AL TITULAR", BaseDominiosWin.Consultar("SELECT DescripcionGestion FROM GestionesCuentas WHERE Cuenta = 8102").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub LosTitularesDeUnArchivoTxtSeImportanParaElTipoYElMunicipio()
        ' Numbers are zero-filled on the left and text is space-filled on the right; nothing is
        ' cut.
        Dim campo = Function(v As Object, ancho As Integer, numero As Boolean) If(numero, v.ToString().PadLeft(ancho, "0"c), v.ToString().PadRight(ancho))
        ' Widths of 10, 40, 3, 11, 30, 6, 6, 4 and 25 give 135 characters. The street holds Ñ, and
        ' File.WriteAllLines writes UTF-8, where that letter takes two bytes. So the 30-character
        ' field is 31 bytes, and the line lines up only if it is read as decoded text.
        Dim linea As String = campo(8201, 10, True) & campo("BENITEZ CARLA", 40, False) & campo("DNI", 3, False) & campo(27111222, 11, True) &
                              campo("OROÑO", 30, False) & campo(250, 6, True) & campo("", 6, False) & campo(2000, 4, True) & campo("ROSARIO", 25, False)
        Dim archivo As String = Path.Combine(Path.GetTempPath(), "dominios_titulares.txt")
        ' Two heading lines come before the data. The helper expects exactly one grid row, so the
        ' reader must skip them.
        File.WriteAllLines(archivo, {"TITULARES", "CUENTA NOMBRE ...", linea})
        ' Removing the account makes the save an insert.
        BaseDominiosWin.Consultar("DELETE FROM Cuentas WHERE Cuenta = 8201")
        ImportarTitulares(1, archivo, Nothing)
        Dim c = BaseDominiosWin.Consultar("SELECT Nombre, Calle, Nro, IdTipoImpuesto, IdMunicipio FROM Cuentas WHERE Cuenta = 8201").Rows(0)
        ' Comparing as text covers the number columns too: 000250 must come back as 250, and the
        ' tax type and municipality as 1.
        Assert.Equal({"BENITEZ CARLA", "OROÑO", "250", "1", "1"}, c.ItemArray.Select(Function(v) v.ToString()).ToArray())
    End Sub

    <Fact>
    Public Sub LasDeudasDeUnArchivoTxtSeLeenConSuTotalYSeImportan()
        ' Account 10, period 8, then each update's date 8 and amount 12 (in cents); the first only.
        Dim archivo As String = Path.Combine(Path.GetTempPath(), "dominios_deudas.txt")
        ' Fields of 10, 8, 8 and 12 characters. 000000012550 in cents is the 125.50 asserted
        ' below.
        File.WriteAllLines(archivo, {"DEUDAS", "CUENTA PERIODO ...", "0000008202" & "2023/011" & "20231110" & "000000012550"})
        BaseDominiosWin.Consultar("DELETE FROM Deudas WHERE Cuenta = 8202")
        ' Index 1 picks the second kind in the files combo, the debts' layout this line is built
        ' for.
        ImportarTitulares(1, archivo, Nothing, 1)
        Assert.Equal(125.5D, CDec(BaseDominiosWin.Consultar("SELECT Importe1 FROM Deudas WHERE Cuenta = 8202 AND Periodo = '2023/011'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub UnPeriodoNuevoImportadoTrasUnoQueYaEstabaNoTomaSusImportes()
        ' The stored period already has a second amount of 110, which the new period must not
        ' inherit.
        BaseDominiosWin.Consultar("DELETE FROM Deudas WHERE Cuenta = 8257; " &
            "INSERT INTO Deudas (Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe1, Actualizacion1, Importe2, Actualizacion2, DarDeBaja) VALUES (8257, 3, 1, '2023/010', 100, '20231010', 110, '20231110', 0)")
        ' The periods' grid as the import screen saves it: the stored period first, then a new one.
        Dim periodos As New DataTable()
        ' Columns added by name alone are of type String, so every value, the True flag included,
        ' reaches GrabarPeriodosTasa as text.
        For Each columna In {"Importa", "Cuenta", "IdTipoImpuesto", "IdMunicipio", "Periodo", "Importe"}
            periodos.Columns.Add(columna)
        Next
        ' The stored period comes first, so a value left over from processing it would show up in
        ' the new period that follows.
        periodos.Rows.Add(True, 8257, 3, 1, "2023/010", 120)
        periodos.Rows.Add(True, 8257, 3, 1, "2023/011", 130)
        Call New Brivitia.Dominios.Reglas.Deudas().GrabarPeriodosTasa(1, periodos, "admin", New ProgressBar())
        Dim nuevo = BaseDominiosWin.Consultar("SELECT Importe1, Importe2 FROM Deudas WHERE Cuenta = 8257 AND Periodo = '2023/011'").Rows(0)
        ' Expected: 130 from this grid, and 0 for the second amount rather than 110. The invariant
        ' culture fixes the decimal dot, and the two decimals come from the stored column's scale.
        Assert.Equal({"130.00", "0.00"}, nuevo.ItemArray.Select(Function(v) Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)).ToArray())
    End Sub

    <Fact>
    Public Sub UnArchivoTxtLeidoDeNuevoTrasUnErrorTraeSoloSusFilas()
        Dim campo = Function(v As Object, ancho As Integer, numero As Boolean) If(numero, v.ToString().PadLeft(ancho, "0"c), v.ToString().PadRight(ancho))
        Dim linea As String = campo(8203, 10, True) & campo("LEDESMA INES", 40, False) & campo("DNI", 3, False) & campo(27333444, 11, True) &
                              campo("ALEM", 30, False) & campo(15, 6, True) & campo("", 6, False) & campo(2000, 4, True) & campo("ROSARIO", 25, False)
        Dim archivo As String = Path.Combine(Path.GetTempPath(), "dominios_titulares_error.txt")
        ' CUENTA MAL is ten characters, the width of the account field, so the bad line keeps
        ' every other field in place and fails only on its account.
        File.WriteAllLines(archivo, {"TITULARES", "CUENTA NOMBRE ...", linea, "CUENTA MAL" & linea.Substring(10)})
        BaseDominiosWin.Consultar("DELETE FROM Cuentas WHERE Cuenta = 8203")
        ' The screen is driven directly here rather than through ImportarTitulares, because that
        ' helper asserts that a read shows no message.
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("ImportarArchivos")
            Ctl(Of ComboBox)(f, "cmbTipoCuenta").SelectedValue = 1
            Ctl(Of ComboBox)(f, "cmbLocalidades").SelectedValue = 1
            Ctl(Of ComboBox)(f, "cmbArchivos").SelectedIndex = 0
            Using ElegirArchivo(archivo)
                Presionar(f, "tsbLeerArchivo")
            End Using
            ' The failed read is expected to show exactly one message.
            Assert.Single(dialogos.Mensajes)
            ' The bad line is put right and the same file is read again.
            File.WriteAllLines(archivo, {"TITULARES", "CUENTA NOMBRE ...", linea})
            Using ElegirArchivo(archivo)
                Presionar(f, "tsbLeerArchivo")
            End Using
            ' A single row after the second read shows that nothing was kept from the failed read.
            Assert.Equal(1, Ctl(Of UltraGrid)(f, "ugDetalle").Rows.Count)
            Presionar(f, "tsbGrabarArchivo")
            Assert.Contains("Se grabaron exitosamente los registros.", dialogos.Mensajes)
        End Using
        ' Exactly one row for 8203, so rows from the failed read were not saved as well.
        Assert.Equal(1, BaseDominiosWin.Consultar("SELECT Nombre FROM Cuentas WHERE Cuenta = 8203").Rows.Count)
    End Sub

    <Fact>
    Public Sub UnAcuerdoSeArmaConLosPeriodosElegidosYLuegoSeQuiebraConSuMotivo()
        ' The account's NumeroAcuerdoExterno is 10, the base for the installments' external
        ' numbers below. It has two unpaid periods of 300 and 200.
        BaseDominiosWin.Consultar("DELETE FROM Cuentas WHERE Cuenta = 8301; DELETE FROM Deudas WHERE Cuenta = 8301; DELETE FROM Acuerdos WHERE Cuenta = 8301; DELETE FROM AcuerdosDetalle WHERE Cuenta = 8301; " &
            "INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, NroDoc, Nro, CP, CP2, Vigente, NumeroAcuerdoExterno, Calle) VALUES (8301, 1, 1, 'VEGA LIA', 20555666, 12, 2000, 0, 1, 10, 'JUNIN'); " &
            "INSERT INTO Deudas (Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe1, Actualizacion1, DarDeBaja) VALUES (8301, 1, 1, '2023/011', 300, '20231110', 0), (8301, 1, 1, '2023/012', 200, '20231210', 0)")
        Dim cuenta = New Brivitia.Dominios.Reglas.Cuentas().GetUno(8301, 1, 1)
        ' The account's file opens the agreements of its account this way (Nuevo acuerdo).
        Using dialogos As New Dialogos(), abm = Mostrar(New Brivitia.Dominios.Win.AcuerdosABM(New Brivitia.Dominios.Entidades.Acuerdo With {.Cuenta = cuenta}))
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.AcuerdosDetalle)(
                Sub(det)
                    ' Every owed period is ticked, so both periods go into the plan.
                    For Each fila As DataGridViewRow In Ctl(Of Brivitia.Controles.DataGridView)(det, "dgvPeriodosAdeudados").Rows
                        fila.Cells("CheckBox").Value = True
                    Next
                    ' With two periods and two installments by unit, each period gets its own
                    ' installment.
                    ArmarPlan(det, 2)
                End Sub)
            Presionar(abm, "tsbNuevo")
            Assert.Contains("Se ingreso el registro.", dialogos.Mensajes)
            Dim cuotas = BaseDominiosWin.Consultar("SELECT Periodo, NumeroCuota, NumeroAcuerdoExterno FROM AcuerdosDetalle WHERE Cuenta = 8301 ORDER BY Periodo")
            ' Each row joins the period, installment and external number. The external numbers
            ' continue from the account's 10, one per installment, giving 11 and 12.
            Assert.Equal({"2023/011 1 11", "2023/012 2 12"}, cuotas.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r.ItemArray)).ToArray())

            Dim grilla = Ctl(Of Infragistics.Win.UltraWinGrid.UltraGrid)(abm, "dgvDatos")
            ' The agreement just created is the account's only one, so it is the grid's first row,
            ' and it is made active for Quebrar.
            grilla.ActiveRow = grilla.Rows(0)
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.MotivoQuiebre)(Sub(m)
                                                                         Ctl(Of Brivitia.Controles.ComboBox)(m, "cmbMotivoQuiebre").SelectedValue = 1
                                                                         Ctl(Of Button)(m, "btnAceptar").PerformClick()
                                                                     End Sub)
            ' Presionar finds this toolbar item either by the name Quebrar or, if the item has no
            ' name, by its text.
            Presionar(abm, "Quebrar")
        End Using
        Dim acuerdo = BaseDominiosWin.Consultar("SELECT Estado, IdMotivoQuiebre FROM Acuerdos WHERE Cuenta = 8301").Rows(0)
        Assert.Equal("QUEBRADA", acuerdo("Estado"))
        Assert.Equal(1, CInt(acuerdo("IdMotivoQuiebre")))
        ' Breaking with reason 1 is also expected to leave exactly one alert on the account, with
        ' that text and notification type.
        Assert.Equal(1, BaseDominiosWin.Consultar("SELECT * FROM AlertasCuentas WHERE Cuenta = 8301 AND MotivoAlerta = 'SIN FONDOS' AND IdTipoNotificacion = 12").Rows.Count)
    End Sub

    <Fact>
    Public Sub UnAcuerdoNuevoProponeSuPrimerVencimientoElUltimoDiaDelMes()
        BaseDominiosWin.Consultar("DELETE FROM Cuentas WHERE Cuenta = 8302; " &
            "INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, NroDoc, Nro, CP, CP2, Vigente, NumeroAcuerdoExterno, Calle) VALUES (8302, 1, 1, 'SOSA EVA', 20555667, 14, 2000, 0, 1, 0, 'JUNIN')")
        Dim propuesto As Date
        Using dialogos As New Dialogos(), abm = Mostrar(New Brivitia.Dominios.Win.AcuerdosABM(New Brivitia.Dominios.Entidades.Acuerdo With {.Cuenta = New Brivitia.Dominios.Reglas.Cuentas().GetUno(8302, 1, 1)}))
            ' The handler only reads the proposed date and presses nothing, so no agreement is
            ' saved and no message appears.
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.AcuerdosDetalle)(Sub(det) propuesto = Ctl(Of DateTimePicker)(det, "txtPrimerVencimiento").Value)
            Presionar(abm, "tsbNuevo")
            Assert.Empty(dialogos.Mensajes)
        End Using
        ' The expected value is the first of this month plus one month less one day, which is the
        ' month's last day: the 30th in a 30-day month, the 29th in a leap February. The
        ' comparison includes the time, so the picker's value must carry none.
        Assert.Equal(New Date(Now.Year, Now.Month, 1).AddMonths(1).AddDays(-1), propuesto)
    End Sub

    <Fact>
    Public Sub UnAcuerdoPorMontoAgrupaLosPeriodosHastaElPromedioMasSuPorcentaje()
        ' Six periods of 10 in two installments: an average of 30 and, with 5 %, a limit of 31.50 per installment.
        Dim hasta As String = "'" & Date.Today.AddDays(365).ToString("yyyyMMdd") & "'"
        ' Periods 2023/001 to 2023/006 at 10 each, with every update date a year ahead, so 10 is
        ' the amount owed for each period.
        BaseDominiosWin.Consultar("DELETE FROM Cuentas WHERE Cuenta = 8303; DELETE FROM Deudas WHERE Cuenta = 8303; DELETE FROM Acuerdos WHERE Cuenta = 8303; DELETE FROM AcuerdosDetalle WHERE Cuenta = 8303; " &
            "INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, NroDoc, Nro, CP, CP2, Vigente, NumeroAcuerdoExterno, Calle) VALUES (8303, 1, 1, 'LOPEZ ANA', 20555668, 16, 2000, 0, 1, 0, 'JUNIN'); " &
            "INSERT INTO Deudas (Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe1, Actualizacion1, DarDeBaja) VALUES " &
            String.Join(", ", Enumerable.Range(1, 6).Select(Function(m) "(8303, 1, 1, '2023/00" & m & "', 10, " & hasta & ", 0)")))
        Using dialogos As New Dialogos(), abm = Mostrar(New Brivitia.Dominios.Win.AcuerdosABM(New Brivitia.Dominios.Entidades.Acuerdo With {.Cuenta = New Brivitia.Dominios.Reglas.Cuentas().GetUno(8303, 1, 1)}))
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.AcuerdosDetalle)(
                Sub(det)
                    Ctl(Of Brivitia.Controles.TextBox)(det, "txtNroCuotas").Text = "2"
                    ' chbTodos ticks every period instead of the rows being ticked one by one.
                    Ctl(Of CheckBox)(det, "chbTodos").Checked = True
                    Ctl(Of RadioButton)(det, "rabMonto").Checked = True
                    Ctl(Of Brivitia.Controles.TextBox)(det, "txtPromesaPagoPorcCalculoPorMonto").Text = "5"
                    Ctl(Of RadioButton)(det, "rabOnline").Checked = True
                    Ctl(Of Button)(det, "btnInsertar").PerformClick()
                    Ctl(Of Button)(det, "btnAceptar").PerformClick()
                End Sub)
            Presionar(abm, "tsbNuevo")
            Assert.Contains("Se ingreso el registro.", dialogos.Mensajes)
        End Using
        Dim cuotas = BaseDominiosWin.Consultar("SELECT NumeroCuota FROM AcuerdosDetalle WHERE Cuenta = 8303 ORDER BY Periodo")
        ' Traced in period order: totals of 10, 20 and 30 fit installment 1 under the 31.50 limit.
        ' A fourth period would make 40, so it starts installment 2, which takes the remaining 30.
        Assert.Equal({1, 1, 1, 2, 2, 2}, cuotas.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub LaNotificacionDeUnaCuentaLlevaSuCodigoDeBarrasYQuedaRegistrada()
        ' Replace here applies only to the last literal, the one holding @hasta. The due date is
        ' 30 days ahead, so 500 is the amount owed today.
        BaseDominiosWin.Consultar("DELETE FROM Cuentas WHERE Cuenta = 8401; DELETE FROM Deudas WHERE Cuenta = 8401; " &
            "INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, Titular2, Calle2, NroDoc, Nro, Nro2, CP, CP2, Vigente, NumeroAcuerdoExterno, Localidad2) VALUES (8401, 2, 1, 'RIOS ANA', 'RIOS ANA', 'SALTA', 20666777, 1, 15, 2000, 2000, 1, 0, 'ROSARIO'); " &
            "INSERT INTO Deudas (Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe1, Actualizacion1, DarDeBaja) VALUES (8401, 2, 1, '2023/012', 500, @hasta, 0)".Replace("@hasta", "'" & Date.Today.AddDays(30).ToString("yyyyMMdd") & "'"))
        Dim cuenta = New Brivitia.Dominios.Reglas.Cuentas().GetUno(8401, 2, 1)
        Dim codigo As String = Nothing
        ' The account's file opens its notifications this way (Notificaciones), with the debts it shows.
        cuenta.Deudas = New Brivitia.Dominios.Reglas.Deudas().GetDeUnDato(8401, 2, 1)
        Using dialogos As New Dialogos(), f = Mostrar(New Brivitia.Dominios.Win.NotificacionesCuentas(cuenta))
            Ctl(Of ComboBox)(f, "cmbTipoCarta").SelectedValue = 50
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.CartasFechas)(Sub(c) Ctl(Of Button)(c, "btnAceptar").PerformClick())
            ' Both handlers are registered before the letter is emitted; the viewer's first row
            ' gives the barcode.
            Dialogos.AlAbrir(Of Brivitia.Win.VisorReportes)(Sub(v) codigo = CType(v.rvReporte.LocalReport.DataSources(0).Value, DataTable).Rows(0)("CodigoBarra").ToString())
            Presionar(f, "tsbEmitirCarta")
            Assert.Empty(dialogos.Mensajes)
        End Using
        ' Only the start is fixed, with the account written as 0008401. The digits after it depend
        ' on the due date, which moves with today.
        Assert.StartsWith("00004811000000002" & "0008401" & "8000" & "1", codigo)
        ' FechaCarta1 is expected to be stamped on the debt with today's date.
        Assert.Equal(Date.Today, CDate(BaseDominiosWin.Consultar("SELECT FechaCarta1 FROM Deudas WHERE Cuenta = 8401").Rows(0)(0)).Date)
    End Sub

    <Fact>
    Public Sub ElBotonDeTelefonoDeLaCuentaDeTasaLlamaPorElServidorDeLlamadas()
        ' Account 8501 of tax type 3 with a phone number; the server must receive exactly that
        ' number.
        BaseDominiosWin.Consultar("DELETE FROM Cuentas WHERE Cuenta = 8501; " &
            "INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, NroDoc, Nro, CP, CP2, Vigente, NumeroAcuerdoExterno, Telefono) VALUES (8501, 3, 1, 'DIAZ LEO', 20777888, 1, 2000, 0, 1, 0, '3415551234')")
        Dim registro As String = Path.Combine(Path.GetTempPath(), "dominios_teleprom.log")
        If File.Exists(registro) Then File.Delete(registro)
        Dim numero As String = Nothing
        ' Port 8089 must be where the screen's call goes. The Using stops the server even if an
        ' assertion fails.
        Using servidor As New TelepromStandIn.Servidor(8089, registro)
            ' Started before the wait is queued, so the listener exists when the button calls.
            servidor.Iniciar()
            ' Serving runs on another thread because the click below runs on this one and would
            ' otherwise wait forever.
            Dim atencion = Threading.Tasks.Task.Run(Function() servidor.AtenderUno())
            Using dialogos As New Dialogos(), f = Mostrar(New Brivitia.Dominios.Win.GestionCuentasTasaDetalle(New Brivitia.Dominios.Reglas.Cuentas().GetUno(8501, 3, 1)))
                Assert.Equal("3415551234", Ctl(Of Brivitia.Controles.TextBox)(f, "txtTelefono2").Text)
                Ctl(Of Button)(f, "btnTelefono").PerformClick()
                ' Wait returns False after 10 seconds, so a call that never comes fails the test
                ' instead of hanging it.
                Assert.True(atencion.Wait(10000))
                numero = atencion.Result
            End Using
        End Using
        Assert.Equal("3415551234", numero)
    End Sub

    <Fact>
    Public Sub LasCartasDeCementerioSeEmitenEnLoteConSuCodigoDeBarras()
        ' The parentheses make Replace run over the whole script, giving the debt a due date 30
        ' days ahead.
        BaseDominiosWin.Consultar(("DELETE FROM Cuentas WHERE Cuenta = 8801; DELETE FROM Deudas WHERE Cuenta = 8801; " &
            "INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, Titular2, Calle2, NroDoc, Nro, Nro2, CP, CP2, Vigente, NumeroAcuerdoExterno, Localidad2, Seccion, Fila, Numero, TipoSepultura) " &
            "VALUES (8801, 1, 1, 'CRUZ EMA', 'CRUZ EMA', 'TUCUMAN', 20888999, 1, 30, 2000, 2000, 1, 0, 'ROSARIO', 'A', '3', '12', 'NICHO'); " &
            "INSERT INTO Deudas (Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe1, Actualizacion1, DarDeBaja) VALUES (8801, 1, 1, '2023/012', 750, @hasta, 0)").Replace("@hasta", "'" & Date.Today.AddDays(30).ToString("yyyyMMdd") & "'"))
        Dim codigo As String = Nothing
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("CartasCuentas")
            Ctl(Of ComboBox)(f, "cmbTipoCuenta").SelectedValue = 1
            Ctl(Of ComboBox)(f, "cmbLocalidades").SelectedValue = 1
            Ctl(Of ComboBox)(f, "cmbTipoCarta").SelectedValue = 50
            Ctl(Of CheckBox)(f, "chbRebeldia").Checked = True
            Ctl(Of TextBox)(f, "txtCuenta").Text = "8801"
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Assert.Empty(dialogos.Mensajes)
            ' Setting the Check cell's value ticks the row for emission.
            Ctl(Of UltraGrid)(f, "ugDetalle").Rows(0).Cells("Check").Value = True
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.CartasFechas)(Sub(c) Ctl(Of Button)(c, "btnAceptar").PerformClick())
            Dialogos.AlAbrir(Of Brivitia.Win.VisorReportes)(Sub(v) codigo = CType(v.rvReporte.LocalReport.DataSources(0).Value, DataTable).Rows(0)("CodigoBarra").ToString())
            Presionar(f, "tsbEmitirCartas")
            Assert.Empty(dialogos.Mensajes)
        End Using
        ' The code must hold digits only, with no separator or sign.
        Assert.Matches("^[0-9]+$", codigo)
        Assert.Equal(Date.Today, CDate(BaseDominiosWin.Consultar("SELECT FechaCarta1 FROM Deudas WHERE Cuenta = 8801").Rows(0)(0)).Date)
    End Sub

    <Fact>
    Public Sub LaDeudaDeUnaCuentaTomaElSextoImporteCuandoElQuintoVencimientoYaPaso()
        ' Five update dates past and the sixth ahead: each of the two periods owes its Importe6.
        Dim dia = Function(d As Integer) "'" & Date.Today.AddDays(d).ToString("yyyyMMdd") & "'"
        ' Each tuple closes with DarDeBaja 0. The first five dates are past and only the sixth, 20
        ' days ahead, is not, so each period owes 150 and the two together owe 300.
        Dim importes = "100, " & dia(-50) & ", 110, " & dia(-40) & ", 120, " & dia(-30) & ", 130, " & dia(-20) & ", 140, " & dia(-10) & ", 150, " & dia(20) & ", 0)"
        ' The same values are used for both periods.
        BaseDominiosWin.Consultar("DELETE FROM Cuentas WHERE Cuenta = 8802; DELETE FROM Deudas WHERE Cuenta = 8802; " &
            "INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, Titular2, Calle2, NroDoc, Nro, Nro2, CP, CP2, Vigente, NumeroAcuerdoExterno, Localidad2, Seccion, Fila, Numero, TipoSepultura) " &
            "VALUES (8802, 1, 1, 'MEDINA ROSA', 'MEDINA ROSA', 'TUCUMAN', 20888998, 1, 31, 2000, 2000, 1, 0, 'ROSARIO', 'A', '3', '13', 'NICHO'); " &
            "INSERT INTO Deudas (Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe1, Actualizacion1, Importe2, Actualizacion2, Importe3, Actualizacion3, Importe4, Actualizacion4, Importe5, Actualizacion5, Importe6, Actualizacion6, DarDeBaja) " &
            "VALUES (8802, 1, 1, '2023/011', " & importes & ", (8802, 1, 1, '2023/012', " & importes)
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("CartasCuentas")
            Ctl(Of ComboBox)(f, "cmbTipoCuenta").SelectedValue = 1
            Ctl(Of ComboBox)(f, "cmbLocalidades").SelectedValue = 1
            Ctl(Of ComboBox)(f, "cmbTipoCarta").SelectedValue = 50
            Ctl(Of CheckBox)(f, "chbRebeldia").Checked = True
            Ctl(Of TextBox)(f, "txtCuenta").Text = "8802"
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Assert.Empty(dialogos.Mensajes)
            ' The grid's Deuda is expected to be 300, the sum of both periods' sixth amounts.
            Assert.Equal(300D, CDec(Ctl(Of UltraGrid)(f, "ugDetalle").Rows(0).Cells("Deuda").Value))
        End Using
        ' The account's file shows the same total.
        Using dialogos As New Dialogos(), ficha = Mostrar(New Brivitia.Dominios.Win.GestionCuentasDetalle(New Brivitia.Dominios.Reglas.Cuentas().GetUno(8802, 1, 1)) With {.StateForm = Brivitia.Win.StateForm.Update})
            Assert.Empty(dialogos.Mensajes)
            Assert.Equal(300D, Decimal.Parse(Ctl(Of Brivitia.Controles.TextBox)(ficha, "txtTotalDeuda").Text))
        End Using
    End Sub

    <Fact>
    Public Sub LasCartasDeCementerioSeEmitenConLaConfiguracionRegionalDeLosUsuarios()
        BaseDominiosWin.Consultar(("DELETE FROM Cuentas WHERE Cuenta = 8803; DELETE FROM Deudas WHERE Cuenta = 8803; " &
            "INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, Titular2, Calle2, NroDoc, Nro, Nro2, CP, CP2, Vigente, NumeroAcuerdoExterno, Localidad2, Seccion, Fila, Numero, TipoSepultura) " &
            "VALUES (8803, 1, 1, 'SILVA NOE', 'SILVA NOE', 'TUCUMAN', 20888997, 1, 32, 2000, 2000, 1, 0, 'ROSARIO', 'A', '3', '14', 'NICHO'); " &
            "INSERT INTO Deudas (Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe1, Actualizacion1, DarDeBaja) VALUES (8803, 1, 1, '2023/012', 750.50, @hasta, 0)").Replace("@hasta", "'" & Date.Today.AddDays(30).ToString("yyyyMMdd") & "'"))
        Dim codigo As String = Nothing
        ' The users' locale, Spanish (Argentina), writes amounts with a decimal comma.
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        ' Under es-AR, 750.50 is written 750,50. The pattern below still wants 00075050 in each of
        ' its two repeated groups, so the barcode must not take its digits from that text.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-AR")
        Try
            Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("CartasCuentas")
                Ctl(Of ComboBox)(f, "cmbTipoCuenta").SelectedValue = 1
                Ctl(Of ComboBox)(f, "cmbLocalidades").SelectedValue = 1
                Ctl(Of ComboBox)(f, "cmbTipoCarta").SelectedValue = 50
                Ctl(Of CheckBox)(f, "chbRebeldia").Checked = True
                Ctl(Of TextBox)(f, "txtCuenta").Text = "8803"
                Ctl(Of Button)(f, "btnConsultar").PerformClick()
                Ctl(Of UltraGrid)(f, "ugDetalle").Rows(0).Cells("Check").Value = True
                Dialogos.AlAbrir(Of Brivitia.Dominios.Win.CartasFechas)(Sub(c) Ctl(Of Button)(c, "btnAceptar").PerformClick())
                Dialogos.AlAbrir(Of Brivitia.Win.VisorReportes)(Sub(v) codigo = CType(v.rvReporte.LocalReport.DataSources(0).Value, DataTable).Rows(0)("CodigoBarra").ToString())
                Presionar(f, "tsbEmitirCartas")
                Assert.Empty(dialogos.Mensajes)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
        ' Julian day and amount in cents (6 + 2 digits) twice, then the check digit: 54 digits.
        Assert.Matches("^00004811000000002000880380001([0-9]{4}00075050){2}[0-9]$", codigo)
    End Sub

    <Fact>
    Public Sub ElCorreoDeLaFichaDeLaCuentaLlegaAlBuzonYQuedaComoGestion()
        BaseDominiosWin.Consultar("DELETE FROM Cuentas WHERE Cuenta = 8901; DELETE FROM GestionesCuentas WHERE Cuenta = 8901; " &
            "INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, NroDoc, Nro, CP, CP2, Vigente, NumeroAcuerdoExterno, CorreoElectronico) VALUES (8901, 1, 1, 'PEREYRA SOL', 20999000, 1, 2000, 0, 1, 0, 'dominios@localhost')")
        ' The shipped SERVIDORSMTP/PUERTOSMTP point at the local mail server (.ci/mail.sh), which delivers to the dominios mailbox.
        Using buzon As New MailKit.Net.Imap.ImapClient()
            ' Port 993 with SSL on, the port for IMAP over TLS.
            buzon.Connect("localhost", 993, True)
            buzon.Authenticate("dominios", "dominios")
            buzon.Inbox.Open(FolderAccess.ReadWrite)
            ' All messages are flagged as deleted and expunged first, so the single message
            ' counted afterwards is this test's mail.
            buzon.Inbox.AddFlags(buzon.Inbox.Search(Search.SearchQuery.All), MessageFlags.Deleted, True)
            buzon.Inbox.Expunge()
            ' The export screen opens the account's file this way (a double-click on its row).
            Using dialogos As New Dialogos(), ficha = Mostrar(New Brivitia.Dominios.Win.GestionCuentasDetalle(New Brivitia.Dominios.Reglas.Cuentas().GetUno(8901, 1, 1)))
                ' The recipient box must already be filled from the account's address before
                ' Aceptar sends.
                Dialogos.AlAbrir(Of Brivitia.Dominios.Win.EnvioDeCorreo)(Sub(c)
                                                                            Assert.Equal("dominios@localhost", Ctl(Of Brivitia.Controles.TextBox)(c, "txtPara").Text)
                                                                            Ctl(Of Button)(c, "btnAceptar").PerformClick()
                                                                        End Sub)
                Presionar(ficha, "tsbMail")
                Assert.Empty(dialogos.Mensajes)
            End Using
            ' postfix delivers from its queue: the mail arrives within seconds.
            Dim limite As Date = Date.Now.AddSeconds(10)
            ' Polls every 200 ms for up to 10 seconds. NoOp lets the server report new arrivals,
            ' which is what updates Inbox.Count.
            Do While buzon.Inbox.Count = 0 AndAlso Date.Now < limite
                Threading.Thread.Sleep(200)
                buzon.NoOp()
            Loop
            ' Exactly one message is checked after the loop, whether the loop ended by an arrival
            ' or by time.
            Assert.Equal(1, buzon.Inbox.Count)
            Dim correo = buzon.Inbox.GetMessage(0)
            Assert.Equal("cobranzas@example.org", correo.From.Mailboxes.Single().Address)
            Assert.Equal("dominios@localhost", correo.To.Mailboxes.Single().Address)
            Assert.Equal("Ultimo aviso de la tasa de cementerio.", correo.Subject)
        End Using
        ' The activity is matched by its leading text, so anything after ENVIO DE CORREO is
        ' allowed.
        Assert.Equal(1, BaseDominiosWin.Consultar("SELECT * FROM GestionesCuentas WHERE Cuenta = 8901 AND DescripcionGestion LIKE 'ENVIO DE CORREO%'").Rows.Count)
    End Sub

    <Fact>
    Public Sub LaConsultaDeArchivosMuestraLosTitularesYLasDeudasImportadasDeLaTasa()
        ' An account and a debt of tax type 3; the screen must list both.
        BaseDominiosWin.Consultar("DELETE FROM Cuentas WHERE Cuenta = 8601; DELETE FROM Deudas WHERE Cuenta = 8601; " &
            "INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, NroDoc, Nro, CP, CP2, Vigente, NumeroAcuerdoExterno) VALUES (8601, 3, 1, 'LUNA EVA', 20123123, 4, 2000, 0, 1, 0); " &
            "INSERT INTO Deudas (Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe1, Actualizacion1, DarDeBaja) VALUES (8601, 3, 1, '2022/005', 410, '20220510', 0)")
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("ConsultarArchivos")
            Ctl(Of ComboBox)(f, "cmbTipoCuenta").SelectedValue = 3
            Ctl(Of ComboBox)(f, "cmbLocalidades").SelectedValue = 1
            Dim archivos = Ctl(Of ComboBox)(f, "cmbArchivos")
            ' The kinds are picked by their text. IndexOf returns -1 if the text is absent, which
            ' leaves nothing selected.
            archivos.SelectedIndex = archivos.Items.IndexOf("Titulares")
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Dim grilla = Ctl(Of UltraGrid)(f, "ugDetalle")
            Assert.Contains(grilla.Rows.Cast(Of UltraGridRow)(), Function(r) r.Cells("Cuenta").Value.ToString() = "8601")
            ' The same grid is reused for the second kind.
            archivos.SelectedIndex = archivos.Items.IndexOf("Deudas")
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Assert.Empty(dialogos.Mensajes)
            ' Single fails if the account's debt is missing or listed twice.
            Dim deuda = grilla.Rows.Cast(Of UltraGridRow)().Single(Function(r) r.Cells("Cuenta").Value.ToString() = "8601")
            Assert.Equal("2022/005", deuda.Cells("Periodo").Value.ToString())
            Assert.Equal(410D, CDec(deuda.Cells("Importe1").Value))
        End Using
    End Sub

    <Fact>
    Public Sub LosTitularesDeLaTasaSeImportanDeUnRangoDeExcel()
        Dim archivo As String = Path.Combine(Path.GetTempPath(), "dominios_titulares_tasa.xlsx")
        ' NPOI's XSSF workbook writes an .xlsx file.
        Dim libro As New NPOI.XSSF.UserModel.XSSFWorkbook()
        Dim hoja = libro.CreateSheet("Hoja1")
        ' Rows 1 and 2 are a title and a blank, row 3 holds the headers and row 4 the data.
        Dim filas = {New String() {"PADRON DE LA TASA"}, New String() {},
                     New String() {"CUENTA", "TITULAR", "DOMICILIO", "CATASTRO", "ENVIO", "LOCALIDAD"},
                     New String() {"8701", "GOMEZ ALBA", "MITRE 10", "01-02-003", "MITRE 10", "ROSARIO"}}
        For i = 0 To filas.Length - 1
            Dim fila = hoja.CreateRow(i)
            For j = 0 To filas(i).Length - 1
                ' The account cell is written as the number 8701.0 and the others as text, so the
                ' reader must turn a numeric cell into the account.
                If j = 0 AndAlso i = 3 Then fila.CreateCell(j).SetCellValue(8701.0) Else fila.CreateCell(j).SetCellValue(filas(i)(j))
            Next
        Next
        Using salida = File.Create(archivo)
            libro.Write(salida)
        End Using
        BaseDominiosWin.Consultar("DELETE FROM Cuentas WHERE Cuenta = 8701")
        ' A3:F4 counts rows from 1, so it covers the header row and the data row (NPOI rows 2 and
        ' 3) and skips the title and the blank.
        ImportarTitulares(3, archivo, "A3:F4")
        Dim c = BaseDominiosWin.Consultar("SELECT Nombre, Calle, Calle2, IdTipoImpuesto, IdMunicipio FROM Cuentas WHERE Cuenta = 8701").Rows(0)
        ' Calle and Calle2 come from the DOMICILIO and ENVIO columns, both MITRE 10, and the tax
        ' type comes from the screen's 3.
        Assert.Equal({"GOMEZ ALBA", "MITRE 10", "MITRE 10", "3", "1"}, c.ItemArray.Select(Function(v) v.ToString()).ToArray())
    End Sub

    ''' <summary>Reads a holders' file (or the file of the given kind) of the tax type for municipality 1 (an Excel file from the given cell range), sees its one row and saves it.</summary>
    Private Shared Sub ImportarTitulares(ByVal tipo As Integer, ByVal archivo As String, ByVal rango As String, Optional ByVal clase As Integer = 0)
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("ImportarArchivos")
            Ctl(Of ComboBox)(f, "cmbTipoCuenta").SelectedValue = tipo
            Ctl(Of ComboBox)(f, "cmbLocalidades").SelectedValue = 1
            Dim archivos = Ctl(Of ComboBox)(f, "cmbArchivos")
            ' An empty combo is left alone; otherwise clase picks the kind, 0 when not given.
            If archivos.Items.Count > 0 Then archivos.SelectedIndex = clase
            ' A range is typed only for Excel files; text files pass Nothing.
            If rango IsNot Nothing Then Ctl(Of TextBox)(f, "txtRangoCeldas").Text = rango
            Using ElegirArchivo(archivo)
                Presionar(f, "tsbLeerArchivo")
            End Using
            ' The read shows its rows with their totals, or a message of what it could not read.
            Assert.Empty(dialogos.Mensajes)
            ' Every caller builds a file with exactly one data row.
            Assert.Equal(1, Ctl(Of Infragistics.Win.UltraWinGrid.UltraGrid)(f, "ugDetalle").Rows.Count)
            Presionar(f, "tsbGrabarArchivo")
            Assert.Contains("Se grabaron exitosamente los registros.", dialogos.Mensajes)
        End Using
    End Sub

    <Fact>
    Public Sub UnaAlertaNuevaDeLaFichaDeLaCuentaSeGrabaYSeLista()
        ' Both the account and its alerts are cleared, so the grid's single row is the new alert.
        BaseDominiosWin.Consultar("DELETE FROM Cuentas WHERE Cuenta = 8902; DELETE FROM AlertasCuentas WHERE Cuenta = 8902; " &
            "INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, NroDoc, Nro, CP, CP2, Vigente, NumeroAcuerdoExterno) VALUES (8902, 1, 1, 'MOLINA TEO', 20888111, 3, 2000, 0, 1, 0)")
        Using dialogos As New Dialogos(), ficha = Mostrar(New Brivitia.Dominios.Win.GestionCuentasDetalle(New Brivitia.Dominios.Reglas.Cuentas().GetUno(8902, 1, 1)))
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.AlertasCuentasDetalle)(
                Sub(det)
                    Ctl(Of Brivitia.Controles.ComboBox)(det, "cmbTipoNotificacion").SelectedValue = 2
                    Ctl(Of Brivitia.Controles.TextBox)(det, "txtMotivoAlerta").Text = "VOLVER A LLAMAR"
                    ' The high-priority box is ticked here and read back as True at the end.
                    Ctl(Of Brivitia.Controles.CheckBox)(det, "chkPrioridadAlta").Checked = True
                    Ctl(Of Button)(det, "btnAceptar").PerformClick()
                End Sub)
            Dim solapas = Ctl(Of TabControl)(ficha, "tbcGestAler")
            ' The alerts tab is selected before its insert button is pressed.
            solapas.SelectedTab = solapas.TabPages("tbpAlertas")
            Ctl(Of Button)(ficha, "btnInsertarAlerta").PerformClick()
            Dim alertas = Ctl(Of DataGridView)(ficha, "dgvAlertas")
            ' Exactly one message, the insert's.
            Assert.Equal({"Se ingreso el registro."}, dialogos.Mensajes)
            Assert.Equal(1, alertas.Rows.Count)
        End Using
        Dim alerta = BaseDominiosWin.Consultar("SELECT MotivoAlerta, PrioridadAlta, IdTipoNotificacion, IdTipoImpuesto, IdMunicipio FROM AlertasCuentas WHERE Cuenta = 8902").Rows(0)
        ' Compared as text: the priority bit comes back as True and the numbers as 2, 1 and 1.
        Assert.Equal({"VOLVER A LLAMAR", "True", "2", "1", "1"}, alerta.ItemArray.Select(Function(v) v.ToString()).ToArray())
    End Sub

    <Fact>
    Public Sub UnPeriodoDeLaFichaDeLaCuentaSeDaDeBajaComoCobrado()
        ' Four amounts with due dates 30, 60, 90 and 120 days ahead. None has passed, so 350 is
        ' owed, and that is the amount expected as collected.
        BaseDominiosWin.Consultar("DELETE FROM Cuentas WHERE Cuenta = 8903; DELETE FROM Deudas WHERE Cuenta = 8903; " &
            "INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, NroDoc, Nro, CP, CP2, Vigente, NumeroAcuerdoExterno) VALUES (8903, 1, 1, 'PAZ NORA', 20888222, 5, 2000, 0, 1, 0); " &
            ("INSERT INTO Deudas (Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe1, Actualizacion1, Importe2, Actualizacion2, Importe3, Actualizacion3, Importe4, Actualizacion4, DarDeBaja) " &
             "VALUES (8903, 1, 1, '2023/010', 350, @v1, 360, @v2, 370, @v3, 380, @v4, 0)").Replace("@v1", "'" & Date.Today.AddDays(30).ToString("yyyyMMdd") & "'").Replace("@v2", "'" & Date.Today.AddDays(60).ToString("yyyyMMdd") & "'").Replace("@v3", "'" & Date.Today.AddDays(90).ToString("yyyyMMdd") & "'").Replace("@v4", "'" & Date.Today.AddDays(120).ToString("yyyyMMdd") & "'"))
        ' The export screen opens the account's file this way, to be updated.
        Using dialogos As New Dialogos(), ficha = Mostrar(New Brivitia.Dominios.Win.GestionCuentasDetalle(New Brivitia.Dominios.Reglas.Cuentas().GetUno(8903, 1, 1)) With {.StateForm = Brivitia.Win.StateForm.Update})
            Assert.Empty(dialogos.Mensajes)
            ' The file's only debt row must be period 2023/010.
            DarDeBajaElPeriodo(Of Brivitia.Dominios.Win.PlanDeCuentasDetalle)(ficha, "2023/010")
            Assert.Equal({"Se actualizo el registro."}, dialogos.Mensajes)
        End Using
        Dim deuda = BaseDominiosWin.Consultar("SELECT DarDeBaja, ImporteCobrado FROM Deudas WHERE Cuenta = 8903").Rows(0)
        Assert.True(CBool(deuda("DarDeBaja")))
        Assert.Equal(350D, CDec(deuda("ImporteCobrado")))
    End Sub

    <Fact>
    Public Sub LasPartidasInmobiliariasDeUnArchivoTxtSeImportanConSuDeuda()
        Dim campo = Function(v As Object, ancho As Integer, numero As Boolean) If(numero, v.ToString().PadLeft(ancho, "0"c), v.ToString().PadRight(ancho))
        ' Fourteen fields of 10, 40, 40, 8, 25, 20, 40, 11, 5, 5, 3, 7, 7 and 12 characters, 233
        ' in all.
        Dim linea As String = campo(5501, 10, True) & campo("SUAREZ IVAN", 40, False) & campo("CORDOBA 1500", 40, False) & campo("2000", 8, False) &
                              campo("ROSARIO", 25, False) & campo("SANTA FE", 20, False) & campo("CORDOBA 1500", 40, False) & campo("20333444555", 11, False) &
                              campo("Z1", 5, False) & campo("C2", 5, False) & campo(3, 3, True) & campo("2023-01", 7, False) & campo("2023-03", 7, False) & campo(123456, 12, True)
        Dim archivo As String = Path.Combine(Path.GetTempPath(), "dominios_inmobiliario.txt")
        ' The real-estate file has no heading: its first line is already a parcel.
        File.WriteAllLines(archivo, {linea})
        BaseDominiosWin.Consultar("DELETE FROM Inmobiliario WHERE Partida = 5501")
        ImportarTitulares(2, archivo, Nothing)
        Dim c = BaseDominiosWin.Consultar("SELECT Contribuyente, DomicilioPostal, CantidadCuotasMorosas, Desde, Hasta, Deuda, IdTipoImpuesto, IdMunicipio FROM Inmobiliario WHERE Partida = 5501").Rows(0)
        ' Compared as invariant text: 003 becomes 3, 000000123456 in cents becomes 1234.56, the
        ' tax type is 2 and the municipality 1.
        Assert.Equal({"SUAREZ IVAN", "CORDOBA 1500", "3", "2023-01", "2023-03", "1234.56", "2", "1"}, c.ItemArray.Select(Function(v) Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)).ToArray())
    End Sub

    <Fact>
    Public Sub ElVencimientoDeUnPeriodoInmobiliarioNoPisaSuFechaDeCobro()
        ' The stored period already has a collection date.
        BaseDominiosWin.Consultar("DELETE FROM InmobiliarioDeuda WHERE Partida = 5502; INSERT INTO InmobiliarioDeuda (Partida, IdTipoImpuesto, IdMunicipio, Periodo, Deuda, FechaCobro, DarDeBaja, Importa) VALUES (5502, 2, 1, '2023-01', 800, '20240310', 0, 1)")
        Using dialogos As New Dialogos(), det = Mostrar(New Brivitia.Dominios.Win.PlanDeCuentasInmobiliarioDetalle(New Brivitia.Dominios.Reglas.InmobiliarioDeuda().GetUno(5502, 2, 1, "2023-01")) With {.StateForm = Brivitia.Win.StateForm.Update})
            ' Only the due date changes before accepting; the collection date must stay as stored.
            Ctl(Of Brivitia.Controles.DateTimePicker)(det, "dtpVencimientoCuota").Value = #5/31/2024#
            Ctl(Of Button)(det, "btnAceptar").PerformClick()
            Assert.Equal({"Se actualizo el registro."}, dialogos.Mensajes)
        End Using
        Assert.Equal(#3/10/2024#, CDate(BaseDominiosWin.Consultar("SELECT FechaCobro FROM InmobiliarioDeuda WHERE Partida = 5502").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub UnaDeudaGenericaDeLaFichaDeTasaSeDaDeBajaComoCobrada()
        ' Importe 400 is the original amount and ImporteActual 420 the current one; the write-off
        ' must record 420 as collected.
        BaseDominiosWin.Consultar(("DELETE FROM Cuentas WHERE Cuenta = 8904; DELETE FROM DeudasGenericas WHERE Cuenta = 8904; " &
            "INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, NroDoc, Nro, CP, CP2, Vigente, NumeroAcuerdoExterno) VALUES (8904, 4, 1, 'ORTIZ LEA', 20888333, 7, 2000, 0, 1, 0); " &
            "INSERT INTO DeudasGenericas (IdDeuda, Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe, ImporteActual, FechaVencimiento, DarDeBaja) VALUES (1, 8904, 4, 1, '2023/009', 400, 420, @vence, 0)").Replace("@vence", "'" & Date.Today.AddDays(30).ToString("yyyyMMdd") & "'"))
        Using dialogos As New Dialogos(), ficha = Mostrar(New Brivitia.Dominios.Win.GestionCuentasTasaDetalle(New Brivitia.Dominios.Reglas.Cuentas().GetUno(8904, 4, 1)) With {.StateForm = Brivitia.Win.StateForm.Update})
            Assert.Empty(dialogos.Mensajes)
            DarDeBajaElPeriodo(Of Brivitia.Dominios.Win.DeudasGenericasDetalle)(ficha, "2023/009")
            Assert.Equal({"Se actualizo el registro."}, dialogos.Mensajes)
        End Using
        Dim deuda = BaseDominiosWin.Consultar("SELECT DarDeBaja, ImporteCobrado FROM DeudasGenericas WHERE Cuenta = 8904").Rows(0)
        Assert.True(CBool(deuda("DarDeBaja")))
        Assert.Equal(420D, CDec(deuda("ImporteCobrado")))
    End Sub

    ''' <summary>
    ''' Double-clicks the file's only debt row and, in the debt's detail, ticks "dar de baja" with a click (which raises the
    ''' CheckStateChanged the screen watches; Mono's Checked setter does not): the paid amount becomes the amount due. Accepts.
    ''' </summary>
    Private Shared Sub DarDeBajaElPeriodo(Of T As Form)(ByVal ficha As Form, ByVal periodo As String)
        Dim deudas = Ctl(Of DataGridView)(ficha, "dgvPlanPagos")
        Assert.Equal(1, deudas.Rows.Count)
        ' DataGridView refuses an invisible cell as the current cell, so the first visible one is
        ' taken, and the double-click below uses its column.
        deudas.CurrentCell = deudas.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        ' Registered before the double-click, which opens the debt's detail.
        Dialogos.AlAbrir(Of T)(
            Sub(det)
                ' The detail shows the period in the box named txtMarcaModelo.
                Assert.Equal(periodo, Ctl(Of Brivitia.Controles.TextBox)(det, "txtMarcaModelo").Text)
                Dim baja = Ctl(Of Brivitia.Controles.CheckBox)(det, "chbDarDeBaja")
                baja.GetType().GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(baja, {EventArgs.Empty})
                ' Once the box is ticked, the collected amount's text must equal the amount due's.
                Assert.Equal(Ctl(Of Brivitia.Controles.TextBox)(det, "txtImporteAprox").Text, Ctl(Of Brivitia.Controles.TextBox)(det, "txtImporteCobrado").Text)
                Ctl(Of Button)(det, "btnAceptar").PerformClick()
            End Sub)
        ' OnCellDoubleClick is protected, so it is reached through reflection, with the current
        ' cell's column and row 0.
        deudas.GetType().GetMethod("OnCellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(deudas, {New DataGridViewCellEventArgs(deudas.CurrentCell.ColumnIndex, 0)})
    End Sub

    <Fact>
    Public Sub ElInformeDePagosImportadoDaDeBajaElPeriodoCobrado()
        BaseDominiosWin.Consultar("DELETE FROM Cuentas WHERE Cuenta = 8206; DELETE FROM Deudas WHERE Cuenta = 8206; " &
            "INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, NroDoc, Nro, CP, CP2, Vigente, NumeroAcuerdoExterno) VALUES (8206, 1, 1, 'RUIZ ALMA', 20777111, 9, 2000, 0, 1, 0); " &
            "INSERT INTO Deudas (Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe1, Actualizacion1, DarDeBaja) VALUES (8206, 1, 1, '2023/011', 300, '20231110', 0)")
        ' An "Informe-Fecha" line: account 10, period 7 (yyyynnn), amount collected 12 (cents), payment date 8.
        Dim archivo As String = Path.Combine(Path.GetTempPath(), "dominios_informe_fecha.txt")
        ' Fields of 10, 7, 12 and 8 characters. 2023011 must match the stored 2023/011, and
        ' 000000030000 in cents is 300.
        File.WriteAllLines(archivo, {"INFORME", "CUENTA PERIODO IMPORTE FECHA", "0000008206" & "2023011" & "000000030000" & "20240315"})
        ' Index 2 picks the third kind in the files combo.
        ImportarTitulares(1, archivo, Nothing, 2)
        Dim deuda = BaseDominiosWin.Consultar("SELECT DarDeBaja, ImporteCobrado, FechaPago FROM Deudas WHERE Cuenta = 8206").Rows(0)
        Assert.True(CBool(deuda("DarDeBaja")))
        Assert.Equal(300D, CDec(deuda("ImporteCobrado")))
        Assert.Equal(New Date(2024, 3, 15), CDate(deuda("FechaPago")).Date)
    End Sub

    <Fact>
    Public Sub LaNotificacionDeUnaCuentaSeEmiteConElImporteDeLaCuartaActualizacion()
        ' Three due dates are 30 days past and the fourth is 30 days ahead, so the fourth amount,
        ' 530, is the one owed. Here Replace runs over the whole parenthesized script.
        BaseDominiosWin.Consultar(("DELETE FROM Cuentas WHERE Cuenta = 8402; DELETE FROM Deudas WHERE Cuenta = 8402; " &
            "INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, Titular2, Calle2, NroDoc, Nro, Nro2, CP, CP2, Vigente, NumeroAcuerdoExterno, Localidad2) VALUES (8402, 2, 1, 'PAZ ELSA', 'PAZ ELSA', 'SALTA', 20666778, 1, 16, 2000, 2000, 1, 0, 'ROSARIO'); " &
            "INSERT INTO Deudas (Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe1, Actualizacion1, Importe2, Actualizacion2, Importe3, Actualizacion3, Importe4, Actualizacion4, DarDeBaja) " &
            "VALUES (8402, 2, 1, '2023/012', 500, @antes, 510, @antes, 520, @antes, 530, @hasta, 0)").Replace("@antes", "'" & Date.Today.AddDays(-30).ToString("yyyyMMdd") & "'").Replace("@hasta", "'" & Date.Today.AddDays(30).ToString("yyyyMMdd") & "'"))
        Dim cuenta = New Brivitia.Dominios.Reglas.Cuentas().GetUno(8402, 2, 1)
        ' The debts are attached before the screen is created, as in the other notification test.
        cuenta.Deudas = New Brivitia.Dominios.Reglas.Deudas().GetDeUnDato(8402, 2, 1)
        Dim importe As Decimal = 0
        Using dialogos As New Dialogos(), f = Mostrar(New Brivitia.Dominios.Win.NotificacionesCuentas(cuenta))
            Ctl(Of ComboBox)(f, "cmbTipoCarta").SelectedValue = 50
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.CartasFechas)(Sub(c) Ctl(Of Button)(c, "btnAceptar").PerformClick())
            ' ImporteTotal of the report's first row is the amount the letter carries.
            Dialogos.AlAbrir(Of Brivitia.Win.VisorReportes)(Sub(v) importe = CDec(CType(v.rvReporte.LocalReport.DataSources(0).Value, DataTable).Rows(0)("ImporteTotal")))
            Presionar(f, "tsbEmitirCarta")
            Assert.Empty(dialogos.Mensajes)
        End Using
        Assert.Equal(530D, importe)
        Assert.Equal(Date.Today, CDate(BaseDominiosWin.Consultar("SELECT FechaCarta1 FROM Deudas WHERE Cuenta = 8402").Rows(0)(0)).Date)
    End Sub

    <Fact>
    Public Sub UnAcuerdoNoSeQuiebraSiSuMotivoSeCierraSinAceptar()
        ' Account 8303 is also used by the by-amount test, so its rows are deleted first. The
        ' agreement id 8303 keeps this agreement apart from the id 1 agreements of other accounts.
        BaseDominiosWin.Consultar("DELETE FROM Cuentas WHERE Cuenta = 8303; DELETE FROM Acuerdos WHERE Cuenta = 8303; DELETE FROM AcuerdosDetalle WHERE Cuenta = 8303; " &
            "INSERT INTO Cuentas (Cuenta, IdTipoImpuesto, IdMunicipio, Nombre, NroDoc, Nro, CP, CP2, Vigente, NumeroAcuerdoExterno, Calle) VALUES (8303, 1, 1, 'ROCA TEO', 20555668, 16, 2000, 0, 1, 0, 'JUNIN'); " &
            "INSERT INTO Acuerdos (IdPromesaDePago, Cuenta, IdTipoImpuesto, IdMunicipio, FechaCreacion, IdUsuario, Estado, CantidadCuotas, CantidadPeriodos, FormaVencimiento, ImporteTotal, TipoPromesa, PrimerVencimiento) " &
            "VALUES (8303, 8303, 1, 1, '20240105', 'admin', 'ACTIVA', 1, 1, 'MENSUAL', 100, 'O', '20240210'); " &
            "INSERT INTO AcuerdosDetalle (IdPromesaDePago, Cuenta, IdTipoImpuesto, IdMunicipio, Periodo, Importe, NumeroCuota, FechaCuota, IdUsuario, NumeroAcuerdoExterno) VALUES (8303, 8303, 1, 1, '2023/010', 100, 1, '20240210', 'admin', 1)")
        Dim cuenta = New Brivitia.Dominios.Reglas.Cuentas().GetUno(8303, 1, 1)
        Using dialogos As New Dialogos(), abm = Mostrar(New Brivitia.Dominios.Win.AcuerdosABM(New Brivitia.Dominios.Entidades.Acuerdo With {.Cuenta = cuenta}))
            Dim grilla = Ctl(Of Infragistics.Win.UltraWinGrid.UltraGrid)(abm, "dgvDatos")
            grilla.ActiveRow = grilla.Rows(0)
            ' The reason is picked and the window closed with its close box, not with Aceptar.
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.MotivoQuiebre)(Sub(m) Ctl(Of Brivitia.Controles.ComboBox)(m, "cmbMotivoQuiebre").SelectedValue = 1)
            Presionar(abm, "Quebrar")
        End Using
        ' Without Aceptar, the agreement stays ACTIVA.
        Assert.Equal("ACTIVA", BaseDominiosWin.Consultar("SELECT Estado FROM Acuerdos WHERE Cuenta = 8303").Rows(0)(0))
    End Sub

End Class

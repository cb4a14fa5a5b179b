Imports Infragistics.Win.UltraWinGrid

''' <summary>The vehicles' padrón (validation and import) as their menu entries open them.</summary>
<Collection("dominios_win")>
Public Class VehiculosTests

    ''' <summary>A municipal padrón line: 183 fields split by ';' with the plate, year, holder, document, address, make, town and periods.</summary>
    Friend Shared Function LineaPadron(ByVal patente As String, ByVal titular As String, ByVal ParamArray periodos() As String) As String
        ' VB array bounds are inclusive, so 182 as the upper bound gives the 183 fields that the
        ' validation test later counts on each written line.
        Dim campos(182) As String
        For i As Integer = 0 To 182
            ' Every field starts as "0", so the fields the line does not set are never empty in
            ' the joined text.
            campos(i) = "0"
        Next
        ' The plate field gets "00" appended after the plate that the caller passes.
        campos(1) = patente & "00"
        campos(3) = "2015"
        campos(7) = titular
        campos(9) = "D30111222"
        campos(13) = "SAN JUAN 100"
        campos(14) = "FIAT"
        campos(18) = "Rosario"
        ' Field 21 holds how many periods follow, and the period blocks start right after it.
        ' Three periods fill fields 22 to 33, well inside the 183 fields.
        campos(21) = periodos.Length.ToString
        For p As Integer = 1 To periodos.Length
            ' Each period must be written as three '/'-separated parts, or partes(2) throws. For
            ' example, "2024/01/150000" splits into "2024", "01" and "150000".
            Dim partes = periodos(p - 1).Split("/"c)
            ' Period p takes a block of four fields starting at 18 + 4p. The first period fills
            ' fields 22 to 25 and the second fills 26 to 29.
            campos(18 + 4 * p) = partes(0)
            campos(19 + 4 * p) = partes(1)
            campos(20 + 4 * p) = partes(2)
            campos(21 + 4 * p) = "0"
        Next
        Return String.Join(";", campos)
    End Function

    ''' <summary>
    ''' Validation sends a line that is one field short to the record editor, and the output file
    ''' must end up holding both lines at full width.
    ''' </summary>
    <Fact>
    Public Sub ElPadronValidadoCorrigeUnaLineaConElEditorYSeEscribe()
        Dim origen As String = Path.Combine(Path.GetTempPath(), "dominios_padron.txt")
        Dim destino As String = Path.Combine(Path.GetTempPath(), "dominios_padron_Validado.TXT")
        ' Deleting any old output first means the lines read back at the end can only come from
        ' this run.
        If File.Exists(destino) Then File.Delete(destino)
        Dim buena As String = LineaPadron("AB123", "GARCIA LUIS", "2024/01/150000")
        ' The second line is the good line cut at its last ';', so it has 182 fields. The editor
        ' handler below appends ";0" to bring it back to 183.
        File.WriteAllLines(origen, {buena, buena.Substring(0, buena.LastIndexOf(";"c))})
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("ValidarPadron")
            Ctl(Of TextBox)(f, "txtArchivoOrigen").Text = origen
            Ctl(Of TextBox)(f, "txtArchivoDestino").Text = destino
            ' The editor handler is given before tsbIniciar is pressed, because the editor only
            ' opens during the run that follows.
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.EditarRegistro)(Sub(ed)
                                                                         Dim t = Ctl(Of TextBox)(ed, "txtRegistroActual")
                                                                         t.Text = t.Text & ";0"
                                                                         Ctl(Of Button)(ed, "btnAceptar").PerformClick()
                                                                     End Sub)
            Presionar(f, "tsbIniciar")
            ' Contains is used because the run may show other messages besides the success
            ' message.
            Assert.Contains("!!! Proceso Finalizado EXITOSAMENTE !!!", dialogos.Mensajes)
        End Using
        Dim lineas = File.ReadAllLines(destino)
        Assert.Equal(2, lineas.Length)
        ' Both the untouched line and the corrected line must split into exactly 183 fields.
        Assert.All(lineas, Sub(l) Assert.Equal(183, l.Split(";"c).Length))
    End Sub

    ''' <summary>
    ''' Importing one padrón line into empty tables must create the vehicle row and one payment row
    ''' for each period in the line.
    ''' </summary>
    <Fact>
    Public Sub UnaLineaDelPadronSeImportaEnDatosYPagos()
        Dim origen As String = Path.Combine(Path.GetTempPath(), "dominios_importar.txt")
        File.WriteAllLines(origen, {LineaPadron("XY987", "MORALES ANA", "2024/01/120050", "2024/02/130000")})
        ' The first import of a new install: no vehicle or period yet to number the new rows after.
        BaseDominiosWin.Consultar("DELETE FROM Pagos; DELETE FROM Datos")
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("ImportarMunicipio")
            Ctl(Of TextBox)(f, "txtArchivoOrigen").Text = origen
            Presionar(f, "tsbIniciar")
            ' The success message must be the last message shown, so an error reported after it
            ' fails the test.
            Assert.Equal("!!! Proceso Finalizado EXITOSAMENTE !!!", dialogos.Mensajes.Last())
        End Using
        Dim dato = BaseDominiosWin.Consultar("SELECT IdDato, Titular, TotalDeuda FROM Datos WHERE PatenteVehiculo = 'XY987'").Rows(0)
        Assert.Equal("MORALES ANA", dato("Titular"))
        ' The expected debt, 2500.5, matches the two amount fields 120050 and 130000 added
        ' together (250050) and read with two decimal places.
        Assert.Equal(2500.5D, CDec(dato("TotalDeuda")))
        ' ORDER BY Periodo fixes the row order, because the array comparison below depends on
        ' order. The periods written as "2024/01" are expected back as "2024-01".
        Dim pagos = BaseDominiosWin.Consultar("SELECT Periodo, ImporteAproximado FROM Pagos WHERE IdDato = " & dato("IdDato").ToString & " ORDER BY Periodo")
        Assert.Equal({"2024-01", "2024-02"}, pagos.Rows.Cast(Of DataRow)().Select(Function(r) r("Periodo").ToString()).ToArray())
    End Sub

    ''' <summary>
    ''' Searching by plate must show exactly one row, and opening it from the grid must let the
    ''' holder's name be changed and saved.
    ''' </summary>
    <Fact>
    Public Sub UnVehiculoBuscadoPorDominioSeAbreYSuTitularSeCorrige()
        ' Deleting IdDato 701 before inserting it lets the test run again on the same database
        ' with the same fixed key.
        BaseDominiosWin.Consultar("DELETE FROM Datos WHERE IdDato = 701; INSERT INTO Datos (IdDato, Titular, Domicilio, IdLocalidad, IdLocalidad2, PatenteVehiculo, MarcaVehiculo, AnioVehiculo, IdTipoVehiculo, IdEstadoRegistro, TotalDeuda, FechaUltimaModificacion, TipoDocumento, Documento) " &
                                  "VALUES (701, 'PAZ OMAR', 'ITALIA 5', 1, 1, 'BB701BB', 'VW', 2019, 1, 1, 1500, '20240101', 'DNI', '25111222')")
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("DominiosBuscar")
            Ctl(Of TextBox)(f, "txtPatente").Text = "BB701BB"
            Ctl(Of Button)(f, "btnBuscar2").PerformClick()
            Dim grilla = Ctl(Of DataGridView)(f, "dgvDatos")
            Assert.Equal(1, grilla.Rows.Count)
            ' The first visible cell is chosen because a DataGridView throws when CurrentCell is
            ' set to a cell in a hidden column.
            grilla.CurrentCell = grilla.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.DatosDetalle)(
                Sub(det)
                    Dim titular = Ctl(Of Brivitia.Controles.TextBox)(det, "txtTitular")
                    Assert.Equal("PAZ OMAR", titular.Text)
                    titular.Text = "PAZ OMAR ALBERTO"
                    Ctl(Of Button)(det, "btnAceptar").PerformClick()
                End Sub)
            ' OnCellDoubleClick is protected, so it is called through reflection to raise the
            ' double-click without any mouse input. The column comes from CurrentCell so that it
            ' points at a visible cell.
            grilla.GetType().GetMethod("OnCellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grilla, {New DataGridViewCellEventArgs(grilla.CurrentCell.ColumnIndex, 0)})
            Assert.Contains("Se actualizo el registro.", dialogos.Mensajes)
        End Using
        ' The stored row is read again after the forms close, which confirms that the change
        ' reached the database.
        Assert.Equal("PAZ OMAR ALBERTO", BaseDominiosWin.Consultar("SELECT Titular FROM Datos WHERE IdDato = 701").Rows(0)(0))
    End Sub

    ''' <summary>
    ''' From the vehicle's record, the promises list opens a new promise with both owed periods
    ''' checked, and each saved detail row must carry installment 1.
    ''' </summary>
    <Fact>
    Public Sub UnaPromesaDePagoSeArmaDesdeLaFichaDelVehiculoConSusPeriodos()
        ' Promise, payment and vehicle rows for IdDato 901 are cleared first, so only this run's
        ' two unpaid periods, 2023-11 and 2023-12, exist for the vehicle.
        BaseDominiosWin.Consultar("DELETE FROM Datos WHERE IdDato = 901; DELETE FROM Pagos WHERE IdDato = 901; DELETE FROM PromesasDePagos WHERE IdDato = 901; DELETE FROM PromesasDePagosDetalles WHERE IdPromesaDePago IN (SELECT IdPromesaDePago FROM PromesasDePagos WHERE IdDato = 901); " &
            "INSERT INTO Datos (IdDato, Titular, Titular2, Domicilio, IdLocalidad, IdLocalidad2, PatenteVehiculo, MarcaVehiculo, AnioVehiculo, IdTipoVehiculo, IdEstadoRegistro, TotalDeuda, FechaUltimaModificacion) " &
            "VALUES (901, 'SUAREZ NOE', 'SUAREZ NOE', 'CHILE 9', 1, 1, 'EE901EE', 'RENAULT', 2016, 1, 1, 700, '20240101'); " &
            "INSERT INTO Pagos (IdPago, IdDato, Periodo, ImporteAproximado, ImporteCobrado, DarDeBaja, IdLocalidad, FechaVencimiento) VALUES (9011, 901, '2023-11', 400, 0, 0, 1, '20231110'), (9012, 901, '2023-12', 300, 0, 0, 1, '20231210')")
        Dim dato = New Brivitia.Dominios.Reglas.Datos().GetUno(901)
        Dim cuotas As DataTable = Nothing
        ' The handlers are nested: the detail handler is given inside the list handler, before
        ' tsbNuevo opens the detail.
        Using dialogos As New Dialogos(), ficha = Mostrar(New Brivitia.Dominios.Win.DatosDetalle(dato))
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.PromesasDePagosABM)(
                Sub(abm)
                    Dialogos.AlAbrir(Of Brivitia.Dominios.Win.PromesasDePagosDetalle)(
                        Sub(det)
                            For Each fila As DataGridViewRow In Ctl(Of Brivitia.Controles.DataGridView)(det, "dgvPeriodosAdeudados").Rows
                                ' Every row of the owed-periods grid is checked, so both inserted
                                ' periods go into the plan.
                                fila.Cells("CheckBox").Value = True
                            Next
                            ArmarPlan(det, 1)
                        End Sub)
                    Presionar(abm, "tsbNuevo")
                    ' The details are queried inside the list handler, after tsbNuevo has
                    ' returned, and before the list closes.
                    cuotas = BaseDominiosWin.Consultar("SELECT D.Periodo, D.NumeroCuota FROM PromesasDePagosDetalles D INNER JOIN PromesasDePagos P ON P.IdPromesaDePago = D.IdPromesaDePago WHERE P.IdDato = 901 ORDER BY D.Periodo")
                End Sub)
            Ctl(Of Button)(ficha, "btnPromesas").PerformClick()
            Assert.Contains("Se ingreso el registro.", dialogos.Mensajes)
        End Using
        ' Each detail row becomes "Periodo NumeroCuota" through ItemArray. Two periods with a
        ' one-installment plan give "2023-11 1" and "2023-12 1".
        Assert.Equal({"2023-11 1", "2023-12 1"}, cuotas.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r.ItemArray)).ToArray())
    End Sub

    ''' <summary>
    ''' A promise whose Estado is 'QUEBRADA' is opened for editing and accepted without changes, and
    ''' its Estado must stay 'QUEBRADA'.
    ''' </summary>
    <Fact>
    Public Sub UnaPromesaQuebradaModificadaSigueQuebrada()
        BaseDominiosWin.Consultar("DELETE FROM Datos WHERE IdDato = 905; DELETE FROM PromesasDePagosDetalles WHERE IdPromesaDePago = 9050; DELETE FROM PromesasDePagos WHERE IdPromesaDePago = 9050; " &
            "INSERT INTO Datos (IdDato, Titular, Titular2, Domicilio, IdLocalidad, IdLocalidad2, PatenteVehiculo, MarcaVehiculo, AnioVehiculo, IdTipoVehiculo, IdEstadoRegistro, TotalDeuda) " &
            "VALUES (905, 'RIOS ANA', 'RIOS ANA', 'PERU 5', 1, 1, 'FF905FF', 'FIAT', 2016, 1, 1, 0); " &
            "INSERT INTO PromesasDePagos (IdPromesaDePago, IdDato, IdUsuario, CantidadCuotas, CantidadPeriodos, Estado, FechaCreacion, FormaVencimiento, ImporteTotal, PatenteVehiculo, PrimerVencimiento, TipoPromesa) " &
            "VALUES (9050, 905, 'admin', 1, 1, 'QUEBRADA', '20240105', 'M', 400, 'FF905FF', '20240131', 'P'); " &
            "INSERT INTO PromesasDePagosDetalles (IdPromesaDePago, IdUsuario, FechaCuota, Importe, NumeroCuota, Periodo) VALUES (9050, 'admin', '20240131', 400, 1, '2023-11')")
        Using dialogos As New Dialogos(), ficha = Mostrar(New Brivitia.Dominios.Win.DatosDetalle(New Brivitia.Dominios.Reglas.Datos().GetUno(905)))
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.PromesasDePagosABM)(
                Sub(abm)
                    Dim barra = Ctl(Of ToolStrip)(abm, "tstBarra")
                    CType(barra.Items("tstColumnas"), ToolStripComboBox).SelectedItem = "PatenteVehiculo"
                    CType(barra.Items("tstBuscar"), ToolStripTextBox).Text = "FF905FF"
                    ' The list is filtered by the promise's own PatenteVehiculo before the row is
                    ' chosen.
                    Presionar(abm, "tsbFiltrar")
                    Dim grilla = Ctl(Of UltraGrid)(abm, "dgvDatos")
                    ' Single throws unless exactly one filtered row has IdPromesaDePago 9050. The
                    ' active cell is set on that row so that tsbEditar opens promise 9050.
                    grilla.ActiveCell = grilla.Rows.Cast(Of UltraGridRow)().Single(Function(r) r.Cells("IdPromesaDePago").Value.ToString() = "9050").Cells(0)
                    ' The detail is accepted without any change, so only the save itself could
                    ' alter Estado.
                    Dialogos.AlAbrir(Of Brivitia.Dominios.Win.PromesasDePagosDetalle)(Sub(det) Ctl(Of Button)(det, "btnAceptar").PerformClick())
                    Presionar(abm, "tsbEditar")
                End Sub)
            Ctl(Of Button)(ficha, "btnPromesas").PerformClick()
            Assert.Contains("Se actualizo el registro.", dialogos.Mensajes)
        End Using
        Assert.Equal("QUEBRADA", BaseDominiosWin.Consultar("SELECT Estado FROM PromesasDePagos WHERE IdPromesaDePago = 9050").Rows(0)(0))
    End Sub

    ''' <summary>
    ''' Saving an existing promise in Modificar mode must keep the FechaCreacion it was inserted
    ''' with.
    ''' </summary>
    <Fact>
    Public Sub UnaPromesaModificadaConservaSuFechaDeCreacion()
        BaseDominiosWin.Consultar("DELETE FROM Datos WHERE IdDato = 906; DELETE FROM PromesasDePagosDetalles WHERE IdPromesaDePago = 9060; DELETE FROM PromesasDePagos WHERE IdPromesaDePago = 9060; " &
            "INSERT INTO Datos (IdDato, Titular, Titular2, Domicilio, IdLocalidad, IdLocalidad2, PatenteVehiculo, MarcaVehiculo, AnioVehiculo, IdTipoVehiculo, IdEstadoRegistro, TotalDeuda) " &
            "VALUES (906, 'RUIZ ANA', 'RUIZ ANA', 'PERU 6', 1, 1, 'FF906FF', 'FIAT', 2016, 1, 1, 0); " &
            "INSERT INTO PromesasDePagos (IdPromesaDePago, IdDato, IdUsuario, CantidadCuotas, CantidadPeriodos, Estado, FechaCreacion, FormaVencimiento, ImporteTotal, PatenteVehiculo, PrimerVencimiento, TipoPromesa) " &
            "VALUES (9060, 906, 'admin', 1, 1, 'ACTIVA', '20240105', 'M', 400, 'FF906FF', '20240131', 'P'); " &
            "INSERT INTO PromesasDePagosDetalles (IdPromesaDePago, IdUsuario, FechaCuota, Importe, NumeroCuota, Periodo) VALUES (9060, 'admin', '20240131', 400, 1, '2023-11')")
        Dim promesa = New Brivitia.Dominios.Reglas.PromesasDePagos().GetUno(9060)
        ' Dato is set by hand on the promise loaded by id before the detail form receives it.
        promesa.Dato = New Brivitia.Dominios.Reglas.Datos().GetUno(906)
        ' StateForm is set in the initializer, so the form is already in Modificar mode when
        ' Mostrar shows it.
        Using dialogos As New Dialogos(), det = New Brivitia.Dominios.Win.PromesasDePagosDetalle(promesa) With {.StateForm = Brivitia.Win.StateForm.Modificar}
            Mostrar(det)
            Ctl(Of Button)(det, "btnAceptar").PerformClick()
            Assert.Contains("Se actualizo el registro.", dialogos.Mensajes)
        End Using
        ' '20240105' was inserted, and the comparison uses .Date so that any time part stored with
        ' it does not matter.
        Assert.Equal(#1/5/2024#, CDate(BaseDominiosWin.Consultar("SELECT FechaCreacion FROM PromesasDePagos WHERE IdPromesaDePago = 9060").Rows(0)(0)).Date)
    End Sub

    ''' <summary>
    ''' A new promise with an empty number of installments and no generated plan must refuse Accept
    ''' with a single message.
    ''' </summary>
    <Fact>
    Public Sub UnaPromesaNuevaSinCuotasNiPlanPideGenerarElPlan()
        BaseDominiosWin.Consultar("DELETE FROM Datos WHERE IdDato = 907; " &
            "INSERT INTO Datos (IdDato, Titular, Titular2, Domicilio, IdLocalidad, IdLocalidad2, PatenteVehiculo, MarcaVehiculo, AnioVehiculo, IdTipoVehiculo, IdEstadoRegistro, TotalDeuda) " &
            "VALUES (907, 'VERA LIA', 'VERA LIA', 'PERU 7', 1, 1, 'GG907GG', 'FIAT', 2016, 1, 1, 0)")
        Dim nueva As New Brivitia.Dominios.Entidades.PromesaDePago With {.Dato = New Brivitia.Dominios.Reglas.Datos().GetUno(907)}
        Using dialogos As New Dialogos(), det = Mostrar(New Brivitia.Dominios.Win.PromesasDePagosDetalle(nueva))
            ' The installments box is emptied so that no plan can be built from it.
            Ctl(Of Brivitia.Controles.TextBox)(det, "txtNroCuotas").Text = ""
            Ctl(Of Button)(det, "btnAceptar").PerformClick()
            ' Comparing the whole message array also proves that no other message appeared.
            Assert.Equal({"Debe generar una promesa de Pagos antes de Aceptar"}, dialogos.Mensajes)
        End Using
    End Sub

    ''' <summary>
    ''' Letters pasted into the installments box must make plan generation ask for a number, and
    ''' Accept must then complain that no plan exists.
    ''' </summary>
    <Fact>
    Public Sub UnaPromesaConLetrasPegadasEnLasCuotasPideElNumeroDeCuotas()
        BaseDominiosWin.Consultar("DELETE FROM Datos WHERE IdDato = 908; " &
            "INSERT INTO Datos (IdDato, Titular, Titular2, Domicilio, IdLocalidad, IdLocalidad2, PatenteVehiculo, MarcaVehiculo, AnioVehiculo, IdTipoVehiculo, IdEstadoRegistro, TotalDeuda) " &
            "VALUES (908, 'VERA LUZ', 'VERA LUZ', 'PERU 8', 1, 1, 'GG908GG', 'FIAT', 2016, 1, 1, 0)")
        Dim nueva As New Brivitia.Dominios.Entidades.PromesaDePago With {.Dato = New Brivitia.Dominios.Reglas.Datos().GetUno(908)}
        Using dialogos As New Dialogos(), det = Mostrar(New Brivitia.Dominios.Win.PromesasDePagosDetalle(nueva))
            ' The box takes only digits from the keyboard; a paste (the box's context menu) puts any text in.
            Dim cuotas = Ctl(Of Brivitia.Controles.TextBox)(det, "txtNroCuotas")
            ' Selecting all the text first makes the paste replace whatever the box held instead
            ' of adding to it.
            cuotas.SelectAll()
            cuotas.Paste("tres")
            Ctl(Of Button)(det, "btnInsertar").PerformClick()
            Ctl(Of Button)(det, "btnAceptar").PerformClick()
            ' The two messages must come in this order: first from btnInsertar, then from
            ' btnAceptar.
            Assert.Equal({"Debe establecer un nro de cuotas para generar la Promesa De Pago.", "Debe generar una promesa de Pagos antes de Aceptar"}, dialogos.Mensajes)
        End Using
    End Sub

    ''' <summary>
    ''' Charging a period from the vehicle's record must keep the payment tied to the same vehicle
    ''' and in its grid, leave FechaActualizadoAl alone, and bring the vehicle's debt to zero.
    ''' </summary>
    <Fact>
    Public Sub UnPeriodoCobradoDesdeLaFichaDelVehiculoSigueEnElVehiculoYBajaSuDeuda()
        ' The payment has FechaActualizadoAl '20261215', so the assertions below can show that the
        ' charge did not change it.
        BaseDominiosWin.Consultar("DELETE FROM Datos WHERE IdDato = 904; DELETE FROM Pagos WHERE IdPago = 9041; " &
            "INSERT INTO Datos (IdDato, Titular, Domicilio, IdLocalidad, IdLocalidad2, PatenteVehiculo, MarcaVehiculo, AnioVehiculo, IdTipoVehiculo, IdEstadoRegistro, TotalDeuda) " &
            "VALUES (904, 'LUNA EVA', 'JUJUY 4', 1, 1, 'MM904MM', 'FIAT', 2018, 1, 1, 400); " &
            "INSERT INTO Pagos (IdPago, IdDato, Periodo, ImporteAproximado, ImporteCobrado, DarDeBaja, IdLocalidad, FechaActualizadoAl) VALUES (9041, 904, '2025-01', 400, 0, 0, 1, '20261215')")
        Using dialogos As New Dialogos(), ficha = Mostrar(New Brivitia.Dominios.Win.DatosDetalle(New Brivitia.Dominios.Reglas.Datos().GetUno(904)))
            Dim pagos = Ctl(Of DataGridView)(ficha, "dgvPagos")
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.PlanDePagosDetalle)(
                Sub(det)
                    ' VB date literals are month/day/year, so this is 10 March 2025.
                    Ctl(Of Brivitia.Controles.DateTimePicker)(det, "dtpFechaCobro").Value = #3/10/2025#
                    Ctl(Of Brivitia.Controles.TextBox)(det, "txtImporteCobrado").Text = "400"
                    Ctl(Of Button)(det, "btnAceptar").PerformClick()
                End Sub)
            ' The double-click is raised on column 0 of row 0, the only payment row, through the
            ' same protected method used for the search grid.
            pagos.GetType().GetMethod("OnCellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(pagos, {New DataGridViewCellEventArgs(0, 0)})
            Assert.Contains("Se actualizo el registro.", dialogos.Mensajes)
            ' The charged period must still be listed in the record's payments grid after saving.
            Assert.Equal(1, pagos.Rows.Count)
        End Using
        Dim pago = BaseDominiosWin.Consultar("SELECT IdDato, FechaActualizadoAl, FechaCobro, ImporteCobrado FROM Pagos WHERE IdPago = 9041").Rows(0)
        Assert.Equal(904L, CLng(pago("IdDato")))
        ' FechaActualizadoAl must keep the value it was inserted with.
        Assert.Equal(#12/15/2026#, CDate(pago("FechaActualizadoAl")))
        Assert.Equal(#3/10/2025#, CDate(pago("FechaCobro")).Date)
        Assert.Equal(400D, CDec(pago("ImporteCobrado")))
        ' The debt inserted as 400 and the 400 charged leave TotalDeuda at 0.
        Assert.Equal(0D, CDec(BaseDominiosWin.Consultar("SELECT TotalDeuda FROM Datos WHERE IdDato = 904").Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' Filtering the vehicle list by plate must leave one row, and tsbEditar must open that
    ''' vehicle's record with its holder loaded.
    ''' </summary>
    <Fact>
    Public Sub LaListaDeVehiculosFiltraPorPatenteYAbreLaFichaDelElegido()
        BaseDominiosWin.Consultar("DELETE FROM Datos WHERE IdDato = 902; " &
            "INSERT INTO Datos (IdDato, Titular, Domicilio, IdLocalidad, IdLocalidad2, PatenteVehiculo, MarcaVehiculo, AnioVehiculo, IdTipoVehiculo, IdEstadoRegistro, TotalDeuda) " &
            "VALUES (902, 'ROJAS IRMA', 'SALTA 2', 1, 1, 'KK902KK', 'FORD', 2012, 1, 1, 0)")
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of Form)("DatosABM")
            Dim barra = Ctl(Of ToolStrip)(abm, "tstBarra")
            CType(barra.Items("tstColumnas"), ToolStripComboBox).SelectedItem = "PatenteVehiculo"
            CType(barra.Items("tstBuscar"), ToolStripTextBox).Text = "KK902KK"
            Presionar(abm, "tsbFiltrar")
            Dim grilla = Ctl(Of DataGridView)(abm, "dgvDatos")
            Assert.Equal(1, grilla.Rows.Count)
            ' As in the search test, the current cell must be a visible one.
            grilla.CurrentCell = grilla.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
            Dim titular As String = Nothing
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.DatosDetalle)(
                Sub(det)
                    titular = Ctl(Of Brivitia.Controles.TextBox)(det, "txtTitular").Text
                    ' The record is closed without accepting, so nothing is saved, and the list
                    ' must show no message.
                    det.Close()
                End Sub)
            Presionar(abm, "tsbEditar")
            Assert.Empty(dialogos.Mensajes)
            Assert.Equal("ROJAS IRMA", titular)
        End Using
    End Sub

    ''' <summary>
    ''' Filtering the promises list by plate must show the one promise inserted with that plate,
    ''' along with its total.
    ''' </summary>
    <Fact>
    Public Sub LaListaDePromesasMuestraLaPromesaDeLaPatenteBuscada()
        ' Only the promise row is inserted here, and the filter below matches the plate stored on
        ' the promise row itself.
        BaseDominiosWin.Consultar("DELETE FROM PromesasDePagos WHERE IdPromesaDePago = 9030; " &
            "INSERT INTO PromesasDePagos (IdPromesaDePago, IdDato, IdUsuario, CantidadCuotas, CantidadPeriodos, Estado, FechaCreacion, FormaVencimiento, ImporteTotal, PatenteVehiculo, PrimerVencimiento, TipoPromesa) " &
            "VALUES (9030, 903, 'admin', 2, 3, 'A', '20240105', 'M', 900, 'LL903LL', '20240205', 'U')")
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of Form)("PromesasDePagosABM")
            Dim barra = Ctl(Of ToolStrip)(abm, "tstBarra")
            CType(barra.Items("tstColumnas"), ToolStripComboBox).SelectedItem = "PatenteVehiculo"
            CType(barra.Items("tstBuscar"), ToolStripTextBox).Text = "LL903LL"
            Presionar(abm, "tsbFiltrar")
            ' No message may appear while the list is filtered.
            Assert.Empty(dialogos.Mensajes)
            Dim filas = Ctl(Of UltraGrid)(abm, "dgvDatos").Rows.Cast(Of UltraGridRow)().ToList()
            Assert.Single(filas)
            ' The ImporteTotal shown in the grid must be the 900 that was inserted.
            Assert.Equal(900D, CDec(filas(0).Cells("ImporteTotal").Value))
        End Using
    End Sub

    ''' <summary>
    ''' A padrón line whose period has blanks around the year and month, imported twice, must leave
    ''' a single unpaid payment row whose period has no blanks.
    ''' </summary>
    <Fact>
    Public Sub UnPadronConBlancosEnSusPeriodosImportadoDosVecesNoDuplicaLosPagos()
        Dim origen As String = Path.Combine(Path.GetTempPath(), "dominios_importar_blancos.txt")
        ' Splitting " 2024/01 /120050" on '/' gives " 2024", "01 " and "120050", so the year and
        ' month fields carry blanks.
        File.WriteAllLines(origen, {LineaPadron("XY988", "ROJAS NORA", " 2024/01 /120050")})
        ' Payments are deleted before the vehicle rows, because their subquery finds the payments
        ' through those same vehicle rows.
        BaseDominiosWin.Consultar("DELETE FROM Pagos WHERE IdDato IN (SELECT IdDato FROM Datos WHERE PatenteVehiculo = 'XY988'); DELETE FROM Datos WHERE PatenteVehiculo = 'XY988'")
        ' Each pass opens a new import form with a new Dialogos, so the second import runs against
        ' the rows left by the first.
        For vez As Integer = 1 To 2
            Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("ImportarMunicipio")
                Ctl(Of TextBox)(f, "txtArchivoOrigen").Text = origen
                Presionar(f, "tsbIniciar")
                Assert.Equal("!!! Proceso Finalizado EXITOSAMENTE !!!", dialogos.Mensajes.Last())
            End Using
        Next
        Dim pagos = BaseDominiosWin.Consultar("SELECT P.Periodo, P.FechaCobro FROM Pagos P INNER JOIN Datos D ON D.IdDato = P.IdDato WHERE D.PatenteVehiculo = 'XY988'")
        ' Two imports of the same period must leave exactly one payment row.
        Assert.Equal(1, pagos.Rows.Count)
        Assert.Equal("2024-01", pagos.Rows(0)("Periodo"))
        ' The payment must stay uncharged: FechaCobro is still null after both imports.
        Assert.True(IsDBNull(pagos.Rows(0)("FechaCobro")))
    End Sub

End Class

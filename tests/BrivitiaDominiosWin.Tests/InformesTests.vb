Imports Infragistics.Win.UltraWinGrid

''' <summary>The reports, as their menu entries open them: filter, search, print to the report viewer.</summary>
<Collection("dominios_win")>
Public Class InformesTests

    ''' <summary>
    ''' Seeds one vehicle with a single unpaid period and searches the vehicle-debt report with
    ''' filters that match it. It then checks that the plate appears in the grid and also reaches
    ''' the first data source of the printed report.
    ''' </summary>
    <Fact>
    Public Sub ElInformeDeDeudaDeVehiculosListaYImprimeLosVehiculosConDeuda()
        ' Deleting IdDato 801 before inserting it lets the test run again and again from the same
        ' row. The vehicle is in locality 1, has vehicle type 2 and state 1, and the combos below
        ' select those values.
        BaseDominiosWin.Consultar("DELETE FROM Datos WHERE IdDato = 801; INSERT INTO Datos (IdDato, Titular, Domicilio, IdLocalidad, IdLocalidad2, PatenteVehiculo, MarcaVehiculo, AnioVehiculo, IdTipoVehiculo, IdEstadoRegistro, TotalDeuda) " &
                                  "VALUES (801, 'LUNA JOSE', 'PERU 8', 1, 1, 'CC801CC', 'FIAT', 2010, 2, 1, 1800)")
        ' The payment row is unpaid: ImporteCobrado 0 against an ImporteAproximado of 1800, the
        ' same figure as the vehicle's TotalDeuda, for period '2020-01'.
        BaseDominiosWin.Consultar("DELETE FROM Pagos WHERE IdDato = 801; INSERT INTO Pagos (IdPago, IdDato, Periodo, ImporteAproximado, ImporteCobrado, DarDeBaja, IdLocalidad) VALUES (8011, 801, '2020-01', 1800, 0, 0, 1)")
        ' Declared outside the Using so the printed table can still be asserted after the screen
        ' and the message capture are disposed.
        Dim filas As DataTable = Nothing
        ' One Using holds two resources: the message capture and the screen opened from its menu
        ' entry. Both stay alive for the block and are disposed when it ends.
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InformeDeudaVehiculos")
            Ctl(Of ComboBox)(f, "cmbLocalidades").SelectedValue = 1
            ' The debt combo is set by position, not by value, so the test depends on the order of
            ' that combo's entries.
            Ctl(Of ComboBox)(f, "cmbDeuda").SelectedIndex = 0
            Ctl(Of ComboBox)(f, "cmbTipoDeVehiculo").SelectedValue = 2
            ' Period 2099 is later than the seeded '2020-01' period.
            Ctl(Of TextBox)(f, "txtPeriodo").Text = "2099"
            Ctl(Of Button)(f, "btnBuscar2").PerformClick()
            ' An empty message list means the search showed no warning or error.
            Assert.Empty(dialogos.Mensajes)
            ' Contains accepts any matching row, so other seeded vehicles may appear in the grid
            ' next to this one.
            Assert.Contains(Ctl(Of UltraGrid)(f, "ugDetalle").Rows.Cast(Of UltraGridRow)(), Function(r) r.Cells("PatenteVehiculo").Value.ToString() = "CC801CC")
            Presionar(f, "tsbImprimir")
            ' Printing opens a report viewer. Last takes the most recently opened viewer, in case
            ' an earlier one is still listed in OpenForms.
            Dim visor = Application.OpenForms.OfType(Of Brivitia.Win.VisorReportes)().Last()
            ' The table is taken from the viewer's local report before the viewer is closed.
            filas = CType(visor.rvReporte.LocalReport.DataSources(0).Value, DataTable)
            ' The data source name links the printed table to the report's DeudaVehiculos dataset.
            Assert.Equal("DominiosDS_DeudaVehiculos", visor.rvReporte.LocalReport.DataSources(0).Name)
            visor.Close()
        End Using
        ' The plate is checked on the captured table, after the screen has been disposed.
        Assert.Contains(filas.Rows.Cast(Of DataRow)(), Function(r) r("PatenteVehiculo").ToString() = "CC801CC")
    End Sub

    ''' <summary>
    ''' Seeds a vehicle with a management call dated today, plus this month's coparticipation for
    ''' municipality 1 with one rubro. It then prints the collections-and-management report and
    ''' inspects the parameters passed to it.
    ''' </summary>
    <Fact>
    Public Sub ElInformeDeRecaudacionYGestionesImprimeSusGraficosYTotales()
        ' @hoy and @periodo are replaced as plain text with quoted literals: today as yyyyMMdd and
        ' the current month as yyyyMM. Both coparticipation tables are emptied for municipality 1
        ' first, because other tests also write rows for it.
        BaseDominiosWin.Consultar(("DELETE FROM Datos WHERE IdDato = 602; DELETE FROM Gestiones WHERE IdDato = 602; " &
            "INSERT INTO Datos (IdDato, Titular, IdLocalidad, PatenteVehiculo, IdTipoVehiculo, IdEstadoRegistro, TotalDeuda) VALUES (602, 'MORA IVAN', 1, 'DD602DD', 1, 1, 0); " &
            "INSERT INTO Gestiones (IdGestion, IdDato, FechaRealizado, Usuario, DescripcionGestion, FechaUltimaModificacion, IdTipoNotificacion) VALUES (6021, 602, @hoy, 'admin', 'LLAMADO', @hoy, 2); " &
            "DELETE FROM Coparticipacion WHERE IdMunicipio = 1; DELETE FROM CoparticipacionRubros WHERE IdMunicipio = 1; " &
            "INSERT INTO Coparticipacion (IdMunicipio, Periodo, MontoFacturacion, NetoFacturacion, TotalAbonado, ImporteTotal, Usuario) VALUES (1, @periodo, 10000, 9000, 9000, 10000, 'admin'); " &
            "INSERT INTO CoparticipacionRubros (IdMunicipio, Periodo, IdRubro, CantidadBoletas, Coparticipacion) VALUES (1, @periodo, 4, 25, 1000)").Replace("@hoy", "'" & Date.Today.ToString("yyyyMMdd") & "'").Replace("@periodo", "'" & Date.Today.ToString("yyyyMM") & "'"))
        ' Filled inside the Using and asserted after it, each entry in the form
        ' "Name=value1,value2".
        Dim parametros As List(Of String) = Nothing
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InformeRecaudacionYGestiones")
            Ctl(Of ComboBox)(f, "cmbLocalidades").SelectedValue = 1
            ' This screen searches with btnBuscar, while the vehicle reports use btnBuscar2.
            Ctl(Of Button)(f, "btnBuscar").PerformClick()
            Assert.Empty(dialogos.Mensajes)
            Presionar(f, "tsbImprimir")
            ' Checked again after printing, so errors raised while the report is built also fail
            ' the test.
            Assert.Empty(dialogos.Mensajes)
            Dim visor = Application.OpenForms.OfType(Of Brivitia.Win.VisorReportes)().Last()
            ' The report's parameters are read by reflection from LocalReport's non-public
            ' _parameters field. This line depends on that field's name in the reporting library.
            Dim dados = CType(GetType(Microsoft.Reporting.WinForms.LocalReport).GetField("_parameters", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(visor.rvReporte.LocalReport), IEnumerable(Of Microsoft.Reporting.WinForms.ReportParameter))
            ' Each parameter becomes its name, "=", then its values joined by commas. A parameter
            ' with no values gives just "Name=".
            parametros = dados.Select(Function(p) p.Name & "=" & String.Join(",", p.Values.Cast(Of String)())).ToList()
            visor.Close()
        End Using
        ' The exact string only matches when LogoMime carries the single value image/png.
        Assert.Contains("LogoMime=image/png", parametros)
        ' Logo2 only needs a value longer than 100 characters; its content is not checked.
        Assert.Contains(parametros, Function(p) p.StartsWith("Logo2=") AndAlso p.Length > 100)
        ' The expected municipality name is the one for locality 1, chosen in the combo above.
        Assert.Contains("Municipalidad=Rosario", parametros)
    End Sub

    ''' <summary>
    ''' Finds fine 405 by its acta number in the fines roll, then exports the grid to an Excel file
    ''' picked through the file choice.
    ''' </summary>
    <Fact>
    Public Sub ElPadronDeMultasListaLaMultaBuscadaYSeExportaAExcel()
        ' IdMulta 405 is also recreated by the two-installment agreement test. Each test deletes
        ' and reinserts the row, so the order in which they run does not matter.
        BaseDominiosWin.Consultar("DELETE FROM Multas WHERE IdMulta = 405; INSERT INTO Multas (IdMulta, IdOrigen, NumeroActa, Dominio, Infractor, ImporteMulta, Pago, EsConstancia, FechaEmision) VALUES (405, '01', 7405, 'AB405', 'INFRACTOR 405', 3000, 0, 0, '20240110')")
        Dim archivo As String = Path.Combine(Path.GetTempPath(), "dominios_padron_multas.xls")
        ' Deleting any old file first makes the final size check show that this run wrote it.
        If File.Exists(archivo) Then File.Delete(archivo)
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("ConsultarPadronMultas")
            ' Ticks the acta-number filter so the search is narrowed to acta 7405.
            Ctl(Of CheckBox)(f, "chbNroActa").Checked = True
            Ctl(Of TextBox)(f, "txtNroActa").Text = "7405"
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Assert.Empty(dialogos.Mensajes)
            ' Rows(0) assumes the acta filter leaves this fine as the first row.
            Assert.Equal("INFRACTOR 405", Ctl(Of UltraGrid)(f, "ugDetalle").Rows(0).Cells("Infractor").Value.ToString())
            ' The file choice is held for the duration of the Using, which covers the export
            ' click.
            Using ElegirArchivo(archivo)
                ' The Excel entry sits under the tsddExportar drop-down of the tool strip, so it
                ' is reached through that button's DropDownItems.
                Dim exportar = CType(Ctl(Of ToolStrip)(f, "tstBarra").Items("tsddExportar"), ToolStripDropDownButton)
                exportar.DropDownItems("tsmiAExcel").PerformClick()
                ' DoEvents runs the queued window messages before the file-choice scope ends.
                Application.DoEvents()
            End Using
        End Using
        ' Only a non-empty file is required; FileInfo.Length throws if the export wrote nothing at
        ' all.
        Assert.True(New FileInfo(archivo).Length > 0)
    End Sub

    ''' <summary>
    ''' Seeds a management record for account 8701 dated today and lists the summary. It then hides
    ''' the first visible grid column through the preferences dialog and checks that the grid
    ''' follows.
    ''' </summary>
    <Fact>
    Public Sub ElResumenDeGestionesListaPorUsuarioYSusPreferenciasOcultanColumnas()
        ' Both dates are set to today through @hoy, which is replaced by a quoted yyyyMMdd
        ' literal.
        BaseDominiosWin.Consultar(("DELETE FROM GestionesCuentas WHERE Cuenta = 8701; " &
            "INSERT INTO GestionesCuentas (IdGestion, Cuenta, IdTipoImpuesto, IdMunicipio, FechaRealizado, Usuario, DescripcionGestion, FechaUltimaModificacion, IdTipoNotificacion) VALUES (87011, 8701, 1, 1, @hoy, 'admin', 'LLAMADO', @hoy, 2)").Replace("@hoy", "'" & Date.Today.ToString("yyyyMMdd") & "'"))
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InformeResumenGestiones")
            Ctl(Of Button)(f, "btnBuscar").PerformClick()
            Assert.Empty(dialogos.Mensajes)
            Dim grilla = Ctl(Of UltraGrid)(f, "ugDatos")
            ' Any row count above zero passes; rows seeded by other tests may be listed too.
            Assert.True(grilla.Rows.Count > 0)
            ' The column is captured before the preferences dialog opens, so the final check looks
            ' at this same column object.
            Dim columna = grilla.DisplayLayout.Bands(0).Columns.Cast(Of UltraGridColumn)().First(Function(c) Not c.Hidden)
            ' Registered before the preferences button is pressed; the callback runs on the
            ' preferences form when it opens.
            Dialogos.AlAbrir(Of Brivitia.Win.Preferencias)(Sub(p)
                                                            Dim lista = Ctl(Of CheckedListBox)(p, "clbColumnas")
                                                            For i As Integer = 0 To lista.Items.Count - 1
                                                                ' The list names a column by its header caption, or
                                                                ' by its key when the caption is empty. Using the
                                                                ' same rule finds its item, and unchecking that item
                                                                ' marks the column to be hidden.
                                                                If lista.Items(i).ToString() = If(String.IsNullOrEmpty(columna.Header.Caption), columna.Key, columna.Header.Caption) Then lista.SetItemChecked(i, False)
                                                            Next
                                                            ' Accepting applies the checked list back to the
                                                            ' grid.
                                                            Ctl(Of Button)(p, "btnAceptar").PerformClick()
                                                        End Sub)
            Presionar(f, "tsbPreferencias")
            ' Hidden being true on the captured column shows the preferences changed the live grid
            ' layout.
            Assert.True(columna.Hidden)
        End Using
    End Sub

    ''' <summary>
    ''' Seeds vehicle 603 with an active high-priority alert and filters the alerts report by
    ''' vehicle type and by locality. It then double-clicks the vehicle's row and checks that the
    ''' record form opens for its holder.
    ''' </summary>
    <Fact>
    Public Sub ElInformeDeAlertasListaLasActivasConDosFiltrosYAbreElVehiculo()
        ' Desactivar 0 keeps the alert active and PrioridadAlta 1 marks it high priority;
        ' FechaAlerta is today.
        BaseDominiosWin.Consultar(("DELETE FROM Datos WHERE IdDato = 603; DELETE FROM Alertas WHERE IdDato = 603; " &
            "INSERT INTO Datos (IdDato, Titular, IdLocalidad, IdLocalidad2, PatenteVehiculo, IdTipoVehiculo, IdEstadoRegistro, TotalDeuda, FechaUltimaModificacion, AnioVehiculo) VALUES (603, 'OJEDA RITA', 1, 1, 'FF603FF', 2, 1, 950, '20240101', 2012); " &
            "INSERT INTO Alertas (IdAlerta, IdDato, FechaAlerta, MotivoAlerta, Desactivar, PrioridadAlta, IdTipoNotificacion) VALUES (6031, 603, @hoy, 'LLAMAR AL TITULAR', 0, 1, 2)").Replace("@hoy", "'" & Date.Today.ToString("yyyyMMdd") & "'"))
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("AlertasInforme")
            ' Each filter's checkbox is ticked before its combo value is set, so both filters
            ' apply to the search.
            Ctl(Of CheckBox)(f, "chbTipoDeVehiculo").Checked = True
            Ctl(Of ComboBox)(f, "cmbTipoDeVehiculo").SelectedValue = 2
            Ctl(Of CheckBox)(f, "chbPorLocalidad").Checked = True
            Ctl(Of ComboBox)(f, "cmbLocalidades").SelectedValue = 1
            Ctl(Of Button)(f, "btnBuscar2").PerformClick()
            Assert.Empty(dialogos.Mensajes)
            Dim grilla = Ctl(Of DataGridView)(f, "dgvDatos")
            ' Single fails if the plate is missing or listed more than once, so the seeded plate
            ' must be unique in the result.
            Dim fila = grilla.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells("gPatenteVehiculo").Value.ToString() = "FF603FF")
            ' The DataGridView's columns carry a g prefix before the field name, so cells are
            ' looked up as gMotivoAlerta and gPatenteVehiculo.
            Assert.Equal("LLAMAR AL TITULAR", fila.Cells("gMotivoAlerta").Value.ToString())
            Dim abierto As String = Nothing
            ' The callback copies the holder's name from the record form as it opens; abierto
            ' stays Nothing if no record form appears.
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.DatosDetalle)(Sub(d) abierto = Ctl(Of Brivitia.Controles.TextBox)(d, "txtTitular").Text)
            ' CurrentCell and Selected are set first, so the double-click handler sees this row as
            ' the current one.
            grilla.CurrentCell = fila.Cells("gPatenteVehiculo")
            fila.Selected = True
            ' OnCellDoubleClick is protected, so it is called through reflection with the current
            ' column index and the row's index, the same arguments a real double-click passes.
            grilla.GetType().GetMethod("OnCellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grilla, {New DataGridViewCellEventArgs(grilla.CurrentCell.ColumnIndex, fila.Index)})
            Assert.Equal("OJEDA RITA", abierto)
        End Using
    End Sub

    ''' <summary>
    ''' Seeds this month's coparticipation for municipality 1 with two rubros and checks that each
    ''' rubro's amount appears in a column of its own.
    ''' </summary>
    <Fact>
    Public Sub ElSeguimientoDeRecuperoMuestraLaCoparticipacionDelMunicipio()
        ' Both coparticipation tables are cleared for municipality 1 first, since other tests
        ' insert rows for the same municipality and month.
        BaseDominiosWin.Consultar(("DELETE FROM Coparticipacion WHERE IdMunicipio = 1; DELETE FROM CoparticipacionRubros WHERE IdMunicipio = 1; " &
            "INSERT INTO Coparticipacion (IdMunicipio, Periodo, MontoFacturacion, NetoFacturacion, TotalAbonado, ImporteTotal, BaseFacturacion, PorcentajeFacturacion, Usuario, FechaFactura, Factura) VALUES (1, @periodo, 12000, 11000, 11000, 12000, 10000, 10, 'admin', @hoy, 'A-0001'); " &
            "INSERT INTO CoparticipacionRubros (IdMunicipio, Periodo, IdRubro, CantidadBoletas, Coparticipacion) VALUES (1, @periodo, 408, 30, 1500), (1, @periodo, 722, 5, 250)").Replace("@periodo", "'" & Date.Today.ToString("yyyyMM") & "'").Replace("@hoy", "'" & Date.Today.ToString("yyyyMMdd") & "'"))
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("SeguimientoDeRecupero")
            Ctl(Of CheckBox)(f, "chbMunicipio").Checked = True
            Ctl(Of ComboBox)(f, "cmbLocalidades").SelectedValue = 1
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Assert.Empty(dialogos.Mensajes)
            Dim fila = Ctl(Of UltraGrid)(f, "ugDetalle").Rows(0)
            ' The columns are named by rubro id. Rubro 408 shows its Coparticipacion of 1500 and
            ' rubro 722 shows 250, not their CantidadBoletas of 30 and 5.
            Assert.Equal(1500D, CDec(fila.Cells("408").Value))
            Assert.Equal(250D, CDec(fila.Cells("722").Value))
        End Using
    End Sub

    ''' <summary>A vehicle of type 2 in town 1 owing one period of 2020, for the vehicle reports.</summary>
    Private Shared Sub VehiculoConDeuda(ByVal id As Integer, ByVal patente As String)
        ' Both tables are cleared for the id before inserting. IdPago is the id with "1" appended
        ' as text, so 804 gives 8041. TotalDeuda and the single period's amount are both 600.
        BaseDominiosWin.Consultar("DELETE FROM Datos WHERE IdDato = " & id & "; DELETE FROM Pagos WHERE IdDato = " & id & "; " &
            "INSERT INTO Datos (IdDato, Titular, Domicilio, IdLocalidad, IdLocalidad2, PatenteVehiculo, MarcaVehiculo, AnioVehiculo, IdTipoVehiculo, IdEstadoRegistro, TotalDeuda) " &
            "VALUES (" & id & ", 'TITULAR " & id & "', 'CALLE 1', 1, 1, '" & patente & "', 'FIAT', 2010, 2, 1, 600); " &
            "INSERT INTO Pagos (IdPago, IdDato, Periodo, ImporteAproximado, ImporteCobrado, DarDeBaja, IdLocalidad) VALUES (" & id & "1, " & id & ", '2020-01', 600, 0, 0, 1)")
    End Sub

    ''' <summary>Searches with the report's combos set, prints, and gives the report viewer's first data source.</summary>
    Private Shared Function Imprimir(ByVal f As Form, ByVal combos As Dictionary(Of String, Object)) As DataTable
        ' Each entry sets a combo by SelectedValue, so the dictionary must hold the bound values,
        ' not the displayed text.
        For Each c In combos
            Ctl(Of ComboBox)(f, c.Key).SelectedValue = c.Value
        Next
        ' The fixed period 2099 and btnBuscar2 are shared by every report this helper drives.
        Ctl(Of TextBox)(f, "txtPeriodo").Text = "2099"
        Ctl(Of Button)(f, "btnBuscar2").PerformClick()
        Presionar(f, "tsbImprimir")
        ' The most recently opened viewer is the one this print just produced.
        Dim visor = Application.OpenForms.OfType(Of Brivitia.Win.VisorReportes)().Last()
        Dim tabla = CType(visor.rvReporte.LocalReport.DataSources(0).Value, DataTable)
        ' The viewer is closed before returning, so it does not remain in OpenForms for later
        ' lookups.
        visor.Close()
        Return tabla
    End Function

    ''' <summary>
    ''' Prints the by-type report for vehicle type 2 in locality 1 and only requires it to contain
    ''' rows.
    ''' </summary>
    <Fact>
    Public Sub ElInformePorTipoDeVehiculoImprimeLaDeudaDelTipo()
        VehiculoConDeuda(804, "GG804GG")
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InformePorTipoVehiculos")
            Dim tabla = Imprimir(f, New Dictionary(Of String, Object) From {{"cmbLocalidades", 1}, {"cmbTipoDeVehiculo", 2}})
            Assert.Empty(dialogos.Mensajes)
            ' Any row counts; it does not have to be vehicle 804.
            Assert.True(tabla.Rows.Count > 0)
        End Using
    End Sub

    ''' <summary>
    ''' Prints the by-state report for state 1, type 2, locality 1, and checks vehicle 805's plate
    ''' is among the printed rows.
    ''' </summary>
    <Fact>
    Public Sub ElInformePorEstadoDeVehiculoImprimeLosDelEstado()
        VehiculoConDeuda(805, "HH805HH")
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InformeEstadoVehiculos")
            Dim tabla = Imprimir(f, New Dictionary(Of String, Object) From {{"cmbLocalidades", 1}, {"cmbEstadoVehiculo", 1}, {"cmbTipoDeVehiculo", 2}})
            Assert.Empty(dialogos.Mensajes)
            ' ItemArray.Contains finds the plate in any column, so the check does not depend on
            ' this report's column names.
            Assert.Contains(tabla.Rows.Cast(Of DataRow)(), Function(r) r.ItemArray.Contains("HH805HH"))
        End Using
    End Sub

    ''' <summary>
    ''' Prints the summoned-vehicles report for type 2 in locality 1, with the option chosen whose
    ''' name points to vehicles never sent a letter.
    ''' </summary>
    <Fact>
    Public Sub ElInformeDeIntimadosImprimeLosVehiculosSinCarta()
        VehiculoConDeuda(806, "JJ806JJ")
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InformeIntimados")
            ' The debt combo and the radio button are set here because the helper only sets the
            ' combos it is given.
            Ctl(Of ComboBox)(f, "cmbDeuda").SelectedIndex = 0
            Ctl(Of RadioButton)(f, "optNunca").Checked = True
            Dim tabla = Imprimir(f, New Dictionary(Of String, Object) From {{"cmbLocalidades", 1}, {"cmbTipoDeVehiculo", 2}})
            Assert.Empty(dialogos.Mensajes)
            Assert.Contains(tabla.Rows.Cast(Of DataRow)(), Function(r) r.ItemArray.Contains("JJ806JJ"))
        End Using
    End Sub

    ''' <summary>An active promise of vehicle 807 made today, with one installment falling due today for period 2021-03.</summary>
    Private Shared Sub PromesaDeHoy()
        ' Reuses vehicle 807 with its 2020-01 debt, while the promise's own installment is for
        ' period 2021-03.
        VehiculoConDeuda(807, "MM807MM")
        ' Noon today, as a quoted yyyyMMdd literal with a time, is used for the creation date, the
        ' first due date and the installment's date.
        Dim hoy = "'" & Date.Today.ToString("yyyyMMdd") & " 12:00:00'"
        ' Both promise tables are cleared by IdPromesaDePago 8070 before inserting, so each test
        ' that calls this starts from the same rows.
        BaseDominiosWin.Consultar("DELETE FROM PromesasDePagos WHERE IdPromesaDePago = 8070; DELETE FROM PromesasDePagosDetalles WHERE IdPromesaDePago = 8070; " &
            "INSERT INTO PromesasDePagos (IdPromesaDePago, IdDato, IdUsuario, CantidadCuotas, CantidadPeriodos, Estado, FechaCreacion, FormaVencimiento, ImporteTotal, PatenteVehiculo, PrimerVencimiento, TipoPromesa) " &
            "VALUES (8070, 807, 'admin', 1, 1, 'ACTIVA', " & hoy & ", 'M', 600, 'MM807MM', " & hoy & ", 'U'); " &
            "INSERT INTO PromesasDePagosDetalles (IdPromesaDePago, IdUsuario, FechaCuota, Importe, NumeroCuota, Periodo) VALUES (8070, 'admin', " & hoy & ", 600, 1, '2021-03')")
    End Sub

    ''' <summary>
    ''' Lists promises by promise and finds 8070 with the plate and the holder of vehicle 807.
    ''' </summary>
    <Fact>
    Public Sub ElInformeDePromesasListaLasCreadasEnElRango()
        PromesaDeHoy()
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InfPromesasDePagos")
            Ctl(Of RadioButton)(f, "rbPromesa").Checked = True
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Assert.Empty(dialogos.Mensajes)
            ' Single requires exactly one grid row for promise 8070.
            Dim fila = Ctl(Of UltraGrid)(f, "ugDetalle").Rows.Cast(Of UltraGridRow)().Single(Function(r) r.Cells("IdPromesaDePago").Value.ToString() = "8070")
            Assert.Equal("MM807MM", fila.Cells("PatenteVehiculo").Value)
            ' 'TITULAR 807' comes from VehiculoConDeuda; the promise reaches it through IdDato
            ' 807.
            Assert.Equal("TITULAR 807", fila.Cells("Titular").Value)
        End Using
    End Sub

    ''' <summary>
    ''' Ticks the holder filter and types a document number without picking anyone from the finder.
    ''' It expects a warning instead of a query.
    ''' </summary>
    <Fact>
    Public Sub ElInformeDePromesasNoConsultaConUnTitularEscritoSinElegir()
        PromesaDeHoy()
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InfPromesasDePagos")
            Ctl(Of CheckBox)(f, "chbTitular").Checked = True
            Ctl(Of Brivitia.Controles.Buscador)(f, "bscDocTitular").Text = "30111222"
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            ' Equal on the whole list requires this warning and no other message.
            Assert.Equal({"ATENCION: NO seleccionó un Titular aunque activó ese Filtro"}, dialogos.Mensajes)
        End Using
    End Sub

    <Fact>
    Public Sub ElInformeDePromesasAgrupadoAbreElVehiculoDeLaFilaDelGrupo()
        ' Runs the grouped-row check on the promises screen, grouping by PatenteVehiculo with the
        ' by-promise option ticked.
        AgrupadoAbreElVehiculoDeLaFilaDelGrupo("InfPromesasDePagos", "PatenteVehiculo", True)
    End Sub

    ' Groups the report's grid by the plate, then double-clicks a row inside its group and presses its Ver button.
    Private Sub AgrupadoAbreElVehiculoDeLaFilaDelGrupo(pantalla As String, columnaPatente As String, porPromesa As Boolean)
        ' The promise is seeded on each call, so both grouped tests start from the same data.
        PromesaDeHoy()
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)(pantalla)
            ' Only the promises screen is driven with rbPromesa; the periods screen passes False
            ' and skips it.
            If porPromesa Then Ctl(Of RadioButton)(f, "rbPromesa").Checked = True
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Dim grilla = Ctl(Of UltraGrid)(f, "ugDetalle")
            ' Adding the plate column with descending False and groupBy True groups the band by
            ' plate, so the top-level rows become group-by rows.
            grilla.DisplayLayout.Bands(0).SortedColumns.Add(columnaPatente, False, True)
            ' GetAllNonGroupByRows reaches the data rows inside the groups, where the band's
            ' top-level rows would give only the group rows.
            Dim fila = grilla.Rows.GetAllNonGroupByRows().Single(Function(r) r.Cells("IdPromesaDePago").Value.ToString() = "8070")
            ' RaiseDoubleClickCell is non-public, so it is invoked by reflection with the data
            ' row's first cell.
            grilla.GetType().GetMethod("RaiseDoubleClickCell", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grilla, {fila.Cells(0)})
            Assert.Empty(dialogos.Mensajes)
            ' Single expects exactly one vehicle record form to be open. Closing it afterwards
            ' keeps later lookups from finding it.
            Dim ficha = Application.OpenForms.OfType(Of Brivitia.Dominios.Win.DatosDetalle)().Single()
            Assert.Equal("TITULAR 807", Ctl(Of Brivitia.Controles.TextBox)(ficha, "txtTitular").Text)
            ficha.Close()
            Dim patente As String = Nothing
            ' The callback copies the plate from the promise-detail form when it opens.
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.PromesasDePagosDetalle)(Sub(det) patente = Ctl(Of Brivitia.Controles.TextBox)(det, "txtPatente").Text)
            ' RaiseClickCellButton is invoked on the row's Ver cell, the same as a click on that
            ' cell's button.
            grilla.GetType().GetMethod("RaiseClickCellButton", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grilla, {fila.Cells("Ver")})
            Assert.Empty(dialogos.Mensajes)
            Assert.Equal("MM807MM", patente)
        End Using
    End Sub

    ''' <summary>
    ''' Lists promises by installment period and finds 8070 with its plate, its joined periods and
    ''' its locality.
    ''' </summary>
    <Fact>
    Public Sub ElInformeDePromesasPorPeriodosJuntaLosPeriodosDeLasCuotasDelRango()
        PromesaDeHoy()
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InfPromesasDePagosPeriodos")
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Assert.Empty(dialogos.Mensajes)
            Dim fila = Ctl(Of UltraGrid)(f, "ugDetalle").Rows.Cast(Of UltraGridRow)().Single(Function(r) r.Cells("IdPromesaDePago").Value.ToString() = "8070")
            Assert.Equal("MM807MM", fila.Cells("Patente").Value)
            ' Each period is followed by ", ", so the single installment for 2021-03 gives
            ' "2021-03, " with a trailing separator.
            Assert.Equal("2021-03, ", fila.Cells("Periodos").Value)
            ' Case is ignored when comparing the locality name.
            Assert.Equal("Rosario", fila.Cells("Localidad").Value.ToString(), ignoreCase:=True)
        End Using
    End Sub

    <Fact>
    Public Sub ElInformeDePromesasPorPeriodosAgrupadoAbreElVehiculoDeLaFilaDelGrupo()
        AgrupadoAbreElVehiculoDeLaFilaDelGrupo("InfPromesasDePagosPeriodos", "Patente", False)
    End Sub

    ''' <summary>
    ''' Ticking the complete-month box widens the range to the whole month of the from date. For
    ''' example, 15 Dec 2026 becomes 1 Dec 2026 to 31 Dec 2026 23:59:59.
    ''' </summary>
    <Fact>
    Public Sub ElMesCompletoDelInformeDePromesasPorPeriodosVaDelPrimeroAlUltimoDiaDelMes()
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InfPromesasDePagosPeriodos")
            ' The from date is set before the box is ticked, so the month is taken from this
            ' value.
            Ctl(Of DateTimePicker)(f, "dtpDesde").Value = New Date(2026, 12, 15)
            Ctl(Of CheckBox)(f, "chkMesCompleto").Checked = True
            Assert.Empty(dialogos.Mensajes)
            Assert.Equal(New Date(2026, 12, 1), Ctl(Of DateTimePicker)(f, "dtpDesde").Value)
            Assert.Equal(New Date(2026, 12, 31, 23, 59, 59), Ctl(Of DateTimePicker)(f, "dtpHasta").Value)
        End Using
    End Sub

    ''' <summary>
    ''' Marks vehicle 808's only period as liquidated today, then prints the liquidations report
    ''' filtered by its plate.
    ''' </summary>
    <Fact>
    Public Sub ElInformeDeLiquidacionesImprimeLosPeriodosLiquidadosEnElRango()
        VehiculoConDeuda(808, "NN808NN")
        ' The liquidation time is 10:00 today, within today's date.
        BaseDominiosWin.Consultar("UPDATE Pagos SET FechaLiquidacion = '" & Date.Today.ToString("yyyyMMdd") & " 10:00:00' WHERE IdDato = 808")
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InformeLiquidaciones")
            Ctl(Of ComboBox)(f, "cmbLocalidades").SelectedValue = 1
            Ctl(Of ComboBox)(f, "cmbTipoDeVehiculo").SelectedValue = 2
            Ctl(Of TextBox)(f, "txtPatente").Text = "NN808NN"
            Ctl(Of Button)(f, "btnBuscar2").PerformClick()
            Presionar(f, "tsbImprimir")
            Assert.Empty(dialogos.Mensajes)
            Dim visor = Application.OpenForms.OfType(Of Brivitia.Win.VisorReportes)().Last()
            ' Single requires exactly one printed row, matching the single Pagos row seeded for
            ' vehicle 808.
            Dim fila = CType(visor.rvReporte.LocalReport.DataSources(0).Value, DataTable).Rows.Cast(Of DataRow)().Single()
            visor.Close()
            Assert.Equal("2020-01", fila("Periodo"))
            Assert.Equal(600D, CDec(fila("ImporteAproximado")))
            ' The Pagar column of the printed row must be true.
            Assert.True(CBool(fila("Pagar")))
        End Using
    End Sub

    ''' <summary>
    ''' Dates vehicle 809's second letter at 09:00 today and prints the sent-letter report for a
    ''' range covering today.
    ''' </summary>
    <Fact>
    Public Sub ElInformePorCartaEnviadaImprimeLosVehiculosConLaCarta2DelRango()
        VehiculoConDeuda(809, "OO809OO")
        BaseDominiosWin.Consultar("UPDATE Pagos SET FechaCarta2 = '" & Date.Today.ToString("yyyyMMdd") & " 09:00:00' WHERE IdDato = 809")
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InformePorCartaEnviada")
            Ctl(Of ComboBox)(f, "cmbLocalidades").SelectedValue = 1
            ' The letter-type combo is set by position to index 1, the entry that goes with the
            ' FechaCarta2 set above.
            Ctl(Of ComboBox)(f, "cmbTipoCarta").SelectedIndex = 1
            Ctl(Of ComboBox)(f, "cmbEstadoVehiculo").SelectedValue = 1
            Ctl(Of ComboBox)(f, "cmbTipoDeVehiculo").SelectedValue = 2
            Ctl(Of DateTimePicker)(f, "dtpFechaDesde").Value = Date.Today
            ' The to date is today plus 23 hours, 23:00, so the 09:00 letter falls inside the
            ' range.
            Ctl(Of DateTimePicker)(f, "dtpFechaHasta").Value = Date.Today.AddHours(23)
            Ctl(Of Button)(f, "btnBuscar2").PerformClick()
            Presionar(f, "tsbImprimir")
            Assert.Empty(dialogos.Mensajes)
            Dim visor = Application.OpenForms.OfType(Of Brivitia.Win.VisorReportes)().Last()
            ' Single picks the one printed row carrying plate OO809OO; other rows may be printed
            ' too.
            Dim fila = CType(visor.rvReporte.LocalReport.DataSources(0).Value, DataTable).Rows.Cast(Of DataRow)().Single(Function(r) r("PatenteVehiculo").ToString() = "OO809OO")
            visor.Close()
            Assert.Equal("TITULAR 809", fila("Titular"))
            ' 600 is the period amount inserted by VehiculoConDeuda.
            Assert.Equal(600D, CDec(fila("ImporteAproximado")))
        End Using
    End Sub

    ''' <summary>
    ''' Seeds this month's invoiced coparticipation for municipality 1 and checks that the
    ''' missing-amounts report shows 12000 under the current month's column.
    ''' </summary>
    <Fact>
    Public Sub LosFaltantesDeCoparticipacionMuestranElImporteDelMesFacturadoDelMunicipio()
        ' Only Coparticipacion is cleared here; CoparticipacionRubros is left as other tests wrote
        ' it.
        BaseDominiosWin.Consultar(("DELETE FROM Coparticipacion WHERE IdMunicipio = 1; " &
            "INSERT INTO Coparticipacion (IdMunicipio, Periodo, MontoFacturacion, NetoFacturacion, TotalAbonado, ImporteTotal, BaseFacturacion, PorcentajeFacturacion, Usuario, FechaFactura, Factura) VALUES (1, @periodo, 12000, 11000, 11000, 12000, 10000, 10, 'admin', @hoy, 'A-0001')").Replace("@periodo", "'" & Date.Today.ToString("yyyyMM") & "'").Replace("@hoy", "'" & Date.Today.ToString("yyyyMMdd") & "'"))
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InfFaltantesCoparticipacion")
            Ctl(Of CheckBox)(f, "chbMunicipio").Checked = True
            Ctl(Of ComboBox)(f, "cmbLocalidades").SelectedValue = 1
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Assert.Empty(dialogos.Mensajes)
            Dim fila = Ctl(Of UltraGrid)(f, "ugDetalle").Rows.Cast(Of UltraGridRow)().Single(Function(r) r.Cells("IdMunicipio").Value.ToString() = "1")
            ' The column key is the current month as yyyy-MM, while the row stores Periodo as
            ' yyyyMM.
            Assert.Equal(12000D, CDec(fila.Cells(Date.Today.ToString("yyyy-MM")).Value))
        End Using
    End Sub

    ''' <summary>
    ''' Searches vehicle debt across all localities and double-clicks vehicle 811 to open its
    ''' record.
    ''' </summary>
    <Fact>
    Public Sub ElInformeDeDeudaDeVehiculosDeTodasLasLocalidadesAbreElVehiculo()
        VehiculoConDeuda(811, "QQ811QQ")
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InformeDeudaVehiculos")
            ' Unticking the locality box drops the locality filter for this search.
            Ctl(Of CheckBox)(f, "chbLocalidades").Checked = False
            Ctl(Of ComboBox)(f, "cmbDeuda").SelectedIndex = 0
            Ctl(Of ComboBox)(f, "cmbTipoDeVehiculo").SelectedValue = 2
            Ctl(Of TextBox)(f, "txtPeriodo").Text = "2099"
            Ctl(Of Button)(f, "btnBuscar2").PerformClick()
            Dim grilla = Ctl(Of UltraGrid)(f, "ugDetalle")
            ' Single needs the plate to be unique among all localities; ActiveRow is set so the
            ' double-click acts on that row.
            grilla.ActiveRow = grilla.Rows.Cast(Of UltraGridRow)().Single(Function(r) r.Cells("PatenteVehiculo").Value.ToString() = "QQ811QQ")
            grilla.GetType().GetMethod("RaiseDoubleClickCell", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grilla, {grilla.ActiveRow.Cells(0)})
            Assert.Empty(dialogos.Mensajes)
            ' Single expects exactly one record form open, which is then closed.
            Dim ficha = Application.OpenForms.OfType(Of Brivitia.Dominios.Win.DatosDetalle)().Single()
            Assert.Equal("TITULAR 811", Ctl(Of Brivitia.Controles.TextBox)(ficha, "txtTitular").Text)
            ficha.Close()
        End Using
    End Sub

End Class

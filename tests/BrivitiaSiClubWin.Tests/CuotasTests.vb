Imports System.Data.Common
Imports System.Reflection
Imports Brivitia.SiClub.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Fees, receipts and billing (menu Cuotas and the fee reports): each screen opened as its menu entry opens it, its
''' controls filled and its buttons pressed, then what the database, the grid, the report viewer or the written file holds.
''' </summary>
<Collection("siclub_win")>
Public Class CuotasTests

    ''' <summary>
    ''' A counter shared by Categoria and Socio for the whole test run, so every fixture row gets a
    ''' fresh id. Because both helpers advance it, the ids interleave: a first Categoria call gives
    ''' 171, and a Socio call right after gives 7002.
    ''' </summary>
    Private Shared _siguiente As Integer = 0

    ''' <summary>Fixture SQL for rows that no screen of the job writes; values go as @p0, @p1...</summary>
    Private Shared Sub Ejecutar(ByVal sql As String, ParamArray valores() As Object)
        ' Each value is bound in order as @p0, @p1 and so on. The SQL may use one placeholder more
        ' than once, as Cuota does with @p5 for both the total and the balance.
        Dim da As New Brivitia.Datos.DataAccess()
        da.Command.CommandText = sql
        For i As Integer = 0 To valores.Length - 1
            Dim p As DbParameter = da.Command.CreateParameter()
            p.ParameterName = "@p" & i
            p.Value = valores(i)
            da.Command.Parameters.Add(p)
        Next
        ' The connection is opened only after all parameters are attached. The Finally closes it
        ' even when the statement fails, and the failure still reaches the test.
        da.OpenConection()
        Try
            da.ExecuteNonQuery(da.Command)
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>A member category of this group (ids 170 and up).</summary>
    Private Shared Function Categoria(ByVal nombre As String, ByVal importe As Decimal) As Integer
        ' Increments before use, so the first category is 170 + 1 = 171.
        _siguiente += 1
        Dim id As Integer = 170 + _siguiente
        Ejecutar("INSERT INTO CategoriasSocios (IdCategoriaSocio, NombreCategoriaSocio, ImporteCuota) VALUES (@p0, @p1, @p2)", id, nombre, importe)
        Return id
    End Function

    ''' <summary>An active member as the member screen leaves it (ids 7001 and up, documents 77000001 and up).</summary>
    Private Shared Function Socio(ByVal nombre As String, ByVal idCategoria As Integer, Optional ByVal idCobrador As Object = Nothing,
                                  Optional ByVal cbu As Object = Nothing) As Long
        _siguiente += 1
        Dim id As Long = 7000 + _siguiente
        ' Adds locality 1 only when it is missing, so calling Socio many times never duplicates
        ' it. Every member created here points to IdLocalidad 1.
        Ejecutar("INSERT INTO Localidades (IdLocalidad, NombreLocalidad) SELECT 1, 'Rosario' WHERE NOT EXISTS (SELECT 1 FROM Localidades WHERE IdLocalidad = 1)")
        ' The member's document is 77000000 + id, for example 77007002 for id 7002, and the tests
        ' find the member's account rows by it. A missing collector or CBU is stored as DBNull.
        ' DebitoDirecto is true only when a CBU is given. NombreCuenta repeats the member's name.
        Ejecutar("INSERT INTO Clientes (IdCliente, CodigoCliente, NombreCliente, TipoDocCliente, NroDocCliente, IdCategoria, Activo, EsVisitante, FechaAlta, " &
                 "FechaNacimiento, Direccion, IdLocalidad, DireccionTrabajo, IdCobrador, DebitoDirecto, CBU, NombreCuenta, IdCuentaBancariaClase, IdSucursal, " &
                 "Telefono, Celular, CorreoElectronico, Cuit, Observacion, NombreTrabajo, TelefonoTrabajo, CorreoTrabajo, Sexo) " &
                 "VALUES (@p0, @p1, @p2, 'DNI', @p3, @p4, 1, 0, @p5, @p6, 'Cordoba 100', 1, 'Cordoba 100', @p7, @p8, @p9, @p10, 1, 1, '', '', '', '', '', '', '', '', 'M')",
                 id, id, nombre, 77000000 + id, idCategoria, #3/1/2020#, #5/10/1980#, If(idCobrador, DBNull.Value),
                 cbu IsNot Nothing, If(cbu, DBNull.Value), nombre)
        Return id
    End Function

    ''' <summary>Answers the next file dialog of a screen (Mono's own) with the given path.</summary>
    Friend Shared Function GuardarComo(ByVal ruta As String) As Timer
        ' A WinForms timer keeps ticking while the screen's modal file dialog runs its own message
        ' loop. That lets this handler answer the dialog from the same UI thread.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       ' Mono shows a file dialog as a form named DialogForm. The
                                       ' FileDialog behind it is reached through that form's
                                       ' private "owner" field, which ties this code to Mono's
                                       ' implementation.
                                       If f.GetType().Name <> "DialogForm" Then Continue For
                                       Dim dialogo = f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
                                       If Not TypeOf dialogo Is FileDialog Then Continue For
                                       ' The timer is stopped before the dialog is answered so
                                       ' that one call answers only one dialog.
                                       timer.Stop()
                                       Dim campo = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogo)
                                       ' Puts the path into Mono's private file-name box and
                                       ' presses its open/save button, which closes the dialog
                                       ' with that path.
                                       CType(campo("fileNameComboBox"), ComboBox).Text = ruta
                                       CType(campo("openSaveButton"), Button).PerformClick()
                                   Next
                               End Sub
        timer.Start()
        ' The timer is returned so that callers can wrap the triggering click in Using and dispose
        ' the timer afterwards.
        Return timer
    End Function

    ''' <summary>The first data source the report viewer shows (Brivitia.SiClub.Win's VisorReportes on the report stand-in).</summary>
    Private Shared Function Reporte(ByRef nombre As String) As DataTable
        ' Takes the most recently opened report viewer. The report's properties are reached
        ' late-bound through Object.
        Dim visor = Application.OpenForms.OfType(Of VisorReportes)().Last()
        Dim rv As Object = visor.Controls.Find("rvReporte", True)(0)
        Dim informe As Object = rv.LocalReport
        ' An embedded report has no path, so its resource name is used; otherwise the file path is
        ' used. The name goes back to the caller through ByRef.
        nombre = CStr(If(informe.ReportEmbeddedResource, informe.ReportPath))
        Dim tabla = CType(informe.DataSources(0).Value, DataTable)
        ' Closing and disposing the viewer here means the next Reporte call, for example the next
        ' pass of a loop, finds the viewer opened by the next print and not this one.
        visor.Close()
        visor.Dispose()
        Return tabla
    End Function

    ''' <summary>
    ''' xUnit passes the collection's BaseSiClubWin fixture through this constructor. The body keeps
    ''' nothing, and the tests use its shared methods instead.
    ''' </summary>
    Public Sub New(ByVal bd As BaseSiClubWin)
    End Sub

    <Fact>
    Public Sub GeneracionDeRecibos()
        Dim cat = Categoria("Activo C", 1200D)
        Dim id = Socio("Cuotas Ana", cat)
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("SociosArmadoRecibos")
            ' For period 203001 with 10 days until expiry, the assertions below expect the fee due
            ' on day 10 of that month and a next period of 203002.
            Ctl(Of TextBox)(f, "txtPeriodo").Text = "203001"
            Ctl(Of TextBox)(f, "txtDiasVencimento").Text = "10"
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Dim grilla = Ctl(Of DataGridView)(f, "dgvDetalle")
            Assert.Contains(grilla.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells("Socio").Value.ToString() = "Cuotas Ana" AndAlso CDec(r.Cells("Cuota").Value) = 1200D)
            Assert.Equal("203002", Ctl(Of TextBox)(f, "txtProximoPeriodo").Text)
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbGenerar").PerformClick()
        End Using
        ' The fee row is found by its type CUOTA, its period and the member's document number
        ' 77000000 + id.
        Dim cuota = BaseSiClubWin.Consultar("SELECT * FROM CtasCtesSocios WHERE IdTipoComprobante = 'CUOTA' AND Periodo = 203001 AND NroDocSocio = " & (77000000 + id)).Rows
        Assert.Equal(1200D, CDec(Assert.Single(cuota.Cast(Of DataRow))("Saldo")))
        Assert.Equal(#1/10/2030#, CDate(cuota(0)("FechaVencimiento")))
        ' Generating the receipts also moves the application's current period forward to 203002.
        Assert.Equal(203002L, Brivitia.Reglas.Publicos.SociosPeriodoActual)
    End Sub

    ''' <summary>A pending fee of the member, as the receipts generation leaves it.</summary>
    Private Shared Sub Cuota(ByVal idSocio As Long, ByVal idCategoria As Integer, ByVal periodo As Integer, ByVal importe As Decimal, ByVal vence As Date)
        ' The receipt number is 90000 + idSocio × 10 + the last digit of the period. For member
        ' 7002 and period 202401 that is 90000 + 70020 + 1 = 160021. Fecha is set 9 days before
        ' the due date. ImporteTotal and Saldo both take @p5, so the fee is left fully unpaid. The
        ' second type, number and period columns repeat the first.
        Ejecutar("INSERT INTO CtasCtesSocios (tipoDocSocio, nroDocSocio, Periodo, IdTipoComprobante, NumeroComprobante, Fecha, FechaVencimiento, ImporteTotal, Saldo, " &
                 "IdCategoria, Observacion, IdTipoComprobante2, NumeroComprobante2, Periodo2) VALUES ('DNI', @p0, @p1, 'CUOTA', @p2, @p3, @p4, @p5, @p5, @p6, '', 'CUOTA', @p2, @p1)",
                 77000000 + idSocio, periodo, 90000 + idSocio * 10 + periodo Mod 10, vence.AddDays(-9), vence, importe, idCategoria)
    End Sub

    Private Shared Sub PerderFoco(ByVal c As Control)
        ' Calls the protected OnLostFocus through reflection, because a test cannot move real
        ' focus on a form that is not active. The screen's leave-field handling then runs, and the
        ' split amounts asserted next depend on it.
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub PagoDeCuotas()
        Dim cat = Categoria("Pago C", 1000D)
        Dim id = Socio("Pago Beto", cat)
        Cuota(id, cat, 202901, 1000D, #1/10/2029#)
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("SociosPagoRecibos")
            Dim socio = Ctl(Of Brivitia.Controles.Buscador)(f, "bscSocio")
            socio.Text = "Pago Beto"
            socio.PresionarBoton()
            Dim importe = Ctl(Of TextBox)(f, "txtImporteAPagar")
            ' Paying 1500 against one pending fee of 1000 is split as 1000 to that fee and 500
            ' left over, which the detail marks as ANTICIPO in its second row.
            importe.Text = "1500"
            PerderFoco(importe)
            Dim detalle = CType(Ctl(Of DataGridView)(f, "dgvDetalle").DataSource, DataTable)
            Assert.Equal({1000D, 500D}, detalle.Rows.Cast(Of DataRow).Select(Function(r) CDec(r("Paga"))).ToArray())
            Assert.Equal("ANTICIPO", detalle.Rows(1)("Observacion"))
            Ctl(Of Button)(f, "btnPagar").PerformClick()
            Dim planilla = Ctl(Of DataGridView)(f, "dvgPlanilla")
            Assert.Equal(2, planilla.RowCount)
            ' The payments sheet shows those two rows, and the total shows 1500 with two decimals.
            Assert.Equal("1500.00", Ctl(Of TextBox)(f, "txtTotaPagos").Text)

            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbImprimir").PerformClick()
            ' Lets the viewer finish its layout before its grid is measured.
            Application.DoEvents()
            ' The payments' table is wider than the viewer: its last row shows above the grid's scroll bar.
            Dim grilla = Ctl(Of DataGridView)(Application.OpenForms.OfType(Of VisorReportes)().Last(), "DataSetSocios_InfPagoRecibos")
            Dim barra = grilla.Controls.OfType(Of HScrollBar)().Single()
            ' Row index 1 is the second and last payment. Its bottom must sit at or above the top
            ' of the visible horizontal scroll bar.
            Assert.True(barra.Visible AndAlso grilla.GetRowDisplayRectangle(1, False).Bottom <= barra.Top)
            Dim nombre As String = Nothing
            Assert.Equal(2, Reporte(nombre).Rows.Count)
            Assert.Equal("Brivitia.SiClub.Win.InfPagoRecibos.rdlc", nombre)

            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbGrabar").PerformClick()
        End Using
        Dim cuenta = BaseSiClubWin.Consultar("SELECT * FROM CtasCtesSocios WHERE NroDocSocio = " & (77000000 + id) & " ORDER BY IdTipoComprobante, Periodo").Rows.Cast(Of DataRow).ToList()
        ' After saving, the fee's balance is 0. The two receipts are stored as negative totals,
        ' -1000 and -500, and the advance keeps a balance of -500.
        Assert.Equal(0D, CDec(cuenta.Single(Function(r) r("IdTipoComprobante").ToString() = "CUOTA")("Saldo")))
        Assert.Equal({-1000D, -500D}, cuenta.Where(Function(r) r("IdTipoComprobante").ToString() = "RECIBO").Select(Function(r) CDec(r("ImporteTotal"))).OrderBy(Function(d) d).ToArray())
        Assert.Equal(-500D, CDec(cuenta.Single(Function(r) r("Observacion").ToString() = "ANTICIPO")("Saldo")))
        ' Saving leaves the auxiliary payments table empty.
        Assert.Empty(BaseSiClubWin.Consultar("SELECT * FROM CtasCtesSociosAuxiliarPagos").Rows)
    End Sub

    <Fact>
    Public Sub PagoDeCuotasBuscaAlSocioPorSuDocumento()
        Dim id = Socio("Pago Dora", Categoria("Pago D", 1000D))
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("SociosPagoRecibos")
            Dim documento = Ctl(Of Brivitia.Controles.Buscador)(f, "bscNroDoc")
            ' The member is searched by the document Socio stored, 77000000 + id, and the name
            ' field must then show the member.
            documento.Text = (77000000 + id).ToString()
            documento.PresionarBoton()
            Assert.Equal("Pago Dora", Ctl(Of Brivitia.Controles.Buscador)(f, "bscSocio").Text)
        End Using
    End Sub

    <Fact>
    Public Sub InformeDePendientesBuscaAlSocioPorSuDocumento()
        Dim id = Socio("Pendiente Dora", Categoria("Pendiente D", 800D))
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InfPendienteDeSocios")
            ' The member filter is turned on before the member searches are used.
            Ctl(Of CheckBox)(f, "chbSocio").Checked = True
            Dim documento = Ctl(Of Brivitia.Controles.Buscador)(f, "bscNroDoc")
            documento.Text = (77000000 + id).ToString()
            documento.PresionarBoton()
            Assert.Equal("Pendiente Dora", Ctl(Of Brivitia.Controles.Buscador)(f, "bscSocio").Text)
        End Using
    End Sub

    <Fact>
    Public Sub InformeDePendientesYArchivoDeCobranza()
        Dim cat = Categoria("Pendiente C", 800D)
        Dim id = Socio("Pendiente Carla", cat)
        Cuota(id, cat, 202401, 800D, #1/10/2024#)
        Cuota(id, cat, 202402, 800D, #2/10/2024#)
        Dim archivo = Path.Combine(Path.GetTempPath(), "cobranza_" & Guid.NewGuid().ToString("N") & ".txt")
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InfPendienteDeSocios")
            Ctl(Of CheckBox)(f, "chbSocio").Checked = True
            Dim socio = Ctl(Of Brivitia.Controles.Buscador)(f, "bscSocio")
            socio.Text = "Pendiente Carla"
            socio.PresionarBoton()
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Dim tabla = CType(Ctl(Of DataGridView)(f, "dgvDetalle").DataSource, DataTable)
            Dim fila = tabla.Rows.Cast(Of DataRow).Single(Function(r) r("NombreSocio").ToString() = "Pendiente Carla")
            ' Two pending fees of 800 appear in the Periodo1 and Periodo2 columns, and Saldo is
            ' their sum, 1600.
            Assert.Equal({800D, 800D, 1600D}, {CDec(fila("Periodo1")), CDec(fila("Periodo2")), CDec(fila("Saldo"))})
            Assert.Equal("1,600.00", Ctl(Of TextBox)(f, "txtSaldo").Text)

            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbImprimir").PerformClick()
            Dim nombre As String = Nothing
            Assert.Contains(Reporte(nombre).Rows.Cast(Of DataRow), Function(r) r("NombreSocio").ToString() = "Pendiente Carla")
            Assert.Equal("Brivitia.SiClub.Win.InfPendienteDeSocios.rdlc", nombre)

            ' The timer answers the save dialog that the button opens, with the temporary path.
            ' The Using disposes the timer once the click has returned.
            Using GuardarComo(archivo)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbGenerarArchivo").PerformClick()
            End Using
            ' The first due date takes its year and month from dtpHasta and its day from the
            ' configured fee due day.
            Dim vence = New Date(CType(f.Controls.Find("dtpHasta", True)(0), DateTimePicker).Value.Year, CType(f.Controls.Find("dtpHasta", True)(0), DateTimePicker).Value.Month, Brivitia.SiClub.Win.Publicos.SociosVencimientoCuota)
            Dim linea = New BancoSantaFeLinea With {.IdentificacionUsuario = 77000000 + id, .FechaPrimerVencimiento = vence, .ImportePrimerVencimiento = 1600D}.GetLinea()
            ' The file must hold exactly this one line. With the member filter on, only this
            ' member's 1600 is exported.
            Assert.Equal({linea}, File.ReadAllLines(archivo))
        End Using
        File.Delete(archivo)
    End Sub

    <Fact>
    Public Sub ArchivoDeDebitosDirectos()
        ' The shipped collector 1, on the shipped Banco Santa Fe (company 1, agreement 1).
        Dim cat = Categoria("Debito C", 1500.25D)
        ' Collector 1 matches the collector chosen in the screen. The CBU is passed as a Decimal,
        ' which also sets DebitoDirecto.
        Dim id = Socio("Debito Dora", cat, 1, 110599520000012345678D)
        Cuota(id, cat, 202403, 1500.25D, #3/10/2024#)
        Dim archivo = Path.Combine(Path.GetTempPath(), "debitos_" & Guid.NewGuid().ToString("N") & ".txt")
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("SociosDebitosDirectos")
            CType(f.Controls.Find("cmbCobrador", True)(0), ComboBox).SelectedValue = 1
            ' Both ends of the period range are set to the same month as the fee, period 202403.
            CType(f.Controls.Find("dtpPeriodoDesde", True)(0), DateTimePicker).Value = #3/1/2024#
            CType(f.Controls.Find("dtpPeriodoHasta", True)(0), DateTimePicker).Value = #3/1/2024#
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Dim grilla = Ctl(Of UltraGrid)(f, "ugdDebitosDirectos")
            Assert.Equal("Debito Dora", Assert.Single(grilla.Rows.Cast(Of UltraGridRow)).Cells("NombreSocio").Value.ToString())
            Using GuardarComo(archivo)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbGenerar").PerformClick()
            End Using
        End Using
        Dim lineas = File.ReadAllLines(archivo)
        ' Two lines are expected: one heading line and one line for the single member. The second
        ' line carries the CBU zero-padded to 22 digits.
        Assert.Equal(2, lineas.Length)
        Assert.StartsWith("999600010001", lineas(0))
        Assert.StartsWith("000000" & "0110599520000012345678" & "01" & "00000001500250", lineas(1))
        File.Delete(archivo)
    End Sub

    <Fact>
    Public Sub ResumenDeRecibosEmitidos()
        Dim extra = Categoria("Extra C", 100D)
        Dim cat = Categoria("Resumen C", 1000D)
        ' Links the extra category to the main one through IdCategoriaExtra1. This is what makes
        ' the summary move part of each fee to the extra.
        Ejecutar("UPDATE CategoriasSocios SET IdCategoriaExtra1 = @p0 WHERE IdCategoriaSocio = @p1", extra, cat)
        Cuota(Socio("Resumen Eva", cat), cat, 202205, 1000D, #5/10/2022#)
        Cuota(Socio("Resumen Ema", cat), cat, 202205, 1000D, #5/10/2022#)
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("InfResumenRecibosEmitSocios")
            CType(f.Controls.Find("dtpPeriodo", True)(0), DateTimePicker).Value = #5/15/2022#
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Dim filas = CType(Ctl(Of DataGridView)(f, "dgvDetalle").DataSource, DataTable).Rows.Cast(Of DataRow).ToList()
            ' Receipts as issued, then the extra's share moved from the category to the extra.
            Dim emitidos = filas.First(Function(r) Not IsDBNull(r("idCategoria")) AndAlso CInt(r("idCategoria")) = cat)
            ' The issued row counts two receipts totalling 2 × 1000 = 2000. Its valor1 column
            ' holds the extra category's id.
            Assert.Equal({2D, 2000D, CDec(extra)}, {CDec(emitidos("Cantidad")), CDec(emitidos("Total")), CDec(emitidos("valor1"))})
            ' Rows with a null idCategoria are skipped. The first row with a category is taken as
            ' the issued one, and the rows after it are the redistributed split.
            Dim repartidos = filas.Where(Function(r) Not IsDBNull(r("idCategoria"))).Skip(1).ToList()
            ' After the split, the main category keeps 2000 − 2 × 100 = 1800 and the extra takes 2
            ' × 100 = 200 over two receipts.
            Assert.Equal(1800D, CDec(repartidos.Single(Function(r) CInt(r("idCategoria")) = cat)("Total")))
            Assert.Equal({2D, 200D}, {CDec(repartidos.Single(Function(r) CInt(r("idCategoria")) = extra)("Cantidad")), CDec(repartidos.Single(Function(r) CInt(r("idCategoria")) = extra)("Total"))})

            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbImprimir").PerformClick()
            Dim nombre As String = Nothing
            ' The printed report receives one row for each row in the grid.
            Assert.Equal(filas.Count, Reporte(nombre).Rows.Count)
            Assert.Equal("Brivitia.SiClub.Win.InfResumenRecibosEmitSocios.rdlc", nombre)
        End Using
    End Sub

    ''' <summary>Closes the next form of type T that a screen shows modally, and gives it to the test before closing.</summary>
    Private Shared Function AlMostrarse(Of T As Form)(ByVal visto As Action(Of T)) As Timer
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' Waits for a form of type T that is both open and visible, so
                                   ' the action never sees a form that has been created but not
                                   ' yet shown.
                                   Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   If f Is Nothing OrElse Not f.Visible Then Return
                                   timer.Stop()
                                   visto(f)
                                   ' Closing the modal form ends its ShowDialog, so the button
                                   ' click that opened it can return.
                                   f.Close()
                               End Sub
        timer.Start()
        Return timer
    End Function

    <Fact>
    Public Sub LiquidacionDeCargos()
        Dim cat = Categoria("Liquidacion C", 700D)
        Dim id = Socio("Liquidacion Lia", cat)
        Dim archivo = Path.Combine(Path.GetTempPath(), "liquidacion_" & Guid.NewGuid().ToString("N") & ".xls")
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("GenerarLiquidacionDeCargos")
            ' The liquidation period is read from the screen's own default date as yyyyMM. The
            ' query below uses it to find the generated row.
            Dim periodo = CInt(CType(f.Controls.Find("dtpPeriodo", True)(0), DateTimePicker).Value.ToString("yyyyMM"))
            Dim barra = Ctl(Of ToolStrip)(f, "tstBarra")
            Dim cargos = Ctl(Of UltraGrid)(f, "ugCargos")
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Dim fila = cargos.Rows.Cast(Of UltraGridRow).Single(Function(r) CLng(r.Cells("IdCliente").Value) = id)
            Assert.Equal(700D, CDec(fila.Cells("importeTotal").Value))

            Dim vista As Integer = 0
            Using AlMostrarse(Of Infragistics.Win.Printing.UltraPrintPreviewDialog)(Sub(d) vista = d.PreviewPageCount)
                barra.Items("tsbImprimir").PerformClick()
            End Using
            ' The print preview must report exactly one page.
            Assert.Equal(1, vista)
            Using GuardarComo(archivo)
                CType(barra.Items("tsddExportar"), ToolStripDropDownButton).DropDownItems("tsmiAExcel").PerformClick()
            End Using
            ' Only checks that the Excel export wrote a non-empty file at the path given to the
            ' save dialog.
            Assert.True(New FileInfo(archivo).Length > 0)

            barra.Items("tsbGeneracion").PerformClick()
            ' Generating the liquidation stores the member's charge of 700 for that period.
            Assert.Equal(700D, CDec(BaseSiClubWin.Consultar("SELECT ImporteTotal FROM LiquidacionesCargos WHERE PeriodoLiquidacion = " & periodo & " AND IdCliente = " & id).Rows(0)(0)))

            ' Switching to the liquidated view and querying again must list the member. The
            ' liquidation is then deleted from that view.
            Ctl(Of RadioButton)(f, "rbLiquidado").Checked = True
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Assert.Contains(cargos.Rows.Cast(Of UltraGridRow), Function(r) CLng(r.Cells("IdCliente").Value) = id)
            barra.Items("tsbEliminarLiquidacion").PerformClick()
        End Using
        ' Both tables must be entirely empty afterwards, so this test expects no other
        ' liquidations to exist.
        Assert.Empty(BaseSiClubWin.Consultar("SELECT * FROM Liquidaciones").Rows)
        Assert.Empty(BaseSiClubWin.Consultar("SELECT * FROM LiquidacionesCargos").Rows)
        File.Delete(archivo)
    End Sub

    <Fact>
    Public Sub ImpresionDeCuotasConCodigoDeBarras()
        Dim cat = Categoria("Emision C", 950D)
        Dim id = Socio("Emision Elsa", cat)
        ' @p0, the member id, is also used as the liquidation id and the receipt number. This ties
        ' the LiquidacionesCargos row to the CuentasCorrientes row below.
        Ejecutar("INSERT INTO LiquidacionesCargos (PeriodoLiquidacion, IdLiquidacionCargo, IdSucursal, IdCliente, Categoria, ImporteTotal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante) " &
                 "VALUES (202106, @p0, 1, @p0, 'Emision C', 950, 'CUOTA', 'X', 1, @p0)", id)
        Ejecutar("INSERT INTO CuentasCorrientes (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, IdCliente, IdCategoria, Fecha, ImporteTotal, Saldo) " &
                 "VALUES (1, 'CUOTA', 'X', 1, @p0, @p0, @p1, @p2, 950, 950)", id, cat, #6/1/2021#)
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("SociosEmisionRecibos")
            CType(f.Controls.Find("dtpPeriodoDesde", True)(0), DateTimePicker).Value = #6/1/2021#
            CType(f.Controls.Find("dtpPeriodoHasta", True)(0), DateTimePicker).Value = #6/1/2021#
            Ctl(Of CheckBox)(f, "chbCliente").Checked = True
            Dim cliente = Ctl(Of Brivitia.Controles.Buscador)(f, "bscCliente")
            cliente.Text = "Emision Elsa"
            cliente.PresionarBoton()
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Dim fila = Assert.Single(Ctl(Of UltraGrid)(f, "ugDetalle").Rows.Cast(Of UltraGridRow))
            ' The expected barcode text is built from the document, the amount 950 and the
            ' configured due day in period 202106.
            Dim linea As New BancoSantaFeLinea With {.IdentificacionUsuario = 77000000 + id, .ImportePrimerVencimiento = 950D,
                                                     .FechaPrimerVencimiento = New Date(2021, 6, Brivitia.SiClub.Win.Publicos.SociosVencimientoCuota)}
            Assert.Equal({"Emision Elsa", "2021/06", linea.GetLineaParaImprimir()},
                         {fila.Cells("NombreSocio").Value.ToString(), fila.Cells("Periodo").Value.ToString(), fila.Cells("CodigoBarra").Value.ToString()})

            ' The four layouts: with borders and barcode, three per width, one with its copy, and without borders.
            Dim bordes = Ctl(Of CheckBox)(f, "chbImprimirConBordes"), barras = Ctl(Of CheckBox)(f, "chbImprimirConCodigoBarras")
            Dim formatos = Ctl(Of ComboBox)(f, "cmbFormatos")
            ' Each case gives the border flag, the barcode flag, the format index and the report
            ' name the viewer should show. EndsWith is used because the first case's name has no
            ' namespace prefix.
            For Each caso In {Tuple.Create(True, True, 0, "SociosEmisionRecibosV2Barras2.rdlc"), Tuple.Create(True, False, 0, "Brivitia.SiClub.Win.SociosEmisionRecibosLogox3.rdlc"),
                              Tuple.Create(True, False, 1, "Brivitia.SiClub.Win.SociosEmisionRecibosLogo.rdlc"), Tuple.Create(False, False, 0, "Brivitia.SiClub.Win.SociosEmisionRecibos.rdlc")}
                bordes.Checked = caso.Item1
                barras.Checked = caso.Item2
                formatos.SelectedIndex = caso.Item3
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbImprimir").PerformClick()
                Dim nombre As String = Nothing
                ' Reporte closes the viewer on every pass, so each print is checked on its own
                ' newly opened viewer.
                Dim recibo = Assert.Single(Reporte(nombre).Rows.Cast(Of DataRow))
                Assert.EndsWith(caso.Item4, nombre)
                Assert.Equal({"Emision Elsa", linea.GetLineaParaImprimir()}, {recibo("NombreSocio").ToString(), recibo("CodigoBarra").ToString()})
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SinFiltroDeSocioElUltimoReciboDeLaTandaSeImprime()
        Dim cat = Categoria("Tanda C", 960D)
        Dim id = Socio("Tanda Ines", cat)
        Ejecutar("INSERT INTO LiquidacionesCargos (PeriodoLiquidacion, IdLiquidacionCargo, IdSucursal, IdCliente, Categoria, ImporteTotal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante) " &
                 "VALUES (202107, @p0, 1, @p0, 'Tanda C', 960, 'CUOTA', 'X', 1, @p0)", id)
        Ejecutar("INSERT INTO CuentasCorrientes (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, IdCliente, IdCategoria, Fecha, ImporteTotal, Saldo) " &
                 "VALUES (1, 'CUOTA', 'X', 1, @p0, @p0, @p1, @p2, 960, 960)", id, cat, #7/1/2021#)
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("SociosEmisionRecibos")
            CType(f.Controls.Find("dtpPeriodoDesde", True)(0), DateTimePicker).Value = #7/1/2021#
            CType(f.Controls.Find("dtpPeriodoHasta", True)(0), DateTimePicker).Value = #7/1/2021#
            ' No member filter is set, so the query lists every receipt of period 202107.
            ' Assert.Single below therefore needs this member's receipt to be the only one in that
            ' period.
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            ' With borders off, the plain layout is used.
            Ctl(Of CheckBox)(f, "chbImprimirConBordes").Checked = False
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbImprimir").PerformClick()
            Dim nombre As String = Nothing
            Assert.Equal("Tanda Ines", Assert.Single(Reporte(nombre).Rows.Cast(Of DataRow))("NombreSocio").ToString())
        End Using
    End Sub

End Class

Imports System.Reflection
Imports Brivitia.CysaBex.Entidades
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The settlement's jobs as their menu rows open them (invoices, charges print, investors' earnings and payment files), over
''' a period settled with an investor's shares.
''' </summary>
<Collection("cysabex_procesos")>
Public Class InversionistasTests

    ''' <summary>Answers the screen's next file dialogs (Mono's own), one path each, in order.</summary>
    Friend Shared Function GuardarEn(ParamArray rutas() As String) As Timer
        ' The queue keeps the paths in call order, and each tick uses at most one of them, so the
        ' first dialog the screen opens gets the first path, the second gets the second, and so
        ' on.
        Dim pendientes As New Queue(Of String)(rutas)
        ' Tick runs on the UI thread, which is still pumped while a modal file dialog is open, so
        ' the 100 ms poll can reach a dialog shown from inside a button's click.
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick, Sub()
                                   ' Looks for a visible form whose runtime type is named
                                   ' DialogForm, reads its private owner field and keeps it only
                                   ' if that owner is a FileDialog; FirstOrDefault yields Nothing
                                   ' when no such dialog is showing yet.
                                   Dim dialogo = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "DialogForm" AndAlso f.Visible).
                                       Select(Function(f) f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)).OfType(Of FileDialog)().FirstOrDefault()
                                   ' The tick does nothing until a dialog appears, and does
                                   ' nothing more once every path has been used; a dialog beyond
                                   ' the given paths is left unanswered.
                                   If dialogo Is Nothing OrElse pendientes.Count = 0 Then Return
                                   ' Reads a private FileDialog field by name through reflection,
                                   ' so the two lines below depend on the names fileNameComboBox
                                   ' and openSaveButton existing in the dialog implementation.
                                   Dim campo = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogo)
                                   ' The path is dequeued before the button is pressed, so a
                                   ' dialog still visible on the next tick is not given the same
                                   ' path twice.
                                   CType(campo("fileNameComboBox"), ComboBox).Text = pendientes.Dequeue()
                                   ' Pressing the open/save button, as a user would, accepts the
                                   ' typed name and lets the screen write its file there.
                                   CType(campo("openSaveButton"), Button).PerformClick()
                               End Sub
        reloj.Start()
        ' The timer is returned already started so the caller can wrap the triggering click in
        ' Using; disposing it afterwards stops the polling.
        Return reloj
    End Function

    ''' <summary>An investor with two 22-foot shares, a Banco Macro CBU, and the period's expenses settled.</summary>
    Private Shared Function Inversor(ByVal periodo As Integer) As Cliente
        ' Share category 122 is inserted only when absent, so repeated calls and other tests reuse
        ' the same row instead of failing on a duplicate key.
        If BaseCysaBex.Consultar("SELECT * FROM CategoriasAcciones WHERE IdCategoriaAccion = 122").Rows.Count = 0 Then
            BaseCysaBex.Ejecutar("INSERT INTO CategoriasAcciones (IdCategoriaAccion, NombreCategoriaAccion, Pies, CoeficienteDistribucionExpensas) VALUES (122, 'Cama 22 pies', 22, 1)")
        End If
        ' The six hex characters from a new Guid keep the name unique across runs, so lookups by
        ' name in the tests find exactly this client.
        Dim c As Cliente = Datos.NuevoCliente("Inversor " & Guid.NewGuid().ToString("N").Substring(0, 6))
        ' The share balance of 2 matches the two shares added in the loop below.
        c.SaldoAcciones = 2
        ' The mandate date falls before every period the tests here settle, from 2033 to 2043.
        c.FechaFirmaMandato = New Date(2029, 1, 1)
        c.CBU = "2850590940090418135201"
        For i As Integer = 1 To 2
            ' Each pass creates a fresh share of category 122 and links it to the client as type
            ' T, written as the enum member's name.
            c.Acciones.Add(New AccionCliente With {.IdAccion = Datos.NuevaAccion(122).IdAccion, .Tipo = AccionCliente.TipoCliente.T.ToString})
        Next
        ' The client has to be inserted before settling, so its shares and charges exist when the
        ' period is settled.
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(c)
        Dim liquidaciones As New Brivitia.CysaBex.Cliente.Liquidaciones()
        ' GetNuevaLiquidacion builds the period's new expenses settlement table, and
        ' GrabarLiquidacionYCargos saves it with the same 500 of expenses and 3000 collected,
        ' producing the charges the earnings are drawn from.
        Dim nueva As DataTable = liquidaciones.GetNuevaLiquidacion(periodo, Liquidacion.TipoLiquidacion.Expensas, 500D, False)
        liquidaciones.GrabarLiquidacionYCargos(periodo, nueva, 500D, 3000D, 0D, 0D, Liquidacion.TipoLiquidacion.Expensas)
        Return c
    End Function

    ''' <summary>
    ''' Settles a period, saves the investors' earnings directly through Liquidaciones, then runs
    ''' the payments screen, which saves two files through two dialogs; the checks are on the
    ''' investor's line in each file.
    ''' </summary>
    <Fact>
    Public Sub LosPagosAInversionistasEscribenLosArchivosDelMacroDesdeLaPantalla()
        Const periodo As Integer = 203301
        Dim c = Inversor(periodo)
        Dim liquidaciones As New Brivitia.CysaBex.Cliente.Liquidaciones()
        ' GetLiquidacionParaInversionistas gives one row per investor share entry, and
        ' GetPagoInversionistaPorAccion gives the liquid per share for each share length, keyed by
        ' Pies.
        Dim detalle As DataTable = liquidaciones.GetLiquidacionParaInversionistas(periodo, False)
        Dim pagos = liquidaciones.GetPagoInversionistaPorAccion(periodo, False, detalle)
        For Each r As DataRow In detalle.Rows
            ' Each row's total is its share count times the liquid per share of its length; with
            ' two 22-foot shares and a liquid per share of 100, the row gets 200. Select(...)(0)
            ' throws if no payment row has that length.
            r("ImporteTotalInversionista") = CDec(r("CantAcciones")) * CDec(pagos.Datos.Select("Pies = " & CDec(r("LargoAccion")))(0)("LiquidoPorAccion"))
        Next
        ' The earnings saved here are what the payments screen lists for the period.
        liquidaciones.GrabarGananciasAInversionistas(periodo, detalle, pagos.Datos, Brivitia.Entidades.Entidad.MetodoGrabacion.Automatica, "GenerarGananciasAInversionistas")
        ' Two empty temporary files; the first receives the beneficiaries and the second the
        ' payment orders, which is what the checks below expect of them.
        Dim bnf = Path.GetTempFileName(), opg = Path.GetTempFileName()

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("GenerarPagosAInversionistas")
            ' Period 203301 is entered as the first day of January 2033.
            Ctl(Of DateTimePicker)(pantalla, "dtpPeriodo").Value = New Date(2033, 1, 1)
            ' Consulting first loads the period's clients and payments, which the two check boxes
            ' then select.
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Ctl(Of CheckBox)(pantalla, "chbTodosClientes").Checked = True
            Ctl(Of CheckBox)(pantalla, "chbTodosPagos").Checked = True
            ' GuardarEn has to be running before the click, because the save dialogs open modally
            ' inside it and only the timer can answer them.
            Using GuardarEn(bnf, opg)
                Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbGenerar").PerformClick()
            End Using
        End Using

        ' Assert.Single fails if the unique client name is on none or on several lines of the
        ' beneficiary file.
        Dim beneficiario = Assert.Single(File.ReadAllLines(bnf).Where(Function(l) l.Contains(c.NombreCliente)))
        ' The beneficiary file has fixed-width records, so the line's length is checked along with
        ' the account number at its end.
        Assert.Equal(222, beneficiario.Length)
        Assert.EndsWith("2850590940090418135201", beneficiario)
        ' The payment order line is found by the client's account number, since the order records
        ' are matched on that value.
        Dim orden = Assert.Single(File.ReadAllLines(opg).Where(Function(l) l.Contains("2850590940090418135201")))
        Assert.Equal(141, orden.Length)
    End Sub

    ''' <summary>
    ''' Only clients with investor charges in the period are offered as beneficiaries; sinCargos is
    ''' inserted with no shares and no settlement, so it has no charges.
    ''' </summary>
    <Fact>
    Public Sub LosBeneficiariosDeLosPagosAInversionistasSonLosClientesConCargosDeInversionistaDelPeriodo()
        ' Each test uses its own period so the settlements and charges of one test never show up
        ' in another.
        Const periodo As Integer = 204301
        Dim c = Inversor(periodo)
        Dim sinCargos As Cliente = Datos.NuevoCliente("Sin cargos " & Guid.NewGuid().ToString("N").Substring(0, 6))
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(sinCargos)

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("GenerarPagosAInversionistas")
            Ctl(Of DateTimePicker)(pantalla, "dtpPeriodo").Value = New Date(2043, 1, 1)
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            ' The grid's DataSource is the DataTable filled by the consult, and the checks run
            ' DataTable.Select filters over it.
            Dim beneficiarios = DirectCast(Ctl(Of UltraGrid)(pantalla, "ugdClientes").DataSource, DataTable)
            Assert.Single(beneficiarios.Select("NombreCliente = '" & c.NombreCliente & "'"))
            Assert.Empty(beneficiarios.Select("NombreCliente = '" & sinCargos.NombreCliente & "'"))
        End Using
    End Sub

    ''' <summary>
    ''' Earnings generated from the screen: after the invoices and earnings run, the investor's rows
    ''' add up to exactly two shares' worth of the period's liquid.
    ''' </summary>
    <Fact>
    Public Sub LasGananciasDeInversionistasSeGeneranDesdeLaPantalla()
        Const periodo As Integer = 203401
        Dim c = Inversor(periodo)
        Dim liquidaciones As New Brivitia.CysaBex.Cliente.Liquidaciones()
        ' GenerarGanancias writes the period's charge invoices first, then runs the earnings
        ' screen and returns the messages it showed.
        Assert.Contains(GenerarGanancias(periodo), Function(t) t.Contains("GANANCIAS se Realiz"))

        Dim detalle = liquidaciones.GetLiquidacionParaInversionistas(periodo, False)
        Dim ganancias = detalle.Select("IdCliente = " & c.IdCliente)
        ' The period's liquid (3000 collected - 500 of operating expenses) shared per 22-foot share, two of them the investor's.
        Dim porAccion = CDec(liquidaciones.GetPagoInversionistaPorAccion(periodo, False, detalle).Datos.Select("Pies = 22")(0)("LiquidoPorAccion"))
        ' A zero liquid per share would make the equality below hold trivially, so this check is
        ' made first.
        Assert.True(porAccion > 0D)
        ' With a liquid per share of 100, the investor's rows must add up to 200 for the two
        ' shares.
        Assert.Equal(2 * porAccion, ganancias.Sum(Function(r) CDec(r("ImporteTotalInversionista"))))
        ' Every earnings row of the investor has to carry the LIQUIDO voucher type.
        Assert.All(ganancias, Sub(r) Assert.Equal("LIQUIDO", r("IdTipoComprobanteInversionista").ToString()))
    End Sub

    <Fact>
    Public Sub LasFacturasDeCargosSeGeneranDesdeLaPantalla()
        Const periodo As Integer = 203501
        ' Only the settlement matters here, so the returned client is not kept.
        Inversor(periodo)

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("GenerarFacturasDeCargos")
            Ctl(Of DateTimePicker)(pantalla, "dtpPeriodo").Value = New Date(2035, 1, 1)
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            ' The net total typed in matches the 500 of expenses the settlement was saved with.
            Ctl(Of TextBox)(pantalla, "txtTotalGastosNeto210").Text = "500"
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbGenerarFacturas").PerformClick()
            ' DoEvents lets the screen finish the work its click queued, including showing its
            ' result message, before the messages are read.
            Application.DoEvents()
            Assert.Contains(mensajes.Textos, Function(t) t.Contains("FACTURAS se Realiz"))
        End Using

        ' The period's expenses are marked invoiced today.
        Dim liquidaciones As New Brivitia.CysaBex.Cliente.Liquidaciones()
        ' Only the date part is compared, so the time at which the invoices were marked does not
        ' matter.
        Assert.Equal(Today, liquidaciones.GetUno(periodo).FechaFacturadoExpensas.Date)
    End Sub

    <Fact>
    Public Sub LasFacturasDeCargosDelUltimoPeriodoLiquidadoSeGeneranDesdeLaPantallaDeHistoricos()
        Const periodo As Integer = 203601
        Inversor(periodo)

        ' Same flow as the invoices test, but through the historic screen, run on the last period
        ' settled.
        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("GenerarFacturasDeCargosHistoricos")
            Ctl(Of DateTimePicker)(pantalla, "dtpPeriodo").Value = New Date(2036, 1, 1)
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Ctl(Of TextBox)(pantalla, "txtTotalGastosNeto210").Text = "500"
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbGenerarFacturas").PerformClick()
            Application.DoEvents()
            Assert.Contains(mensajes.Textos, Function(t) t.Contains("FACTURAS se Realiz"))
        End Using

        Assert.Equal(Today, New Brivitia.CysaBex.Cliente.Liquidaciones().GetUno(periodo).FechaFacturadoExpensas.Date)
    End Sub

    <Fact>
    Public Sub LosCargosDelPeriodoSeMuestranEnElVisorDeReportes()
        Const periodo As Integer = 203701
        Dim c = Inversor(periodo)

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("ImpresionCargos")
            Ctl(Of DateTimePicker)(pantalla, "dtpPeriodo").Value = New Date(2037, 1, 1)
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbImpresion").PerformClick()
            Application.DoEvents()

            ' Last() takes the most recently opened report viewer, which is the one the print
            ' button opened.
            Dim visor = Application.OpenForms.OfType(Of Brivitia.Win.VisorReportes)().Last()
            ' The DataTable is taken from the viewer before it is closed, and the checks use that
            ' reference.
            Dim datos = DirectCast(visor.rvReporte.LocalReport.DataSources(0).Value, DataTable)
            visor.Close()
            Assert.Equal("Brivitia.CysaBex.Win.Cargos.rdlc", visor.rvReporte.LocalReport.ReportEmbeddedResource)
            ' The investor appears once among the printed charges, matched by IdCliente.
            Assert.Single(datos.Select("IdCliente = " & c.IdCliente))
        End Using
    End Sub

    ''' <summary>
    ''' A purchase (FACTPROV A 1-numero) of shed 2's maintenance, shared out over the shed's held racks, of which 600 is settled
    ''' by rack in the period (EliminarLiquidacion of the rules returned undoes it).
    ''' </summary>
    Private Shared Function LiquidarCompraDeLaNave2(ByVal numero As Long, ByVal periodo As Integer) As Brivitia.CysaBex.Reglas.ComprasLiquidacion
        ' The shed 2 fixtures are inserted together and only when the NAVE2 area is missing, so
        ' later calls assume the other rows are already there.
        If BaseCysaBex.Consultar("SELECT * FROM AreasComunes WHERE IdAreaComun = 'NAVE2'").Rows.Count = 0 Then
            BaseCysaBex.Ejecutar("INSERT INTO Naves (IdNave, CodigoNave, NombreNave) VALUES (2, 'N2', 'Nave 2')")
            BaseCysaBex.Ejecutar("INSERT INTO AreasComunes (IdAreaComun, NombreAreaComun, IdNave, Nave) VALUES ('NAVE2', 'Nave 2', 2, 1)")
            BaseCysaBex.Ejecutar("INSERT INTO CategoriasCamas (IdCategoriaCama, NombreCategoriaCama, NombreCategoria, ImporteAlquiler, Color, Largo, TasaMunicipal) VALUES (2, 'Nave 2', 'Nave 2', 0, 0, 7, 1)")
            BaseCysaBex.Ejecutar("INSERT INTO Proveedores (IdProveedor, NombreProveedor, TipoDocProveedor, NroDocProveedor) VALUES (2, 'Mantenimiento SRL', 'CUIT', 30222222220)")
            BaseCysaBex.Ejecutar("INSERT INTO RubrosConceptos (IdRubroConcepto, NombreRubroConcepto) VALUES (1, 'Mantenimiento')")
            BaseCysaBex.Ejecutar("INSERT INTO Conceptos (IdConcepto, IdRubroConcepto, NombreConcepto, GrupoGastos) VALUES (6, 1, 'Pintura', 'A')")
        End If
        ' Purchase header with a net of 900 at 21 percent tax, so the total is 900 + 189 = 1089;
        ' numero makes each purchase's key distinct.
        BaseCysaBex.Ejecutar("INSERT INTO Compras (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, IdProveedor, Fecha, Neto210, ImporteTotal) VALUES (1, 'FACTPROV', 'A', 1, @p0, 2, @p1, 900, 1089)", numero, Today)
        ' One product line of concept 6 for the whole 900, with nothing applied yet and all 900
        ' still outstanding.
        BaseCysaBex.Ejecutar("INSERT INTO ComprasProductos (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, IdProveedor, Orden, IdConcepto, Importe, Alicuota," &
                             " MontoAplicado, MontoSaldo) VALUES (1, 'FACTPROV', 'A', 1, @p0, 2, 1, 6, 900, 21, 0, 900)", numero)
        ' All 900 of the purchase is distributed to the NAVE2 common area.
        BaseCysaBex.Ejecutar("INSERT INTO ComprasDistribucionExpensas (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, IdProveedor, IdAreaComun, Importe)" &
                             " VALUES (1, 'FACTPROV', 'A', 1, @p0, 2, 'NAVE2', 900)", numero)
        Dim compras As New Brivitia.CysaBex.Reglas.ComprasLiquidacion()
        compras.GrabaMovimientosLiquidaciones(New List(Of ComprasLiquidacion) From {Datos.ParteDeCompra(numero, 2, 6, 600D)})
        ' The period's movements, including the part just recorded, are read back and saved as the
        ' period's settlement.
        compras.GuardarLiquidacion(compras.GetMovimientosLiquidacion(periodo, Nothing), periodo, Nothing)
        ' The rules instance is returned so the caller can undo the settlement with
        ' EliminarLiquidacion.
        Return compras
    End Function

    <Fact>
    Public Sub LasExpensasDeLaNaveSeMuestranEnElVisorDeReportes()
        Const periodo As Integer = 203801
        ' The rack belongs to shed 2 and its holder is the client expected among the printed
        ' expenses.
        Dim cama As Cama = Datos.NuevaCama("N2", 2, 2)
        Dim titular As Cliente = Datos.NuevoTitular("Expensas " & Guid.NewGuid().ToString("N").Substring(0, 6), cama)
        ' Purchase number 88 is kept apart from the 89 used in the owners' test, so the two
        ' purchases never collide.
        Dim compras = LiquidarCompraDeLaNave2(88, periodo)
        ' The settlement is undone in Finally, so it is removed even when an assertion fails.
        Try
            Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("ImpresionDeExpensas")
                Ctl(Of DateTimePicker)(pantalla, "dtpPeriodo").Value = New Date(2038, 1, 1)
                ' Selecting NAVE2 limits the consult to the shed whose purchase was settled.
                Ctl(Of ComboBox)(pantalla, "cmbAreaComun").SelectedValue = "NAVE2"
                Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
                Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbImpresion").PerformClick()
                Application.DoEvents()
                ' The print produced no message box, so no warning or error was raised before the
                ' viewer opened.
                Assert.Empty(mensajes.Textos)

                Dim visor = Application.OpenForms.OfType(Of Brivitia.Win.VisorReportes)().Last()
                Dim datos = DirectCast(visor.rvReporte.LocalReport.DataSources(0).Value, DataTable)
                visor.Close()
                ' The rack's holder shows up once in the report data.
                Assert.Single(datos.Select("IdCliente = " & titular.IdCliente))
            End Using
        Finally
            compras.EliminarLiquidacion(periodo, Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub LasGananciasDePropietariosListanElCargoDelPropietarioDeLaCamaYSeGeneranDesdeLaPantalla()
        Const periodo As Integer = 203901
        ' Group 39 is created only the first time, so repeated runs reuse it.
        If BaseCysaBex.Consultar("SELECT * FROM GruposCamas WHERE IdGrupoCama = 39").Rows.Count = 0 Then
            BaseCysaBex.Ejecutar("INSERT INTO GruposCamas (IdGrupoCama, NombreGrupoCama) VALUES (39, 'Grupo de propietarios')")
        End If
        ' Two racks of shed 2 in the group, used in charges, each held by its owner, who gets its charge in the settlement of the shed's purchase by rack.
        Dim camaDelGrupo = Function()
                               ' Each call creates a new shed 2 rack, marks it as used in charges,
                               ' moves it to group 39 and saves it with Camas.Actualizar.
                               Dim c As Cama = Datos.NuevaCama("GP", 2, 2)
                               c.SeUtilizaEnCargos = True
                               c.GrupoCama.IdGrupoCama = 39
                               Call New Brivitia.CysaBex.Cliente.Camas().Actualizar(c)
                               Return c
                           End Function
        Dim cama As Cama = camaDelGrupo()
        Dim propietario As Cliente = Datos.NuevoTitular("Propietario " & Guid.NewGuid().ToString("N").Substring(0, 6), cama)
        ' The second owner's rack gives the group its two racks, which is the divisor behind the
        ' 425.
        Datos.NuevoTitular("Propietario " & Guid.NewGuid().ToString("N").Substring(0, 6), camaDelGrupo())
        Dim compras = LiquidarCompraDeLaNave2(89, periodo)
        ' What the writers that the repository lacks would write: the group's rent of 1000 in the owner's charge, and 300 of the
        ' purchase (net 900) left pending, of which the purchase's split gives the group 450: 300 * 450 / 900 = 150.
        BaseCysaBex.Ejecutar("UPDATE Cargos SET IdGrupoCama = 39, ImporteAlquiler = 1000 WHERE PeriodoLiquidacion = @p0 AND IdCliente = @p1", periodo, propietario.IdCliente)
        ' Records the further 300 of the purchase, as described above.
        compras.GrabaMovimientosLiquidaciones(New List(Of ComprasLiquidacion) From {Datos.ParteDeCompra(89, 2, 6, 300D)})
        ' The purchase's split gives group 39 450 of the 900 net.
        BaseCysaBex.Ejecutar("INSERT INTO ComprasDistribucionPorGrupo (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, IdProveedor, IdGrupoCama, Importe)" &
                             " VALUES (1, 'FACTPROV', 'A', 1, 89, 2, 39, 450)")
        Try
            Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("GenerarGananciasPropietarios")
                Ctl(Of DateTimePicker)(pantalla, "dtpPeriodo").Value = New Date(2039, 1, 1)
                Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
                Dim filas = DirectCast(Ctl(Of UltraGrid)(pantalla, "ugDetalle").DataSource, DataTable).Select("IdCliente = " & propietario.IdCliente)
                ' Assert.Single also confirms the owner has exactly one row, on its own rack.
                Assert.Equal(cama.CodigoCama, Assert.Single(filas)("CodigoCama").ToString())
                Assert.Equal("Grupo de propietarios", filas(0)("NombreGrupoCama").ToString())
                ' (1000 - 150) over the group's two racks.
                Assert.Equal(425D, CDec(filas(0)("ImporteDistribuir")))

                ' Generation runs on the detail the consult above just loaded.
                Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbGenerarGanancias").PerformClick()
                Application.DoEvents()
                Assert.Contains(mensajes.Textos, Function(t) t.Contains("GANANCIAS se Realiz"))
            End Using
            ' Each owner is credited its share by a voucher of the earnings' kind in the current account.
            Dim ganancia = Assert.Single(BaseCysaBex.Consultar("SELECT * FROM CuentasCorrientes WHERE IdCliente = " & propietario.IdCliente & " AND IdTipoComprobante = 'LIQUIDO'").Rows.Cast(Of DataRow)())
            ' The credit is stored with a negative sign, so the 425 appears as -425.
            Assert.Equal(-425D, CDec(ganancia("ImporteTotal")))
            ' Generating the earnings stamps the period's earnings payment date with today.
            Assert.Equal(Today, New Brivitia.CysaBex.Cliente.Liquidaciones().GetUno(periodo).FechaPagoGanancias.Date)
        Finally
            compras.EliminarLiquidacion(periodo, Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub LaLiquidacionDeExpensasPorCamaSeGeneraYSeEliminaDesdeLaPantalla()
        ' A new record under a unique name gives the per-rack settlement something new to settle.
        BaseProcesos.NuevaEmbarcacion("Por cama " & Guid.NewGuid().ToString("N").Substring(0, 6))
        Dim liquidaciones As New Brivitia.CysaBex.Cliente.Liquidaciones()
        ' The latest settled period before the screen runs, used to check both the generation and
        ' its undoing.
        Dim anterior = liquidaciones.GetUltimoPeriodoLiquidacion(Nothing)

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("GeneracionLiquidacionPorCama")
            ' The picker's default date becomes the period as a yyyyMM integer; March 2034 becomes
            ' 203403.
            Dim periodo = Integer.Parse(Ctl(Of DateTimePicker)(pantalla, "dtpPeriodo").Value.ToString("yyyyMM"))
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbGeneracion").PerformClick()
            Application.DoEvents()
            ' The generation makes the picker's period the latest one settled, and that period is
            ' later than the previous latest.
            Assert.Equal(periodo, liquidaciones.GetUltimoPeriodoLiquidacion(Nothing))
            Assert.True(periodo > anterior)

            ' Switching to the settled view and consulting again loads the period just generated,
            ' which is what the delete button acts on.
            Ctl(Of RadioButton)(pantalla, "rbLiquidado").Checked = True
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbEliminarLiquidacion").PerformClick()
            Application.DoEvents()
            Assert.Contains(mensajes.Textos, Function(t) t.Contains("eliminación se realizó"))
        End Using
        ' After the delete, the latest settled period is once again the one from before the test.
        Assert.Equal(anterior, liquidaciones.GetUltimoPeriodoLiquidacion(Nothing))
    End Sub

    <Fact>
    Public Sub LaLiquidacionPorCamaVistaNoSeEliminaTrasVolverASinLiquidarSinConsultar()
        BaseProcesos.NuevaEmbarcacion("Por cama " & Guid.NewGuid().ToString("N").Substring(0, 6))
        Dim liquidaciones As New Brivitia.CysaBex.Cliente.Liquidaciones()
        Dim periodo As Integer

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("GeneracionLiquidacionPorCama")
            ' The period is read before anything is pressed so the check and the cleanup below can
            ' use it.
            periodo = Integer.Parse(Ctl(Of DateTimePicker)(pantalla, "dtpPeriodo").Value.ToString("yyyyMM"))
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbGeneracion").PerformClick()
            Ctl(Of RadioButton)(pantalla, "rbLiquidado").Checked = True
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            ' Back to the unsettled view without consulting it: the picker now holds the following month. Mono's PerformClick
            ' does not look at Enabled, so the press is made only as a user can make it.
            Ctl(Of RadioButton)(pantalla, "rbSinLiquidar").Checked = True
            ' The button's Enabled state stands for what a user could press; it is clicked only
            ' when enabled.
            Dim eliminar = Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbEliminarLiquidacion")
            If eliminar.Enabled Then eliminar.PerformClick()
            Application.DoEvents()
            Assert.DoesNotContain(mensajes.Textos, Function(t) t.Contains("eliminación se realizó"))
        End Using
        ' The settlement seen in the settled view is still the latest one, so it was not deleted.
        Assert.Equal(periodo, liquidaciones.GetUltimoPeriodoLiquidacion(Nothing))
        ' The screen left the settlement in place, so the test removes it through the rules class
        ' to leave later tests a clean latest period.
        Call New Brivitia.CysaBex.Reglas.ComprasLiquidacion().EliminarLiquidacion(periodo, Nothing)
    End Sub

    ''' <summary>The period's invoices of charges, then its earnings generated from their screen as its menu row opens it; the messages shown.</summary>
    Private Shared Function GenerarGanancias(ByVal periodo As Integer) As List(Of String)
        Dim liquidaciones As New Brivitia.CysaBex.Cliente.Liquidaciones()
        ' The charges are invoiced with every amount at zero, using the period's rows from
        ' GetLiquidacionParaFacturar, before the earnings screen is opened.
        liquidaciones.GrabarFacturasDeCargos(periodo, 0D, 0D, 0D, 0D, 0D, 0D, 0D, liquidaciones.GetLiquidacionParaFacturar(periodo),
                                             Brivitia.Entidades.Entidad.MetodoGrabacion.Facturar, "GenerarFacturasDeCargos")
        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("GenerarGananciasAInversionistas")
            ' Integer division and Mod split the period into year and month; 203401 gives 2034 and
            ' 1, so the picker is set to 1 January 2034.
            Ctl(Of DateTimePicker)(pantalla, "dtpPeriodo").Value = New Date(periodo \ 100, periodo Mod 100, 1)
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbGenerarGanancias").PerformClick()
            Application.DoEvents()
            ' The messages are taken inside the Using block, before the screen and the message
            ' capture are disposed.
            Return mensajes.Textos
        End Using
    End Function

    ''' <summary>
    ''' From a new install: the client record offers a client of the shipped category its mandate date, and such a client with a
    ''' share of the shipped share category earns its part of the period's liquid from the earnings screen, by a LIQUIDO voucher.
    ''' </summary>
    <Fact>
    Public Sub UnSocioConMandatoYUnaAccionDeLaCategoriaEnviadaCobraSusGananciasDesdeLaPantalla()
        Const periodo As Integer = 204001
        Dim mandato As Boolean
        ' The new-client form is opened from the client list, the way its menu row opens it.
        Using mensajes As New Mensajes(), abm = Abrir(Of Form)("ClientesABM")
            ' The handler is registered before the New button is pressed, so it runs on the detail
            ' form that press opens; it picks category 1 and records whether the mandate date
            ' picker is shown.
            AlAbrir(Of Brivitia.CysaBex.Win.ClientesDetalle)(Sub(det)
                                                                 Ctl(Of ComboBox)(det, "cmbCategorias").SelectedValue = 1
                                                                 mandato = Ctl(Of Control)(det, "dtpFechaFirmaMandato").Visible
                                                             End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
        End Using
        Assert.True(mandato)
        Dim c As Cliente = Datos.NuevoCliente("Socio " & Guid.NewGuid().ToString("N").Substring(0, 6))
        ' The mandate date comes before the period settled below.
        c.FechaFirmaMandato = New Date(2039, 12, 1)
        ' NuevaAccion with no argument makes a share of the default category instead of the 122
        ' used by Inversor.
        c.Acciones.Add(New AccionCliente With {.IdAccion = Datos.NuevaAccion().IdAccion, .Tipo = AccionCliente.TipoCliente.T.ToString})
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(c)
        Dim liquidaciones As New Brivitia.CysaBex.Cliente.Liquidaciones()
        ' The settlement has zero expenses and 3000 collected, so the liquid shared out is the
        ' whole 3000.
        liquidaciones.GrabarLiquidacionYCargos(periodo, liquidaciones.GetNuevaLiquidacion(periodo, Liquidacion.TipoLiquidacion.Expensas, 0D, False), 0D, 3000D, 0D, 0D,
                                               Liquidacion.TipoLiquidacion.Expensas)
        GenerarGanancias(periodo)
        Dim ganancia = Assert.Single(BaseCysaBex.Consultar("SELECT * FROM CuentasCorrientes WHERE IdCliente = " & c.IdCliente & " AND IdTipoComprobante = 'LIQUIDO'").Rows.Cast(Of DataRow)())
        ' A negative total means the investor was credited, the same sign the owners' earnings
        ' carry.
        Assert.True(CDec(ganancia("ImporteTotal")) < 0D)
    End Sub

End Class

''' <summary>
''' The period settlement of charges as its menu row opens it (GeneracionLiquidacion): generated over an investor's held boat and deleted.
''' </summary>
<Collection("cysabex_procesos")>
Public Class LiquidacionTests

    ''' <summary>
    ''' Builds its own investor and boat so the charges can be counted by client id. The period is
    ''' whatever the screen's picker shows on opening, so every check compares against that value
    ''' and not a fixed month. The last settled period read before the run must come back once the
    ''' generated settlement is deleted.
    ''' </summary>
    <Fact>
    Public Sub LaLiquidacionDelPeriodoSeGeneraYSeEliminaDesdeLaPantalla()
        ' An investor (two shares of the shipped category, one left over its boat, and a mandate date) holding a boat of the shipped
        ' category with a length surcharge.
        Dim cliente = Datos.NuevoCliente("Liquidacion " & Guid.NewGuid().ToString("N").Substring(0, 6))
        ' A mandate date and two shares on a single boat; with this setup the test later expects
        ' exactly two Cargos rows for this client in the period.
        cliente.FechaFirmaMandato = Today
        For i As Integer = 1 To 2
            ' Each pass creates a new share through the fixture helper, so the two shares never
            ' repeat one from another test of the shared collection.
            cliente.Acciones.Add(New Brivitia.CysaBex.Entidades.AccionCliente With {.IdAccion = Datos.NuevaAccion().IdAccion,
                                                                                  .Tipo = Brivitia.CysaBex.Entidades.AccionCliente.TipoCliente.T.ToString})
        Next
        ' Inserting the client first gives it the IdCliente that the Cargos queries below filter
        ' on.
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(cliente)
        Dim emb = Datos.NuevaEmbarcacion("Barco de " & cliente.NombreCliente, cliente, Datos.NuevaCama("L"))
        ' The length surcharge is set before the insert so it is saved with the boat.
        emb.ImporteAdicionalEslora = 100D
        Call New Brivitia.CysaBex.Cliente.Embarcaciones().Insertar(emb)
        Dim liquidaciones As New Brivitia.CysaBex.Cliente.Liquidaciones()
        ' Last settled period before the run, with Nothing passed as everywhere in these tests;
        ' the final assertion expects this same value after the delete.
        Dim anterior = liquidaciones.GetUltimoPeriodoLiquidacion(Nothing)

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("GeneracionLiquidacion")
            ' The picker's date, formatted as yyyyMM and parsed, gives the period as year times
            ' 100 plus month, the form PeriodoLiquidacion is queried with.
            Dim periodo = Integer.Parse(Ctl(Of DateTimePicker)(pantalla, "dtpPeriodo").Value.ToString("yyyyMM"))
            ' The amounts are typed as text, as a user would, before the consult that loads the
            ' period.
            Ctl(Of TextBox)(pantalla, "txtTotalGastosOperativos").Text = "1000"
            Ctl(Of TextBox)(pantalla, "txtPagoAdicionalPorAccion").Text = "10"
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbGenerarLiquidacion").PerformClick()
            Application.DoEvents()
            ' The whole message list must be exactly the success text, so any warning raised while
            ' consulting or generating fails the test.
            Assert.Equal({"La Generación se Realizó con EXITO!!"}, mensajes.Textos)
            Assert.Equal(periodo, liquidaciones.GetUltimoPeriodoLiquidacion(Nothing))
            Assert.Equal(2, BaseCysaBex.Consultar("SELECT * FROM Cargos WHERE PeriodoLiquidacion = " & periodo & " AND IdCliente = " & cliente.IdCliente).Rows.Count)

            ' Switching to the settled view and consulting again loads the period just generated,
            ' which the delete button then acts on.
            Ctl(Of RadioButton)(pantalla, "rbLiquidado").Checked = True
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbEliminarLiquidacion").PerformClick()
            Application.DoEvents()
            Assert.Equal("La eliminación se realizó con éxito!!", mensajes.Textos.Last())
            ' The settled period's grids load with only the not-yet-invoiced warning before the delete is confirmed.
            Assert.Equal(4, mensajes.Textos.Count)
            ' Index 1 is the second of the four messages; the warning is pinned there, after the
            ' first message and before the success text that closes the list.
            Assert.StartsWith("ATENCION: Debe Generarse la Facturacion", mensajes.Textos(1))
            ' The check covers every Cargos row of the period, not only this client's, so the
            ' delete must clear the whole period.
            Assert.Empty(BaseCysaBex.Consultar("SELECT * FROM Cargos WHERE PeriodoLiquidacion = " & periodo).Rows)
        End Using
        ' The last settled period is back to the one read before the settlement was generated.
        Assert.Equal(anterior, liquidaciones.GetUltimoPeriodoLiquidacion(Nothing))
    End Sub

    ''' <summary>
    ''' A settlement whose charges were already invoiced must survive the screen's delete: the
    ''' period has to stay the last settled one.
    ''' </summary>
    <Fact>
    Public Sub UnaLiquidacionYaFacturadaNoSeEliminaDesdeLaPantalla()
        Dim liquidaciones As New Brivitia.CysaBex.Cliente.Liquidaciones()

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("GeneracionLiquidacion")
            Dim periodo = Integer.Parse(Ctl(Of DateTimePicker)(pantalla, "dtpPeriodo").Value.ToString("yyyyMM"))
            Ctl(Of TextBox)(pantalla, "txtTotalGastosOperativos").Text = "1000"
            Ctl(Of TextBox)(pantalla, "txtPagoAdicionalPorAccion").Text = "10"
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbGenerarLiquidacion").PerformClick()
            Application.DoEvents()
            Assert.Equal(periodo, liquidaciones.GetUltimoPeriodoLiquidacion(Nothing))
            ' The period is invoiced through the rules layer, with all amounts zero and the
            ' Facturar method under the job name, without opening the invoicing screen.
            liquidaciones.GrabarFacturasDeCargos(periodo, 0D, 0D, 0D, 0D, 0D, 0D, 0D, liquidaciones.GetLiquidacionParaFacturar(periodo),
                                                 Brivitia.Entidades.Entidad.MetodoGrabacion.Facturar, "GenerarFacturasDeCargos")
            ' The Finally removes the invoices first and then the settlement with its charges, so
            ' a failed assertion still leaves no invoiced period for the other tests of the
            ' collection.
            Try
                Ctl(Of RadioButton)(pantalla, "rbLiquidado").Checked = True
                Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
                ' Mono's PerformClick does not look at Enabled, so the press is made only as a user can make it.
                Dim eliminar = Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbEliminarLiquidacion")
                ' With the button disabled nothing is pressed, and the assertion below holds
                ' because the period is still settled.
                If eliminar.Enabled Then eliminar.PerformClick()
                Application.DoEvents()
                Assert.Equal(periodo, liquidaciones.GetUltimoPeriodoLiquidacion(Nothing))
            Finally
                liquidaciones.EliminarFacturasDeCargos(periodo, Brivitia.Entidades.Entidad.MetodoGrabacion.Manual, "GenerarFacturasDeCargos")
                liquidaciones.EliminarLiquidacionYCargos(periodo, Nothing)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Turns on the parameter for separate rent and expenses only for this test; the Finally sets
    ''' it back to False so the other tests of the collection run with it off.
    ''' </summary>
    <Fact>
    Public Sub LaFotoDesmarcadaDeLasExpensasQuedaDesmarcadaAlConsultar()
        EmbarcacionConCargo("Foto " & Guid.NewGuid().ToString("N").Substring(0, 6))
        Dim separado = Brivitia.CysaBex.Entidades.Parametro.Parametros.CARGOSLIQUIDAALQUILEREXPENSASSEPARADO.ToString()
        BaseProcesos.Parametro(separado, "True")
        Try
            Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("GeneracionLiquidacion")
                ' The Expensas type and the unticked photo box are both set before the consult, so
                ' it runs with these settings.
                Ctl(Of ComboBox)(pantalla, "cmbTipo").SelectedValue = Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion.Expensas
                Dim foto = Ctl(Of CheckBox)(pantalla, "chbTomaFoto")
                foto.Checked = False
                Ctl(Of TextBox)(pantalla, "txtTotalGastosOperativos").Text = "1000"
                Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
                ' The grid must have rows, which shows the consult really loaded the period, and
                ' the photo box must still be unticked afterwards.
                Assert.NotEmpty(Ctl(Of Infragistics.Win.UltraWinGrid.UltraGrid)(pantalla, "ugDetalle").Rows)
                Assert.False(foto.Checked)
            End Using
        Finally
            BaseProcesos.Parametro(separado, "False")
        End Try
    End Sub

    <Fact>
    Public Sub LaCuartaSolapaSeExportaConSusEmbarcacionesDeClientes()
        Dim emb = EmbarcacionConCargo("Solapa " & Guid.NewGuid().ToString("N").Substring(0, 6))
        ' A fixed temp file name, deleted first so a file left by an earlier run cannot satisfy
        ' the check.
        Dim archivo = Path.Combine(Path.GetTempPath(), "cysabex_liquidacion_solapa4.xls")
        File.Delete(archivo)
        Using mensajes As New Mensajes(), pantalla = Consultada()
            ' Index 3 selects the fourth tab, the one whose grid is exported.
            Ctl(Of TabControl)(pantalla, "TabControl1").SelectedIndex = 3
            ' The helper is scoped to the single export click and supplies the path the workbook
            ' is written to.
            Using reloj = InversionistasTests.GuardarEn(archivo)
                DirectCast(Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsddExportar"), ToolStripDropDownButton).DropDownItems("tsmiAExcel").PerformClick()
            End Using
        End Using
        Using entrada = File.OpenRead(archivo)
            ' Reads the first sheet of the .xls; rows never created come back as Nothing and are
            ' skipped, and every cell's text is flattened into one sequence, so the boat name may
            ' sit in any cell.
            Dim hoja = New NPOI.HSSF.UserModel.HSSFWorkbook(entrada).GetSheetAt(0)
            Dim celdas = Enumerable.Range(0, hoja.LastRowNum + 1).Select(Function(i) hoja.GetRow(i)).Where(Function(r) r IsNot Nothing).
                SelectMany(Function(r) r.Cells.Select(Function(c) c.ToString()))
            Assert.Contains(emb.NombreEmbarcacion, celdas)
        End Using
    End Sub

    <Fact>
    Public Sub LaCuartaSolapaSeImprimeConSuGrilla()
        EmbarcacionConCargo("Impresa " & Guid.NewGuid().ToString("N").Substring(0, 6))
        Dim impresa As String = Nothing
        ' The 100 ms timer runs while the print click is in progress, so its tick can reach the
        ' preview that click opens. The tick records the printed grid's name, stops the timer and
        ' closes the preview.
        Using mensajes As New Mensajes(), pantalla = Consultada(), reloj As New Timer With {.Interval = 100}
            AddHandler reloj.Tick, Sub()
                                       Dim vista = Application.OpenForms.OfType(Of Infragistics.Win.Printing.UltraPrintPreviewDialog)().FirstOrDefault()
                                       ' Ticks before the preview exists or becomes visible do
                                       ' nothing.
                                       If vista Is Nothing OrElse Not vista.Visible Then Return
                                       reloj.Stop()
                                       impresa = DirectCast(vista.Document, Infragistics.Win.UltraWinGrid.UltraGridPrintDocument).Grid.Name
                                       vista.Close()
                                   End Sub
            reloj.Start()
            Ctl(Of TabControl)(pantalla, "TabControl1").SelectedIndex = 3
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbImprimir").PerformClick()
        End Using
        ' If no preview ever appeared, impresa is still Nothing and this check fails.
        Assert.Equal("ugEmbarcacionesClientes", impresa)
    End Sub

    ''' <summary>The screen as its menu row opens it, with the next period's charges consulted.</summary>
    Private Shared Function Consultada() As Form
        ' The caller owns the returned form and disposes it in its own Using.
        Dim pantalla = Abrir(Of Form)("GeneracionLiquidacion")
        Ctl(Of TextBox)(pantalla, "txtTotalGastosOperativos").Text = "1000"
        Ctl(Of TextBox)(pantalla, "txtPagoAdicionalPorAccion").Text = "10"
        Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
        Return pantalla
    End Function

    ''' <summary>A client with a share, holding a boat of the shipped category with a length surcharge, which the next period's charges bill.</summary>
    Private Shared Function EmbarcacionConCargo(ByVal nombre As String) As Brivitia.CysaBex.Entidades.Embarcacion
        ' The same client and boat setup as the first test but with one share, and no mandate
        ' date.
        Dim cliente = Datos.NuevoCliente(nombre)
        cliente.Acciones.Add(New Brivitia.CysaBex.Entidades.AccionCliente With {.IdAccion = Datos.NuevaAccion().IdAccion,
                                                                              .Tipo = Brivitia.CysaBex.Entidades.AccionCliente.TipoCliente.T.ToString})
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(cliente)
        Dim emb = Datos.NuevaEmbarcacion("Barco de " & nombre, cliente, Datos.NuevaCama("L"))
        emb.ImporteAdicionalEslora = 100D
        Call New Brivitia.CysaBex.Cliente.Embarcaciones().Insertar(emb)
        Return emb
    End Function

End Class

Imports Brivitia.CysaBex.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The boat record as the boat list opens it: a new boat with its holder is saved, listed and received
''' (the reception opens after saving), then withdrawn for a reason from the withdrawal screen. Its code is the one
''' after the year's highest, which the reception receives although the saved detail clears its fields.
''' </summary>
<Collection("cysabexwin_win")>
Public Class EmbarcacionesTests

    <Fact>
    Public Sub UnaEmbarcacionNuevaConSuTitularSeGrabaSeRecibeYSeRetira()
        ' Client 700 is the holder expected in the boat's holders, in the reception and in the
        ' withdrawal.
        ClienteConAccion(700, "Armador Prueba", 611)
        ' This is the year's highest code. For 2025 it gives 2025 × 10000 + 8500 = 20258500, so
        ' the new boat should get 20258501.
        Dim mayor As Long = Date.Today.Year * 10000L + 8500
        ' Boat mayor is seeded. The helper's id shows up as the code, as the reception test below
        ' shows with 9602.
        EmbarcacionEnGuarderia(mayor, "Cormoran")
        ' The code is captured from the reception and reused on the withdrawal screen.
        Dim codigoRecibido As String = Nothing
        Using mensajes As New Mensajes(), abm = Abrir(Of EmbarcacionesABM)("EmbarcacionesABM")
            AlAbrir(Of EmbarcacionesDetalle)(Sub(det)
                                                 ' The first item of each of these four combos is
                                                 ' chosen.
                                                 For Each c In {"cmbCategoriasEmbarcaciones", "cmbTipoMatricula", "cmbMarcasEmbarcaciones", "cmbModelosEmbarcaciones"}
                                                     Ctl(Of ComboBox)(det, c).SelectedIndex = 0
                                                 Next
                                                 Ctl(Of Control)(det, "txtNombre").Text = "Petrel"
                                                 Ctl(Of Control)(det, "txtEslora").Text = "6"
                                                 Ctl(Of Control)(det, "txtManga").Text = "2"
                                                 Ctl(Of Control)(det, "txtPuntal").Text = "1"
                                                 Ctl(Of Control)(det, "txtAlturaTotal").Text = "2"
                                                 Ctl(Of Control)(det, "txtAnio").Text = "2015"
                                                 Ctl(Of Control)(det, "txtColor").Text = "Blanco"
                                                 Ctl(Of Control)(det, "txtKilosEnSeco").Text = "800"
                                                 Ctl(Of Control)(det, "txtMontoAsegurado").Text = "1000"
                                                 ' The client dialog handler is registered before
                                                 ' tsbAgregarCliente, the click that opens it.
                                                 AlAbrir(Of ClientesDLG)(Sub(dlg)
                                                                             Dim nombre = Ctl(Of Brivitia.Controles.Buscador2)(dlg, "bscNombreCliente")
                                                                             nombre.Text = "Armador Prueba"
                                                                             nombre.PresionarBoton()
                                                                             Ctl(Of ComboBox)(dlg, "cmbTipo").SelectedIndex = 0
                                                                             ' The holder is marked responsible for charges.
                                                                             Ctl(Of CheckBox)(dlg, "chbResponsableCargos").Checked = True
                                                                             Ctl(Of Button)(dlg, "btnAceptar").PerformClick()
                                                                         End Sub)
                                                 Ctl(Of ToolStrip)(det, "tspMenuClientes").Items("tsbAgregarCliente").PerformClick()
                                                 ' This handler is registered before accept, because
                                                 ' the reception opens after the boat is saved.
                                                 AlAbrir(Of RecepcionDeEmbarcaciones)(Sub(rec)
                                                                                          ' The code is read from the reception, after the
                                                                                          ' saved detail has cleared its own fields.
                                                                                          codigoRecibido = Ctl(Of Control)(rec, "bscCodigoEmbarcacion").Text
                                                                                          ' The first client in the reception combo is chosen,
                                                                                          ' expected to be client 700.
                                                                                          Ctl(Of ComboBox)(rec, "cmbClientes").SelectedIndex = 0
                                                                                          Ctl(Of ToolStrip)(rec, "tstBarra").Items("tsbGrabar").PerformClick()
                                                                                      End Sub)
                                                 Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                             End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
            Dim barco = Consultar("SELECT IdEmbarcacion, CodigoEmbarcacion FROM Embarcaciones WHERE NombreEmbarcacion = 'Petrel'")
            ' The new code must be mayor + 1, e.g. 20258501.
            Assert.Equal((mayor + 1).ToString(), barco.Rows(0)("CodigoEmbarcacion").ToString())
            ' The reception must have received the same code that was saved.
            Assert.Equal(barco.Rows(0)("CodigoEmbarcacion").ToString(), codigoRecibido)
            Assert.Equal("T", Consultar("SELECT Tipo FROM EmbarcacionesClientes WHERE IdCliente = 700 AND IdEmbarcacion = " & barco.Rows(0)("IdEmbarcacion").ToString()).Rows(0)(0).ToString())
            ' The reception row must carry client 700, the holder chosen in the first combo entry.
            Assert.Equal(700L, CLng(Consultar("SELECT IdCliente FROM Recepciones WHERE IdEmbarcacion = " & barco.Rows(0)("IdEmbarcacion").ToString()).Rows(0)(0)))
            Assert.Contains("Petrel", Ctl(Of UltraGrid)(abm, "dgvDatos").Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Cells("NombreEmbarcacion").Value.ToString()))
        End Using
        ' Reason 30 is seeded so the withdrawal can pick it by value.
        Consultar("DELETE FROM MotivosRetiros WHERE IdMotivoRetiro = 30; INSERT INTO MotivosRetiros (IdMotivoRetiro, NombreMotivoRetiro) VALUES (30, 'Traslado')")
        Using mensajes As New Mensajes(), retiro = Abrir(Of RetiroDeEmbarcaciones)("RetiroDeEmbarcaciones")
            Dim codigo = Ctl(Of Brivitia.Controles.Buscador2)(retiro, "bscCodigoEmbarcacion")
            ' The code captured from the reception is what the withdrawal searches for.
            codigo.Text = codigoRecibido
            codigo.PresionarBoton()
            Ctl(Of ComboBox)(retiro, "cmbClientes").SelectedIndex = 0
            Ctl(Of ComboBox)(retiro, "cmbMotivoRetiro").SelectedValue = 30
            Ctl(Of ToolStrip)(retiro, "tstBarra").Items("tsbGrabar").PerformClick()
            ' The withdrawal is found through the boat's name, since its id is not kept in a
            ' variable.
            Dim fila = Consultar("SELECT R.IdCliente, R.IdMotivoRetiro FROM Retiros R INNER JOIN Embarcaciones E ON E.IdEmbarcacion = R.IdEmbarcacion WHERE E.NombreEmbarcacion = 'Petrel'").Rows(0)
            Assert.Equal(700L, CLng(fila("IdCliente")))
            Assert.Equal(30, CInt(fila("IdMotivoRetiro")))
        End Using
        ' Only the seeded boat with id mayor is deleted here; the new boat stays.
        Consultar("DELETE FROM Embarcaciones WHERE IdEmbarcacion = " & mayor)
    End Sub

    <Fact>
    Public Sub UnaCamaNuevaSeGrabaYUnaEmbarcacionSeGuardaEnElla()
        ' Any rack C-77 left from a run is removed so the new one can be created.
        Consultar("DELETE FROM Camas WHERE CodigoCama = 'C-77'")
        ' Boat 9701 is the one given the new rack below.
        SocioConEmbarcacion(760, "Titular Fragata", 660, 9701, "Fragata")
        Using mensajes As New Mensajes(), abm = Abrir(Of CamasABM)("CamasABM")
            AlAbrir(Of CamasDetalle)(Sub(det)
                                         Ctl(Of Control)(det, "txtCodigoCama").Text = "C-77"
                                         Ctl(Of Control)(det, "txtm3").Text = "12"
                                         Ctl(Of Control)(det, "txtLado").Text = "A"
                                         Ctl(Of Control)(det, "txtFila").Text = "1"
                                         Ctl(Of Control)(det, "txtColumna").Text = "7"
                                         Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                     End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
            Assert.Contains("Se ingreso el registro.", mensajes.Textos)
        End Using
        ' The new rack's id and ship are read after the list form is closed.
        Dim cama = Consultar("SELECT IdCama, IdNave FROM Camas WHERE CodigoCama = 'C-77'").Rows(0)
        Assert.Contains("Se actualizo el registro.", EditarEmbarcacion(9701, Sub(det)
                                                                                 Dim buscador = Ctl(Of Brivitia.Controles.Buscador2)(det, "bscCama")
                                                                                 buscador.Text = "C-77"
                                                                                 ' The search by code "C-77" assigns that rack to the
                                                                                 ' boat being edited.
                                                                                 buscador.PresionarBoton()
                                                                             End Sub))
        Dim barco = Consultar("SELECT IdCama FROM Embarcaciones WHERE IdEmbarcacion = 9701").Rows(0)
        Assert.Equal(CLng(cama("IdCama")), CLng(barco("IdCama")))
        ' No ship was typed, yet the rack is expected on ship 1.
        Assert.Equal(1, CInt(cama("IdNave")))
    End Sub

    <Fact>
    Public Sub UnaCamaSinEmbarcacionSeEditaYConservaSuAlquiler()
        ' Rack C-78 is seeded with a rent of 1000 and periods 202612 to 202712, and no boat.
        Consultar("DELETE FROM Camas WHERE CodigoCama = 'C-78'; INSERT INTO Camas (IdCama, CodigoCama, IdNave, Lado, Fila, Columna, Posicion, m3, IdCategoriaCama, Coeficiente, Estado, ImporteAlquiler, PeriodoDesdeImpAlquiler, PeriodoHastaImpAlquiler) VALUES (9780, 'C-78', 1, 'A', '1', '8', 1, 10, 1, 1, 'ALTA', 1000, 202612, 202712)")
        ' The handler only checks that the rent box opens ticked, then the edit is accepted
        ' unchanged.
        Dim mensajes = EditarCama("C-78", Sub(det) Assert.True(Ctl(Of CheckBox)(det, "chkImporteAlquiler").Checked))
        Assert.Equal({"Se actualizo el registro."}, mensajes)
        Dim cama = Consultar("SELECT ImporteAlquiler, PeriodoHastaImpAlquiler FROM Camas WHERE CodigoCama = 'C-78'").Rows(0)
        Assert.Equal(1000D, CDec(cama("ImporteAlquiler")))
        ' The end period 202712 must survive the save together with the amount.
        Assert.Equal(202712, CInt(cama("PeriodoHastaImpAlquiler")))
    End Sub

    <Fact>
    Public Sub ConCambioDeEstadoPermitidoUnaCamaSinEstadoAlAceptarlaLoPide()
        ' Rack C-79 is seeded without an Estado value.
        Consultar("DELETE FROM Camas WHERE CodigoCama = 'C-79'; INSERT INTO Camas (IdCama, CodigoCama, IdNave, Lado, Fila, Columna, Posicion, m3, IdCategoriaCama, Coeficiente) VALUES (9790, 'C-79', 1, 'A', '1', '9', 1, 10, 1, 1)")
        ' PERMITECAMBIARESTADOCAMA is set to 'True' for this test only and removed in the Finally.
        Consultar("DELETE FROM Parametros WHERE IdParametro = 'PERMITECAMBIARESTADOCAMA'; INSERT INTO Parametros (IdEmpresa, IdParametro, ValorParametro) VALUES (1, 'PERMITECAMBIARESTADOCAMA', 'True')")
        Try
            ' The state combo offers no state of the rack, so none is selected when it is accepted.
            Assert.Equal({"Estado es requerido."}, EditarCama("C-79", Sub(det) Assert.Null(Ctl(Of ComboBox)(det, "cmbEstado").SelectedValue)))
        Finally
            ' The parameter is removed even if the assertion fails.
            Consultar("DELETE FROM Parametros WHERE IdParametro = 'PERMITECAMBIARESTADOCAMA'")
        End Try
    End Sub

    <Fact>
    Public Sub UnaCamaConLosM3BorradosAlAceptarlaLosPide()
        Consultar("DELETE FROM Camas WHERE CodigoCama = 'C-81'; INSERT INTO Camas (IdCama, CodigoCama, IdNave, Lado, Fila, Columna, Posicion, m3, IdCategoriaCama, Coeficiente, Estado) VALUES (9810, 'C-81', 1, 'A', '1', '1', 1, 10, 1, 1, 'ALTA')")
        ' The m3 box is emptied before accepting.
        Dim mensajes = EditarCama("C-81", Sub(det) Ctl(Of Control)(det, "txtm3").Text = "")
        ' The messages are joined into one string, so the text is found whether it comes alone or
        ' inside a longer message.
        Assert.Contains("Debe Ingresar los M3.", String.Join("", mensajes))
    End Sub

    <Fact>
    Public Sub LaCamaSeEligeDeUnaListaDeVariasLibresConSusColumnas()
        SocioConEmbarcacion(762, "Titular Goleta", 662, 9703, "Goleta")
        ' Two free racks, L-971 and L-972, both match "L-97", so the search offers a list instead
        ' of one rack.
        Consultar("DELETE FROM Camas WHERE CodigoCama LIKE 'L-97%'; INSERT INTO Camas (IdCama, CodigoCama, IdNave, Posicion, m3, IdCategoriaCama, Coeficiente, Estado) VALUES (9711, 'L-971', 1, 1, 10, 1, 1, 'ALTA'), (9712, 'L-972', 1, 1, 10, 1, 1, 'ALTA')")
        ' The list form is kept so its columns can be checked after the boat's detail closes.
        Dim lista As Brivitia.Controles.SeleccionaFila2 = Nothing
        EditarEmbarcacion(9703, Sub(det)
                                    ' The list handler is registered before PresionarBoton, the
                                    ' call that opens it.
                                    AlAbrir(Of Brivitia.Controles.SeleccionaFila2)(Sub(l)
                                                                                       lista = l
                                                                                       ' Single requires exactly one row with code L-972.
                                                                                       ' Setting DialogResult to OK closes the list with
                                                                                       ' that row chosen.
                                                                                       l.dgvDatos.ActiveRow = l.dgvDatos.Rows.Cast(Of UltraGridRow)().Single(Function(r) r.Cells("CodigoCama").Value.ToString() = "L-972")
                                                                                       l.DialogResult = DialogResult.OK
                                                                                   End Sub)
                                    Dim buscador = Ctl(Of Brivitia.Controles.Buscador2)(det, "bscCama")
                                    buscador.Text = "L-97"
                                    buscador.PresionarBoton()
                                End Sub)
        ' The code column must be visible in the list's first band.
        Assert.False(lista.dgvDatos.DisplayLayout.Bands(0).Columns("CodigoCama").Hidden)
        ' The rack picked from the list, 9712, is the one stored on boat 9703.
        Assert.Equal(9712L, CLng(Consultar("SELECT IdCama FROM Embarcaciones WHERE IdEmbarcacion = 9703").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub UnMotorSeAgregaALaEmbarcacionConUnModeloDeSuMarca()
        SocioConEmbarcacion(761, "Titular Corbeta", 661, 9702, "Corbeta")
        Consultar("DELETE FROM EmbarcacionesMotores WHERE IdEmbarcacion = 9702")
        ' The count starts at -1, so the assertion fails if the dialog handler never runs.
        Dim modelos As Integer = -1
        EditarEmbarcacion(9702, Sub(det)
                                    AlAbrir(Of MotoresDLG)(Sub(dlg)
                                                               Ctl(Of ComboBox)(dlg, "cmbMarcasMotores").SelectedIndex = 0
                                                               Dim modelo = Ctl(Of ComboBox)(dlg, "cmbModelosMotores")
                                                               ' The models are counted after the first brand is
                                                               ' chosen, so only that brand's models are counted;
                                                               ' one is expected.
                                                               modelos = modelo.Items.Count
                                                               modelo.SelectedIndex = 0
                                                               Ctl(Of ComboBox)(dlg, "cmbTipoMotor").SelectedIndex = 0
                                                               Ctl(Of ComboBox)(dlg, "cmbTipoCombustible").SelectedIndex = 0
                                                               Ctl(Of Control)(dlg, "txtPotenciaMotor").Text = "90"
                                                               Ctl(Of Control)(dlg, "txtAnio").Text = "2019"
                                                               Ctl(Of Control)(dlg, "txtNumeroSerieMotor").Text = "MX-1"
                                                               Ctl(Of Button)(dlg, "btnAceptar").PerformClick()
                                                           End Sub)
                                    ' This click opens MotoresDLG and runs the handler above.
                                    Ctl(Of ToolStrip)(det, "tspMenuMotor").Items("tsbAgregarMotor").PerformClick()
                                End Sub)
        Assert.Equal(1, modelos)
        ' The boat's motors were deleted at the start, so Rows(0) is the motor just added.
        Dim motor = Consultar("SELECT IdModeloMotor, NumeroSerieMotor FROM EmbarcacionesMotores WHERE IdEmbarcacion = 9702").Rows(0)
        Assert.Equal(1, CInt(motor("IdModeloMotor")))
        Assert.Equal("MX-1", motor("NumeroSerieMotor").ToString())
    End Sub

    <Fact>
    Public Sub DosModelosDeMotorGrabadosSeguidosTienenCadaUnoSuId()
        ' Boat 9703 is seeded again with the same helper, so this test does not depend on the rack
        ' test above.
        SocioConEmbarcacion(762, "Titular Goleta", 662, 9703, "Goleta")
        ' Brand 90 is recreated and its models removed, so the two models saved below are the only
        ' ones.
        Consultar("DELETE FROM MarcasMotores WHERE IdMarcaMotor = 90; INSERT INTO MarcasMotores (IdMarcaMotor, NombreMarcaMotor) VALUES (90, 'Zeta'); DELETE FROM ModelosMotores WHERE IdMarcaMotor = 90")
        EditarEmbarcacion(9703, Sub(det)
                                    AlAbrir(Of MotoresDLG)(Sub(dlg)
                                                               ' The model detail handler is registered inside the
                                                               ' motors dialog, before the link click that opens
                                                               ' the detail.
                                                               AlAbrir(Of Brivitia.Win.ModelosMotoresDetalle)(Sub(modelo)
                                                                                                                 ' Both names are saved one after the other through
                                                                                                                 ' the same opened detail. Each must get its own id.
                                                                                                                 For Each nombre In {"D-F90", "D-F150"}
                                                                                                                     Ctl(Of Control)(modelo, "txtNombreModeloMotor").Text = nombre
                                                                                                                     Ctl(Of ComboBox)(modelo, "cmbMarcas").SelectedValue = 90
                                                                                                                     Ctl(Of Button)(modelo, "btnAceptar").PerformClick()
                                                                                                                 Next
                                                                                                             End Sub)
                                                               Dim link = Ctl(Of LinkLabel)(dlg, "lnkModeloMotor")
                                                               ' OnLinkClicked is protected, so it is invoked
                                                               ' through reflection with the link's first Link.
                                                               GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
                                                           End Sub)
                                    Ctl(Of ToolStrip)(det, "tspMenuMotor").Items("tsbAgregarMotor").PerformClick()
                                End Sub)
        Dim ids = Consultar("SELECT IdModeloMotor FROM ModelosMotores WHERE IdMarcaMotor = 90").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(0))).ToList()
        Assert.Equal(2, ids.Count)
        ' Two rows with two distinct ids mean the second save did not reuse the first one's id.
        Assert.Equal(2, ids.Distinct().Count())
    End Sub

    <Fact>
    Public Sub UnaEmbarcacionSeImportaDeUnRangoDeExcel()
        ' The workbook is written to a fixed name in the temporary folder and overwritten on each
        ' run.
        Dim archivo As String = Path.Combine(Path.GetTempPath(), "cysabexwin_embarcaciones.xlsx")
        Dim libro As New NPOI.XSSF.UserModel.XSSFWorkbook()
        Dim hoja = libro.CreateSheet("Hoja1")
        ' The first row is a header of 24 cells, C1 to C24. The second row is one boat with 24
        ' values.
        Dim filas = {Enumerable.Range(1, 24).Select(Function(i) "C" & i).ToArray(),
                     New String() {"9101", "Gaviota", "A DEFINIR", "2024-03-01", "A DEFINIR", "45", "R-9101", "A DEFINIR", "A DEFINIR", "7", "2", "1", "2",
                                   "Rojo", "2018", "CS1", "Importada", "", "", "", "A DEFINIR", "NAFTA", "", ""}}
        ' Rows 0 and 1 by columns 0 to 23 match the range A1:X2, since X is the 24th column.
        For i = 0 To 1
            Dim fila = hoja.CreateRow(i)
            For j = 0 To 23
                fila.CreateCell(j).SetCellValue(filas(i)(j))
            Next
        Next
        Using salida = File.Create(archivo)
            libro.Write(salida)
        End Using
        ' Rack 9101 is seeded with code R-9101, the same as the seventh cell of the data row. Any
        ' boat with code 9101 is removed first.
        Consultar("DELETE FROM Embarcaciones WHERE CodigoEmbarcacion = 9101; DELETE FROM Camas WHERE IdCama = 9101; INSERT INTO Camas (IdCama, CodigoCama, IdNave, Posicion, m3, IdCategoriaCama, Coeficiente) VALUES (9101, 'R-9101', 1, 1, 10, 1, 1)")
        Using mensajes As New Mensajes(), f = Abrir(Of Form)("ImportarEmbarcacionesExcel")
            Ctl(Of Control)(f, "txtArchivoOrigen").Text = archivo
            ' The range covers the header and the single data row.
            Ctl(Of Control)(f, "txtRangoCeldas").Text = "A1:X2"
            Ctl(Of Button)(f, "btnMostrar").PerformClick()
            Dim grilla = Ctl(Of DataGridView)(f, "dgvDetalle")
            ' The header is not counted, so one row is expected for one boat.
            Assert.Equal(1, grilla.RowCount)
            ' Action "A" is expected for a boat not yet in the table.
            Assert.Equal("A", grilla.Rows(0).Cells("Accion").Value.ToString())
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbImportar").PerformClick()
        End Using
        Dim barco = Consultar("SELECT NombreEmbarcacion, Matricula, IdCama, Estado FROM Embarcaciones WHERE CodigoEmbarcacion = 9101").Rows(0)
        ' The registration is two cells, an "A DEFINIR" and "45", joined by a hyphen. The rack id
        ' 9101 is the one whose code R-9101 was in the row.
        Assert.Equal({"Gaviota", "A DEFINIR-45", "9101", "ALTA"}, barco.ItemArray.Select(Function(v) v.ToString()).ToArray())
        Consultar("DELETE FROM Embarcaciones WHERE CodigoEmbarcacion = 9101")
    End Sub

    <Fact>
    Public Sub LasEmbarcacionesMarcadasSeExportanParaPrefectura()
        ClienteConAccion(720, "Titular Prefectura", 621)
        EmbarcacionEnGuarderia(9201, "Albatros")
        ' Boat 9201 gets registration REY-123 and client 720 as holder "T", the values expected in
        ' the exported row.
        Consultar("UPDATE Embarcaciones SET Matricula = 'REY-123' WHERE IdEmbarcacion = 9201; DELETE FROM EmbarcacionesClientes WHERE IdEmbarcacion = 9201; INSERT INTO EmbarcacionesClientes (IdEmbarcacion, IdCliente, Tipo) VALUES (9201, 720, 'T')")
        ' The main motor M-77 is seeded, which the export must also show.
        Consultar("DELETE FROM EmbarcacionesMotores WHERE IdEmbarcacion = 9201; INSERT INTO EmbarcacionesMotores (IdEmbarcacion, IdMotor, IdMarcaMotor, NumeroSerieMotor, Principal) VALUES (9201, 1, 1, 'M-77', 1)")
        Dim archivo As String = Path.Combine(Path.GetTempPath(), "cysabexwin_prefectura.xls")
        ' The old file is deleted so the assertions read only what this export writes.
        File.Delete(archivo)
        Using mensajes As New Mensajes(), f = Abrir(Of Form)("ExportEmbarcacionePrefectura")
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Ctl(Of ComboBox)(f, "cmbTodos").SelectedValue = Brivitia.CysaBex.Reglas.Publicos.TodosEnum.MararTodos
            Ctl(Of Button)(f, "btnTodos").PerformClick()
            Ctl(Of Control)(f, "txtArchivoDestinoComprobantes").Text = archivo
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsdGenerarArchivo").PerformClick()
            ' Contains allows other messages besides the success text.
            Assert.Contains("Exportacion de archivo Exitosa.-", mensajes.Textos)
        End Using
        Using entrada = File.OpenRead(archivo)
            Dim hoja = New NPOI.HSSF.UserModel.HSSFWorkbook(entrada).GetSheetAt(0)
            ' LastRowNum is the index of the last row, so one is added to cover it. Rows that
            ' GetRow returns as Nothing are skipped.
            Dim filas = Enumerable.Range(0, hoja.LastRowNum + 1).Select(Function(i) hoja.GetRow(i)).Where(Function(r) r IsNot Nothing).
                Select(Function(r) r.Cells.Select(Function(c) c.ToString()).ToList()).ToList()
            ' Single requires exactly one exported row naming Albatros.
            Dim barco = filas.Single(Function(r) r.Contains("Albatros"))
            Assert.Contains("REY-123", barco)
            Assert.Contains("M-77", barco)
            Assert.Contains("Titular Prefectura", barco)
        End Using
        Consultar("DELETE FROM Embarcaciones WHERE IdEmbarcacion = 9201")
    End Sub

    <Fact>
    Public Sub LasMarcasDeLaConsultaAnteriorNoSeExportanParaPrefectura()
        ClienteConAccion(722, "Titular Marcado", 622)
        EmbarcacionEnGuarderia(9202, "Cormoran")
        ' Client 722 is made holder of boat 9202, like the export test above.
        Consultar("DELETE FROM EmbarcacionesClientes WHERE IdEmbarcacion = 9202; INSERT INTO EmbarcacionesClientes (IdEmbarcacion, IdCliente, Tipo) VALUES (9202, 722, 'T')")
        Consultar("DELETE FROM EmbarcacionesMotores WHERE IdEmbarcacion = 9202; INSERT INTO EmbarcacionesMotores (IdEmbarcacion, IdMotor, IdMarcaMotor, NumeroSerieMotor, Principal) VALUES (9202, 1, 1, 'M-78', 1)")
        Dim archivo As String = Path.Combine(Path.GetTempPath(), "cysabexwin_prefectura_nueva.xls")
        File.Delete(archivo)
        Using mensajes As New Mensajes(), f = Abrir(Of Form)("ExportEmbarcacionePrefectura")
            ' The first query is ticked in full and then replaced by a second one.
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Ctl(Of ComboBox)(f, "cmbTodos").SelectedValue = Brivitia.CysaBex.Reglas.Publicos.TodosEnum.MararTodos
            Ctl(Of Button)(f, "btnTodos").PerformClick()
            ' A new query, in which nothing is ticked.
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Ctl(Of Control)(f, "txtArchivoDestinoComprobantes").Text = archivo
            ' The file is generated from the second query, with nothing ticked.
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsdGenerarArchivo").PerformClick()
        End Using
        Using entrada = File.OpenRead(archivo)
            Dim hoja = New NPOI.HSSF.UserModel.HSSFWorkbook(entrada).GetSheetAt(0)
            Dim celdas = Enumerable.Range(0, hoja.LastRowNum + 1).Select(Function(i) hoja.GetRow(i)).Where(Function(r) r IsNot Nothing).
                SelectMany(Function(r) r.Cells.Select(Function(c) c.ToString()))
            ' No cell anywhere in the sheet may name Cormoran, since its mark came from the
            ' earlier query.
            Assert.DoesNotContain("Cormoran", celdas)
        End Using
        Consultar("DELETE FROM Embarcaciones WHERE IdEmbarcacion = 9202")
    End Sub

    <Fact>
    Public Sub LaRecepcionBuscaPorParteDelCodigoYSeEligeLaEmbarcacionDeLaLista()
        ' Boats 9601 and 9602 share the prefix 960, so the search by "960" finds both.
        EmbarcacionEnGuarderia(9601, "Ganso")
        EmbarcacionEnGuarderia(9602, "Pato")
        Using mensajes As New Mensajes(), recepcion = Abrir(Of RecepcionDeEmbarcaciones)("RecepcionDeEmbarcaciones")
            ' The list handler is registered before PresionarBoton opens it. It picks Pato and
            ' closes with OK.
            AlAbrir(Of Brivitia.Controles.SeleccionaFila)(Sub(lista)
                                                               Dim pato = lista.dgvDatos.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells("NombreEmbarcacion").Value.ToString() = "Pato")
                                                               ' Setting CurrentCell on Pato's row is what selects
                                                               ' it in this DataGridView.
                                                               lista.dgvDatos.CurrentCell = pato.Cells("NombreEmbarcacion")
                                                               lista.DialogResult = DialogResult.OK
                                                           End Sub)
            Dim codigo = Ctl(Of Brivitia.Controles.Buscador)(recepcion, "bscCodigoEmbarcacion")
            codigo.Text = "960"
            codigo.PresionarBoton()
            ' After the choice, the code box shows the full code of the chosen boat.
            Assert.Equal("9602", codigo.Text)
            Assert.Equal("Pato", Ctl(Of Control)(recepcion, "bscNombreEmbarcacion").Text)
        End Using
        ' Both boats are removed together.
        Consultar("DELETE FROM Embarcaciones WHERE IdEmbarcacion IN (9601, 9602)")
    End Sub

End Class

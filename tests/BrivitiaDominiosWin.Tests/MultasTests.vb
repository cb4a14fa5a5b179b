Imports Infragistics.Win.UltraWinGrid

''' <summary>The fines' payment files and the fine's file, as their menu entries open them.</summary>
<Collection("dominios_win")>
Public Class MultasTests

    ''' <summary>
    ''' Recreates an unpaid fine of 4000 with origin '01'. For example, Multa(401, 7401) gives
    ''' Dominio 'AB401' and Infractor 'INFRACTOR 401'.
    ''' </summary>
    Private Shared Sub Multa(ByVal id As Integer, ByVal acta As Integer)
        BaseDominiosWin.Consultar("DELETE FROM Multas WHERE IdMulta = " & id & "; INSERT INTO Multas (IdMulta, IdOrigen, NumeroActa, Dominio, Infractor, ImporteMulta, Pago, EsConstancia, FechaEmision) " &
                                  "VALUES (" & id & ", '01', " & acta & ", 'AB" & id & "', 'INFRACTOR " & id & "', 4000, 0, 0, '20240110')")
    End Sub

    ''' <summary>
    ''' Reads a payment report file for fine 401, saves it, and expects the fine marked paid on the
    ''' date carried by the file name.
    ''' </summary>
    <Fact>
    Public Sub ElInformeDePagosMarcaPagaLaMultaConLaFechaDelArchivo()
        Multa(401, 7401)
        ' The file name carries 20240320, which is the FechaPago the assertions expect.
        Dim archivo As String = Path.Combine(Path.GetTempPath(), "INFORME20240320.txt")
        ' Two header lines come before the single data line, which ends with acta 7401.
        File.WriteAllLines(archivo, {"INFORME DE PAGOS", "----------", "C010007401"})
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("RecepcionPagoMultas")
            ' Index 1 of the file-type combo is chosen before reading.
            Ctl(Of ComboBox)(f, "cmbArchivos").SelectedIndex = 1
            ' The file choice is held while tsbLeerArchivo reads the file.
            Using ElegirArchivo(archivo)
                Presionar(f, "tsbLeerArchivo")
            End Using
            ' The single data line gives one grid row.
            Assert.Equal(1, Ctl(Of UltraGrid)(f, "ugDetalle").Rows.Count)
            Presionar(f, "tsbGrabarArchivo")
            ' Contains allows other messages to be shown alongside the success message.
            Assert.Contains("Se grabaron exitosamente los registros.", dialogos.Mensajes)
        End Using
        Dim m = BaseDominiosWin.Consultar("SELECT Pago, FechaPago FROM Multas WHERE IdMulta = 401").Rows(0)
        Assert.True(CBool(m("Pago")))
        ' VB date literals are month/day/year, so #3/20/2024# is 20 March 2024.
        Assert.Equal(#3/20/2024#, CDate(m("FechaPago")))
    End Sub

    ''' <summary>
    ''' Reads a payments file with the combo on index 0, switches the combo to index 1 before
    ''' saving, and still expects the installment saved as paid.
    ''' </summary>
    <Fact>
    Public Sub LosPagosLeidosSeGrabanComoPagosAunqueLuegoSeElijaElInforme()
        Multa(404, 7404)
        ' Agreement 4 has a single installment of 2500 due 20240301.
        BaseDominiosWin.Consultar("DELETE FROM AcuerdosMultas WHERE IdMulta = 404; DELETE FROM AcuerdosMultasDetalle WHERE IdMulta = 404; " &
                                  "INSERT INTO AcuerdosMultas (IdPromesaDePago, IdMulta, FechaCreacion, IdUsuario, Estado, CantidadCuotas, CantidadPeriodos, FormaVencimiento, ImporteTotal, TipoPromesa, PrimerVencimiento) VALUES (4, 404, '20240201', 'admin', 'ACTIVA', 1, 1, 'MENSUAL', 2500, 'P', '20240301'); " &
                                  "INSERT INTO AcuerdosMultasDetalle (IdPromesaDePago, IdMulta, Periodo, Importe, NumeroCuota, FechaCuota) VALUES (4, 404, '1', 2500, 1, '20240301')")
        Dim archivo As String = Path.Combine(Path.GetTempPath(), "PAGOS20240305.txt")
        ' Type, origin, acta, installment, amount in cents and payment date.
        File.WriteAllLines(archivo, {"PAGOS", "----------", "P01" & "00007404" & "01" & "0000000250000" & "20240305"})
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("RecepcionPagoMultas")
            ' Index 0 of the combo is used while reading.
            Ctl(Of ComboBox)(f, "cmbArchivos").SelectedIndex = 0
            Using ElegirArchivo(archivo)
                Presionar(f, "tsbLeerArchivo")
            End Using
            Assert.Equal(1, Ctl(Of UltraGrid)(f, "ugDetalle").Rows.Count)
            ' The combo changes only after the rows are read, so the save must keep them as the
            ' payments read.
            Ctl(Of ComboBox)(f, "cmbArchivos").SelectedIndex = 1
            Presionar(f, "tsbGrabarArchivo")
            Assert.Contains("Se grabaron exitosamente los registros.", dialogos.Mensajes)
        End Using
        ' 20240305 from the file comes back as 5 March 2024 on installment 1.
        Assert.Equal(#3/5/2024#, CDate(BaseDominiosWin.Consultar("SELECT FechaPago FROM AcuerdosMultasDetalle WHERE IdMulta = 404 AND NumeroCuota = 1").Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' Finds fine 402 by acta, opens its management detail, then opens its agreements from there
    ''' and counts them.
    ''' </summary>
    <Fact>
    Public Sub UnaMultaSeAbreDesdeLaBusquedaYMuestraSusAcuerdos()
        Multa(402, 7402)
        ' Only the agreement header is seeded, with IdPromesaDePago 1; it has no installment rows.
        BaseDominiosWin.Consultar("DELETE FROM AcuerdosMultas WHERE IdMulta = 402; INSERT INTO AcuerdosMultas (IdPromesaDePago, IdMulta, FechaCreacion, IdUsuario, Estado, CantidadCuotas, CantidadPeriodos, FormaVencimiento, ImporteTotal, TipoPromesa, PrimerVencimiento) VALUES (1, 402, '20240201', 'admin', 'ACTIVA', 2, 1, 'MENSUAL', 4000, 'O', '20240301')")
        ' -1 makes the final assertion fail if the agreements form never opened.
        Dim acuerdos As Integer = -1
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("GestionMultas")
            Ctl(Of CheckBox)(f, "chbNroActa").Checked = True
            Ctl(Of TextBox)(f, "txtNroActa").Text = "7402"
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Assert.Empty(dialogos.Mensajes)
            Dim grilla = Ctl(Of UltraGrid)(f, "ugDetalle")
            ' ActiveRow picks fine 402 for the management button.
            grilla.ActiveRow = grilla.Rows.Cast(Of UltraGridRow)().Single(Function(r) r.Cells("IdMulta").Value.ToString() = "402")
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.GestionMultasDetalle)(
                Sub(det)
                    Assert.Equal("INFRACTOR 402", Ctl(Of Brivitia.Controles.TextBox)(det, "txtInfractor").Text)
                    ' The agreements callback is registered inside the detail callback, before
                    ' btnAcuerdos opens that form.
                    Dialogos.AlAbrir(Of Brivitia.Dominios.Win.AcuerdosDePagosMultasABM)(Sub(abm) acuerdos = Ctl(Of UltraGrid)(abm, "dgvDatos").Rows.Count)
                    Ctl(Of Button)(det, "btnAcuerdos").PerformClick()
                End Sub)
            ' The management button opens the detail of the active row, which sets off the nested
            ' callbacks.
            Presionar(f, "tsbGestion")
        End Using
        ' The agreements grid lists the one seeded agreement.
        Assert.Equal(1, acuerdos)
    End Sub

    ''' <summary>
    ''' Emits the first letter for fine 403. It captures the barcode text and image from the viewer
    ''' and renders a PDF, then checks the emission is recorded as a management entry.
    ''' </summary>
    <Fact>
    Public Sub LaCarta1DeUnaMultaLlevaSuCodigoDeBarrasSIAPYSeRegistra()
        ' FechaHasta, Rebeldia 12, Localidad and Calle are filled in besides the fields that Multa
        ' sets.
        BaseDominiosWin.Consultar("DELETE FROM Multas WHERE IdMulta = 403; INSERT INTO Multas (IdMulta, IdOrigen, NumeroActa, Dominio, Infractor, ImporteMulta, Pago, EsConstancia, FechaEmision, FechaHasta, Rebeldia, Localidad, Calle) " &
                                  "VALUES (403, '01', 7403, 'AB403', 'INFRACTOR 403', 4000, 0, 0, '20240110', '20240415', 12, 'Rosario', 'ALEM')")
        Dim codigo As String = Nothing
        Dim imagen As Byte() = Nothing
        Dim columnaCB As DataGridViewColumn = Nothing
        Dim pdf As String = Nothing
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("CartasMultas")
            ' Both letter tests select letter type 21 by value.
            Ctl(Of ComboBox)(f, "cmbTipoCarta").SelectedValue = 21
            Ctl(Of CheckBox)(f, "chbNroActa").Checked = True
            Ctl(Of TextBox)(f, "txtNroActa").Text = "7403"
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Dim grilla = Ctl(Of Infragistics.Win.UltraWinGrid.UltraGrid)(f, "ugDetalle")
            ' Ticking Check on the first row selects that fine for emission.
            grilla.Rows(0).Cells("Check").Value = True
            ' The dates form is accepted with the values it opens with.
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.CartasFechas)(Sub(c) Ctl(Of Button)(c, "btnAceptar").PerformClick())
            ' The viewer callback captures the data while the viewer is open; the first row of its
            ' first data source is this fine's.
            Dialogos.AlAbrir(Of Brivitia.Win.VisorReportes)(Sub(v)
                                                             Dim fila = CType(v.rvReporte.LocalReport.DataSources(0).Value, DataTable).Rows(0)
                                                             codigo = fila("CodigoBarra").ToString()
                                                             imagen = CType(fila("CB"), Byte())
                                                             ' The viewer exposes the data source as a grid named
                                                             ' after the dataset, and the CB column's type shows
                                                             ' how it is drawn.
                                                             columnaCB = Ctl(Of DataGridView)(v, "DominiosDS_Multas").Columns("CB")
                                                             Dim mime As String = Nothing, codificacion As String = Nothing, extension As String = Nothing
                                                             Dim flujos As String() = Nothing, avisos As Microsoft.Reporting.WinForms.Warning() = Nothing
                                                             ' Render returns the PDF bytes, with the mime type,
                                                             ' encoding, extension, streams and warnings as out
                                                             ' arguments. The bytes are read as ASCII so text
                                                             ' markers can be searched.
                                                             pdf = Text.Encoding.ASCII.GetString(v.rvReporte.LocalReport.Render("PDF", Nothing, mime, codificacion, extension, flujos, avisos))
                                                         End Sub)
            Presionar(f, "tsbEmitirCartas")
        End Using
        ' The barcode text must be the fixed prefix followed by one or more digits.
        Assert.Matches("^00004811000000011000001290001[0-9]+$", codigo)
        ' The first four bytes of the barcode image must equal this fixed header.
        Assert.Equal({CByte(&H89), CByte(&H50), CByte(&H4E), CByte(&H47)}, imagen.Take(4).ToArray())
        ' The viewer draws the barcode as an image, on screen and in its PDF.
        Assert.IsType(Of DataGridViewImageColumn)(columnaCB)
        ' In PDF syntax, /Subtype/Image marks an embedded image object.
        Assert.Contains("/Subtype/Image", pdf)
        ' Rows(0) reads the first management entry recorded for fine 403.
        Assert.Equal("ENVIO CARTA 1", BaseDominiosWin.Consultar("SELECT DescripcionGestion FROM GestionesMultas WHERE IdMulta = 403").Rows(0)(0))
    End Sub

    ''' <summary>
    ''' Emits the first letter for fine 406 under the es-AR culture and checks the digits of the
    ''' amount segments in the barcode.
    ''' </summary>
    <Fact>
    Public Sub LaCarta1DeUnaMultaSeEmiteConLaConfiguracionRegionalDeLosUsuarios()
        BaseDominiosWin.Consultar("DELETE FROM Multas WHERE IdMulta = 406; INSERT INTO Multas (IdMulta, IdOrigen, NumeroActa, Dominio, Infractor, ImporteMulta, Pago, EsConstancia, FechaEmision, FechaHasta, Rebeldia, Localidad, Calle) " &
                                  "VALUES (406, '01', 7406, 'AB406', 'INFRACTOR 406', 4000, 0, 0, '20240110', '20240415', 13, 'Rosario', 'ALEM')")
        Dim codigo As String = Nothing
        ' The users' locale, Spanish (Argentina), writes amounts with a decimal comma.
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        ' The culture is switched before the screen opens, so the search and the emission both run
        ' under es-AR.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-AR")
        Try
            Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("CartasMultas")
                Ctl(Of ComboBox)(f, "cmbTipoCarta").SelectedValue = 21
                Ctl(Of CheckBox)(f, "chbNroActa").Checked = True
                Ctl(Of TextBox)(f, "txtNroActa").Text = "7406"
                Ctl(Of Button)(f, "btnConsultar").PerformClick()
                Ctl(Of UltraGrid)(f, "ugDetalle").Rows(0).Cells("Check").Value = True
                Dialogos.AlAbrir(Of Brivitia.Dominios.Win.CartasFechas)(Sub(c) Ctl(Of Button)(c, "btnAceptar").PerformClick())
                Dialogos.AlAbrir(Of Brivitia.Win.VisorReportes)(Sub(v) codigo = CType(v.rvReporte.LocalReport.DataSources(0).Value, DataTable).Rows(0)("CodigoBarra").ToString())
                Presionar(f, "tsbEmitirCartas")
                Assert.Empty(dialogos.Mensajes)
            End Using
        Finally
            ' Restored in Finally, so later tests keep the original culture even when an assertion
            ' fails.
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
        ' Julian day and amount in cents (6 + 2 digits) twice, then the check digit: 54 digits.
        Assert.Matches("^00004811000000011000001390001([0-9]{4}00400000){2}[0-9]$", codigo)
    End Sub

    ''' <summary>
    ''' Exports the only installment of fine 404's agreement to the SIAP plan file and checks the
    ''' file's exact line.
    ''' </summary>
    <Fact>
    Public Sub LasCuotasDeLosAcuerdosDeMultasSeExportanAlArchivoSIAP()
        Multa(404, 7404)
        ' Rebeldia is 321, and the single installment of 1250.5 falls due on 20240310 with
        ' external agreement number 1.
        BaseDominiosWin.Consultar("UPDATE Multas SET Rebeldia = 321 WHERE IdMulta = 404; DELETE FROM AcuerdosMultas WHERE IdMulta = 404; DELETE FROM AcuerdosMultasDetalle WHERE IdMulta = 404; " &
            "INSERT INTO AcuerdosMultas (IdPromesaDePago, IdMulta, FechaCreacion, IdUsuario, Estado, CantidadCuotas, CantidadPeriodos, FormaVencimiento, ImporteTotal, TipoPromesa, PrimerVencimiento) VALUES (1, 404, '20240201', 'admin', 'ACTIVA', 1, 1, 'MENSUAL', 1250.5, 'P', '20240310'); " &
            "INSERT INTO AcuerdosMultasDetalle (IdPromesaDePago, IdMulta, Periodo, Importe, NumeroCuota, FechaCuota, IdUsuario, NumeroAcuerdoExterno) VALUES (1, 404, '1', 1250.5, 1, '20240310', 'admin', 1)")
        Dim destino As String = Path.Combine(Path.GetTempPath(), "PLANSIAP-dominios.txt")
        ' Deleting an old file first makes the read below see only this export.
        If File.Exists(destino) Then File.Delete(destino)
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("ExportacionArchivosMultas")
            Ctl(Of TextBox)(f, "txtArchivoDestino").Text = destino
            ' The rebeldía filter is ticked and txtCuenta holds 404 before the search.
            Ctl(Of CheckBox)(f, "chbRebeldia").Checked = True
            Ctl(Of TextBox)(f, "txtCuenta").Text = "404"
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Presionar(f, "tsbGestion")
            ' The exact message reports one exported record.
            Assert.Equal({"Se Exportaron 1 registros EXITOSAMENTE !!!"}, dialogos.Mensajes)
        End Using
        ' Rebeldía 6, instalment 1, due date 8, amount in cents 8.
        Assert.Equal({"00032112024031000125050"}, File.ReadAllLines(destino))
    End Sub

    ''' <summary>
    ''' Builds a new two-installment agreement for fine 407, which already lists a broken one, and
    ''' expects both to remain.
    ''' </summary>
    <Fact>
    Public Sub UnAcuerdoNuevoDeUnaMultaSeArmaAunqueListeUnoQuebrado()
        Multa(407, 7407)
        ' The Contado and Cuotas2 to Cuotas6 amounts are set for the plan builder, and the
        ' existing agreement is QUEBRADA.
        BaseDominiosWin.Consultar("UPDATE Multas SET Contado = 4000, Cuotas2 = 4200, Cuotas3 = 4300, Cuotas4 = 4400, Cuotas5 = 4500, Cuotas6 = 4600, FechaHasta = '20240415' WHERE IdMulta = 407; " &
                                  "DELETE FROM AcuerdosMultas WHERE IdMulta = 407; DELETE FROM AcuerdosMultasDetalle WHERE IdMulta = 407; " &
                                  "INSERT INTO AcuerdosMultas (IdPromesaDePago, IdMulta, FechaCreacion, IdUsuario, Estado, CantidadCuotas, CantidadPeriodos, FormaVencimiento, ImporteTotal, TipoPromesa, PrimerVencimiento) VALUES (1, 407, '20240201', 'admin', 'QUEBRADA', 2, 1, 'MENSUAL', 4000, 'O', '20240301')")
        ' The fine's file opens its agreements this way (Acuerdos); the broken one is listed, no row is chosen.
        Using dialogos As New Dialogos(), abm = Mostrar(New Brivitia.Dominios.Win.AcuerdosDePagosMultasABM(New Brivitia.Dominios.Entidades.AcuerdoMulta With {.Multa = New Brivitia.Dominios.Reglas.Multas().GetUno(407)}))
            ' ArmarPlan drives the detail form to a plan of two installments.
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.AcuerdosDePagosMultasDetalle)(Sub(det) ArmarPlan(det, 2))
            Presionar(abm, "tsbNuevo")
            Assert.Contains("Se ingreso el registro.", dialogos.Mensajes)
        End Using
        ' Ordering by Estado lists ACTIVA before QUEBRADA, so the new agreement was added and the
        ' broken one kept.
        Assert.Equal({"ACTIVA", "QUEBRADA"}, BaseDominiosWin.Consultar("SELECT Estado FROM AcuerdosMultas WHERE IdMulta = 407 ORDER BY Estado").Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()).ToArray())
    End Sub

    ''' <summary>
    ''' Opens fine 409's broken agreement for editing, accepts it unchanged, and expects its state
    ''' to stay QUEBRADA.
    ''' </summary>
    <Fact>
    Public Sub UnAcuerdoQuebradoDeUnaMultaSeModificaYSigueQuebrado()
        Multa(409, 7409)
        ' This agreement's FormaVencimiento is 'M', where the other seeds use 'MENSUAL'.
        BaseDominiosWin.Consultar("UPDATE Multas SET Contado = 4000, Cuotas2 = 4200 WHERE IdMulta = 409; DELETE FROM AcuerdosMultas WHERE IdMulta = 409; DELETE FROM AcuerdosMultasDetalle WHERE IdMulta = 409; " &
                                  "INSERT INTO AcuerdosMultas (IdPromesaDePago, IdMulta, FechaCreacion, IdUsuario, Estado, CantidadCuotas, CantidadPeriodos, FormaVencimiento, ImporteTotal, TipoPromesa, PrimerVencimiento) VALUES (1, 409, '20240201', 'admin', 'QUEBRADA', 2, 1, 'M', 4000, 'O', '20240301'); " &
                                  "INSERT INTO AcuerdosMultasDetalle (IdPromesaDePago, IdMulta, Periodo, Importe, NumeroCuota, FechaCuota, IdUsuario) VALUES (1, 409, '1', 4000, 1, '20240301', 'admin')")
        Using dialogos As New Dialogos(), abm = Mostrar(New Brivitia.Dominios.Win.AcuerdosDePagosMultasABM(New Brivitia.Dominios.Entidades.AcuerdoMulta With {.Multa = New Brivitia.Dominios.Reglas.Multas().GetUno(409)}))
            Dim grilla = Ctl(Of UltraGrid)(abm, "dgvDatos")
            ' Setting ActiveCell on the first row selects the only agreement for tsbEditar.
            grilla.ActiveCell = grilla.Rows(0).Cells(0)
            ' The detail form is accepted as it opens.
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.AcuerdosDePagosMultasDetalle)(Sub(det) Ctl(Of Button)(det, "btnAceptar").PerformClick())
            Presionar(abm, "tsbEditar")
            ' Equal requires the update message and no other.
            Assert.Equal({"Se actualizo el registro."}, dialogos.Mensajes)
        End Using
        Assert.Equal("QUEBRADA", BaseDominiosWin.Consultar("SELECT Estado FROM AcuerdosMultas WHERE IdMulta = 409").Rows(0)(0))
    End Sub

    ''' <summary>
    ''' Builds a new two-installment agreement for fine 405 and checks each installment is the
    ''' Cuotas2 amount.
    ''' </summary>
    <Fact>
    Public Sub UnAcuerdoNuevoDeUnaMultaSeArmaEnDosCuotas()
        Multa(405, 7405)
        ' The fines' file gives each fine its amounts in cash and in 2 to 6 installments.
        BaseDominiosWin.Consultar("UPDATE Multas SET Contado = 4000, Cuotas2 = 4200, Cuotas3 = 4300, Cuotas4 = 4400, Cuotas5 = 4500, Cuotas6 = 4600, FechaHasta = '20240415' WHERE IdMulta = 405; " &
                                  "DELETE FROM AcuerdosMultas WHERE IdMulta = 405; DELETE FROM AcuerdosMultasDetalle WHERE IdMulta = 405")
        ' The fine's file opens its agreements this way (Acuerdos).
        Using dialogos As New Dialogos(), abm = Mostrar(New Brivitia.Dominios.Win.AcuerdosDePagosMultasABM(New Brivitia.Dominios.Entidades.AcuerdoMulta With {.Multa = New Brivitia.Dominios.Reglas.Multas().GetUno(405)}))
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.AcuerdosDePagosMultasDetalle)(
                Sub(det)
                    ' The detail opens for the fine given to the agreements screen.
                    Assert.Equal("INFRACTOR 405", Ctl(Of Brivitia.Controles.TextBox)(det, "txtInfractor").Text)
                    ' The fine's owed row gives the installment of each plan (Cuotas2 for two installments).
                    ArmarPlan(det, 2)
                End Sub)
            Presionar(abm, "tsbNuevo")
            Assert.Contains("Se ingreso el registro.", dialogos.Mensajes)
            ' The new agreement shows up in the screen's grid after saving.
            Assert.Contains(Ctl(Of UltraGrid)(abm, "dgvDatos").Rows.Cast(Of UltraGridRow)(), Function(r) r.Cells("IdMulta").Value.ToString() = "405")
        End Using
        Dim cuotas = BaseDominiosWin.Consultar("SELECT NumeroCuota, Importe FROM AcuerdosMultasDetalle WHERE IdMulta = 405 ORDER BY NumeroCuota")
        ' Each amount is formatted with "0" in the invariant culture, so 4200 reads "4200"
        ' whatever the decimals or culture; two installments of 4200.
        Assert.Equal({"1 4200", "2 4200"}, cuotas.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString() & " " & CDec(r(1)).ToString("0", Globalization.CultureInfo.InvariantCulture)).ToArray())
    End Sub

    ''' <summary>
    ''' Builds a plan for fine 408 by amount, with only Contado 4000 and Cuotas2 4200 set.
    ''' </summary>
    <Fact>
    Public Sub UnAcuerdoNuevoDeUnaMultaSeArmaPorMonto()
        Multa(408, 7408)
        BaseDominiosWin.Consultar("UPDATE Multas SET Contado = 4000, Cuotas2 = 4200, FechaHasta = '20240415' WHERE IdMulta = 408; " &
                                  "DELETE FROM AcuerdosMultas WHERE IdMulta = 408; DELETE FROM AcuerdosMultasDetalle WHERE IdMulta = 408")
        Using dialogos As New Dialogos(), abm = Mostrar(New Brivitia.Dominios.Win.AcuerdosDePagosMultasABM(New Brivitia.Dominios.Entidades.AcuerdoMulta With {.Multa = New Brivitia.Dominios.Reglas.Multas().GetUno(408)}))
            ' The third argument, True, builds the plan by amount.
            Dialogos.AlAbrir(Of Brivitia.Dominios.Win.AcuerdosDePagosMultasDetalle)(Sub(det) ArmarPlan(det, 2, True))
            Presionar(abm, "tsbNuevo")
            Assert.Contains("Se ingreso el registro.", dialogos.Mensajes)
        End Using
        ' The fine's cash amount is above the average per installment, so it is one installment of its own.
        Dim cuotas = BaseDominiosWin.Consultar("SELECT NumeroCuota, Importe FROM AcuerdosMultasDetalle WHERE IdMulta = 408")
        ' The same invariant "0" format gives the single installment as "1 4000".
        Assert.Equal({"1 4000"}, cuotas.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString() & " " & CDec(r(1)).ToString("0", Globalization.CultureInfo.InvariantCulture)).ToArray())
    End Sub

End Class

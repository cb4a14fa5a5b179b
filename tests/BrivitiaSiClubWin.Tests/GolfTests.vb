Imports Brivitia.SiClub.Win
Imports Brivitia.SiClub.Win.Tests.CanchasGolfTests
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Golf: the tournament catalogs, the tournaments' administration and the federation import, each screen opened
''' as its menu entry (or the screen that opens it) opens it, filled and pressed, then what the database, the grid, the
''' report viewer or the written file holds.
''' </summary>
<Collection("siclub_win")>
Public Class GolfTests

    ''' <summary>
    ''' Types the text into the Buscador named nombre and presses its button, so the search runs as
    ''' it would for a user; the tests use it to pick a category, tarifa or locality before the
    ''' matching Add or Accept button.
    ''' </summary>
    Private Shared Sub Buscar(ByVal f As Control, ByVal nombre As String, ByVal texto As String)
        Dim b = Ctl(Of Brivitia.Controles.Buscador)(f, nombre)
        b.Text = texto
        b.PresionarBoton()
    End Sub

    ''' <summary>Opens a catalog list from its menu entry, presses New and lets llenar fill and accept the detail T.</summary>
    Private Shared Function Nuevo(Of T As Form)(ByVal pantalla As String, ByVal llenar As Action(Of T)) As Form
        Dim abm = PantallaMenu.Abrir(Of Form)(pantalla)
        ' The handler for the detail form T is in place before New is pressed, because the detail
        ' appears during that click; inside the handler llenar fills the form first and only then
        ' is Accept pressed, so the record is saved with the filled values.
        Using New Dialogo(Of T)(Sub(det)
                                    llenar(det)
                                    Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
        End Using
        ' The list screen is handed back still open; each caller disposes it through its own Using
        ' and reads its grid with Listado after the save.
        Return abm
    End Function

    Private Shared Function Listado(ByVal abm As Form, ByVal columna As String) As List(Of String)
        ' Takes every row of dgvDatos and the named column's value as text, so Assert.Contains can
        ' check that the saved record also reached the list grid.
        Return Ctl(Of DataGridView)(abm, "dgvDatos").Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(columna).Value.ToString()).ToList()
    End Function

    ' ---- Catalogs ----

    <Fact>
    Public Sub UnTipoDeTorneoNuevoSeGrabaYSeLista()
        ' Dialogos gathers the messages shown during the test; every row-count assert passes them
        ' as its failure text, so a rejected save shows why it was rejected.
        Using dialogos As New Dialogos(), abm = Nuevo(Of TiposTorneosDetalle)("TiposTorneosABM", Sub(d)
                                                                                                  Texto(d, "txtNombre").Text = "Fourball"
                                                                                                  ' Texto returns the control by name, so it is cast
                                                                                                  ' to CheckBox to set Checked; the assert below
                                                                                                  ' expects HandicapAl85 to be stored as true.
                                                                                                  CType(Texto(d, "chbHandicapAl85"), CheckBox).Checked = True
                                                                                              End Sub)
            Dim t = BaseSiClubWin.Consultar("SELECT * FROM TiposTorneos WHERE NombreTipoTorneo = 'Fourball'")
            Assert.True(1 = t.Rows.Count, String.Join(" | ", dialogos.Mensajes))
            Assert.True(CBool(t.Rows(0)("HandicapAl85")))
            Assert.Contains("Fourball", Listado(abm, "NombreTipoTorneo"))
        End Using
    End Sub

    <Fact>
    Public Sub UnaCategoriaDeTorneoNuevaSeGrabaYSeLista()
        Using dialogos As New Dialogos(), abm = Nuevo(Of CategoriasTorneosDetalle)("CategoriasTorneosABM", Sub(d) Texto(d, "txtNombre").Text = "Damas")
            Assert.True(1 = BaseSiClubWin.Consultar("SELECT * FROM CategoriasTorneos WHERE NombreCategoriaTorneo = 'Damas'").Rows.Count, String.Join(" | ", dialogos.Mensajes))
            Assert.Contains("Damas", Listado(abm, "NombreCategoriaTorneo"))
        End Using
    End Sub

    <Fact>
    Public Sub UnaTarifaDeGolfNuevaSeGrabaConSuFranjaDeEdadYSusCategoriasDeSocio()
        ' The fixed id 191 is deleted before it is inserted, so the seed succeeds on reruns; the
        ' tarifa detail then finds this category by its name.
        BaseSiClubWin.Consultar("DELETE FROM CategoriasSocios WHERE IdCategoriaSocio = 191; INSERT INTO CategoriasSocios (IdCategoriaSocio, NombreCategoriaSocio, ImporteCuota, PuedeJugarGolf) VALUES (191, 'Cadete Golf', 500, 1)")
        Using dialogos As New Dialogos(), abm = Nuevo(Of TarifasGolfDetalle)("TarifasGolfABM", Sub(d)
                                                                                                  Texto(d, "txtNombre").Text = "Juveniles"
                                                                                                  Texto(d, "txtMontoSugerido").Text = "250"
                                                                                                  ' The two unnamed boxes hold the age range, as the
                                                                                                  ' asserts on AñosDesde = 12 and AñosHasta = 18 show.
                                                                                                  Texto(d, "TextBox1").Text = "12"
                                                                                                  Texto(d, "TextBox2").Text = "18"
                                                                                                  Buscar(d, "bscCategoriaSocio", "Cadete Golf")
                                                                                                  Ctl(Of Button)(d, "btnAgregarCategoria").PerformClick()
                                                                                              End Sub)
            Dim t = BaseSiClubWin.Consultar("SELECT * FROM TarifasGolf WHERE NombreTarifaGolf = 'Juveniles'")
            Assert.True(1 = t.Rows.Count, String.Join(" | ", dialogos.Mensajes))
            Assert.Equal(250D, CDec(t.Rows(0)("MontoSugerido")))
            Assert.Equal(12, CInt(t.Rows(0)("AñosDesde")))
            Assert.Equal(18, CInt(t.Rows(0)("AñosHasta")))
            ' Single() requires exactly one category link for the new tarifa, and that link must
            ' point to the seeded category 191.
            Assert.Equal(191, CInt(BaseSiClubWin.Consultar("SELECT IdCategoriaSocio FROM CategoriasSociosTarifasGolf WHERE IdTarifaGolf = " & t.Rows(0)("IdTarifaGolf").ToString()).Rows.Cast(Of DataRow)().Single()(0)))
            Assert.Contains("Juveniles", Listado(abm, "NombreTarifaGolf"))
        End Using
    End Sub

    <Fact>
    Public Sub UnTorneoNuevoGrabaSusCategoriasTarifasYUnaFechaDeJuegoPorDia()
        ' The type, category and tarifa are seeded under the fixed id 61 and deleted first, so the
        ' combo and the searches find known rows on every run.
        BaseSiClubWin.Consultar("DELETE FROM TiposTorneos WHERE IdTipoTorneo = 61; DELETE FROM CategoriasTorneos WHERE IdCategoriaTorneo = 61; DELETE FROM TarifasGolf WHERE IdTarifaGolf = 61; " &
            "INSERT INTO TiposTorneos (IdTipoTorneo, NombreTipoTorneo, HandicapAl85) VALUES (61, 'Stableford', 0); " &
            "INSERT INTO CategoriasTorneos (IdCategoriaTorneo, NombreCategoriaTorneo) VALUES (61, 'Seniors'); " &
            "INSERT INTO TarifasGolf (IdTarifaGolf, NombreTarifaGolf, MontoSugerido, AñosDesde, AñosHasta) VALUES (61, 'Tarifa Seniors', 700, 60, 120)")
        Using dialogos As New Dialogos(), abm = Nuevo(Of TorneosDetalle)("TorneosABM", Sub(d)
                                                                                          Texto(d, "txtNombre").Text = "Copa Otoño"
                                                                                          CType(Texto(d, "cmbTipoTorneo"), ComboBox).SelectedValue = 61
                                                                                          ' The start and end dates are two days apart; with
                                                                                          ' both ends counted, the save must produce three
                                                                                          ' play dates, one per day.
                                                                                          CType(Texto(d, "dtpFechaInicio"), DateTimePicker).Value = #4/4/2025#
                                                                                          CType(Texto(d, "dtpFechaFin"), DateTimePicker).Value = #4/6/2025#
                                                                                          Buscar(d, "bscCategoriaTorneo", "Seniors")
                                                                                          Ctl(Of Button)(d, "btnAgregarCategoria").PerformClick()
                                                                                          Buscar(d, "bscTarifas", "Tarifa Seniors")
                                                                                          ' 650 overrides the tarifa's suggested amount of
                                                                                          ' 700; the assert on TorneosTarifasGolf checks that
                                                                                          ' the typed amount was stored, not the suggested
                                                                                          ' one.
                                                                                          Texto(d, "txtMontoTarifa").Text = "650"
                                                                                          Ctl(Of Button)(d, "btnAgregarTarifa").PerformClick()
                                                                                      End Sub)
            Dim t = BaseSiClubWin.Consultar("SELECT * FROM Torneos WHERE NombreTorneo = 'Copa Otoño'")
            Assert.True(1 = t.Rows.Count, String.Join(" | ", dialogos.Mensajes))
            Dim id = t.Rows(0)("IdTorneo").ToString()
            Assert.Equal(61, CInt(t.Rows(0)("IdTipoTorneo")))
            Assert.Equal(61, CInt(BaseSiClubWin.Consultar("SELECT IdCategoriaTorneo FROM TorneosCategorias WHERE IdTorneo = " & id).Rows.Cast(Of DataRow)().Single()(0)))
            Assert.Equal(650D, CDec(BaseSiClubWin.Consultar("SELECT Monto FROM TorneosTarifasGolf WHERE IdTarifaGolf = 61 AND IdTorneo = " & id).Rows.Cast(Of DataRow)().Single()(0)))
            ' The play dates are read in order and cut to their Date part, so any time of day is
            ' ignored when they are compared with the three consecutive days.
            Dim fechas = BaseSiClubWin.Consultar("SELECT FechaJuego FROM TorneosFechas WHERE IdTorneo = " & id & " ORDER BY FechaJuego").Rows.Cast(Of DataRow)().Select(Function(r) CDate(r(0)).Date).ToList()
            Assert.Equal({#4/4/2025#, #4/5/2025#, #4/6/2025#}, fechas)
            Assert.Contains("Copa Otoño", Listado(abm, "NombreTorneo"))
        End Using
    End Sub

    ' ---- Tournaments' administration (tournament 60 and golfer 8201 "Golfista, Beto" of CanchasGolfTests) ----

    ''' <summary>The federation's golfers: golfer 8201 under matricula 7788 with handicap 9, and another one.</summary>
    Private Shared Sub Federacion()
        ' All Golfistas rows are deleted first, so each test that calls this starts from exactly
        ' these two federation golfers (7788 with handicap 9, and 7789).
        BaseSiClubWin.Consultar("DELETE FROM Golfistas; INSERT INTO Golfistas (Matricula, Nombre, IdClub, Handicap, FechaNacimiento, Sexo, IdCategoria) " &
                                "VALUES (7788, 'Golfista, Beto', '10', 9, '1980-05-10', 'M', '1'), (7789, 'Otro, Jugador', '10', 20, '1970-01-01', 'M', '1')")
    End Sub

    <Fact>
    Public Sub ElConsolidadoDelTorneoCuentaLosJugadoresYSumaLoCobrado()
        Torneo()
        ' The callback checks that the enrollment detail shows an amount paid of 500.00; the
        ' consolidated report must later report that same 500 as collected.
        Using dialogos As New Dialogos(), f = Inscribir("Golfista, Beto", dialogos, Sub(d) Assert.Equal("500.00", Texto(d, "txtMontoAbonado").Text))
            Dim consolidado As Dictionary(Of String, String) = Nothing
            ' The report viewer handler is set before the toolbar click and copies the report's
            ' parameters into consolidado; if the viewer never opens, consolidado stays Nothing
            ' and the next assert fails with the messages shown.
            Using New Dialogo(Of VisorReportes)(Sub(v) consolidado = Parametros(v))
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbConsolidadoPorTorneo").PerformClick()
            End Using
            Assert.True(consolidado IsNot Nothing, String.Join(" | ", dialogos.Mensajes))
            Assert.Equal("Copa Primavera", consolidado("Torneo"))
            Assert.Equal("1", consolidado("CantidadJugadores"))
            ' Commas in the amount text are turned into points before CDec converts it for the
            ' comparison with 500.
            Assert.Equal(500D, CDec(consolidado("Cobrado").Replace(",", ".")))
        End Using
    End Sub

    <Fact>
    Public Sub ElGolfistaBuscadoEnLaFederacionActualizaHandicapYMatriculaDelSocio()
        Torneo()
        Federacion()
        Using dialogos As New Dialogos(), f = Inscribir("Golfista, Beto", dialogos, Sub(d)
                                                                                   ' Only one of the two federation golfers has this
                                                                                   ' socio's name, so the search grid must hold a
                                                                                   ' single row; that row is selected and btnActualizar
                                                                                   ' is pressed.
                                                                                   Using New Dialogo(Of AdminTorneosGolfistas)(Sub(g)
                                                                                                                                   Dim grilla = Ctl(Of DataGridView)(g, "dgvDetalle")
                                                                                                                                   Assert.Equal(1, grilla.Rows.Count)
                                                                                                                                   grilla.Rows(0).Selected = True
                                                                                                                                   Ctl(Of Button)(g, "btnActualizar").PerformClick()
                                                                                                                               End Sub)
                                                                                       Dim link = Ctl(Of LinkLabel)(d, "lnkActualizarInfo")
                                                                                       ' OnLinkClicked is protected, so it is called
                                                                                       ' through reflection with the label's first link,
                                                                                       ' which raises LinkClicked as a real click would;
                                                                                       ' the golfer search handler above is already in
                                                                                       ' place when it fires.
                                                                                       GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
                                                                                   End Using
                                                                               End Sub)
            ' Socio 8201 must now carry the federation values, handicap 9 and matricula 7788, and
            ' the tournament 60 enrollment must also hold handicap 9.
            Dim socio = BaseSiClubWin.Consultar("SELECT Handicap, Matricula FROM Clientes WHERE IdCliente = 8201").Rows(0)
            Assert.True(9 = CInt(socio("Handicap")), String.Join(" | ", dialogos.Mensajes))
            Assert.Equal(7788, CInt(socio("Matricula")))
            Assert.Equal(9, CInt(BaseSiClubWin.Consultar("SELECT Handicap FROM TorneosSocios WHERE IdTorneo = 60").Rows(0)(0)))
        End Using
    End Sub

    <Fact>
    Public Sub LosInscriptosSeExportanAExcelYAPdf()
        Torneo()
        Dim carpeta = Path.Combine(Path.GetTempPath(), "siclub_torneos")
        Directory.CreateDirectory(carpeta)
        Dim xls = Path.Combine(carpeta, "inscriptos.xls"), pdf = Path.Combine(carpeta, "inscriptos.pdf")
        ' Both files are removed first, so the File.Exists asserts prove that this run wrote them.
        File.Delete(xls) : File.Delete(pdf)
        Using dialogos As New Dialogos(), f = Inscribir("Golfista, Beto", dialogos)
            Dim exportar = CType(Ctl(Of ToolStrip)(f, "tstSocios").Items("tsddExportar"), ToolStripDropDownItem)
            ' GuardarComo(xls) is in effect only during the Excel click, so that export goes to
            ' the path that is checked below; the PDF click gets its own scope for its own path.
            Using CuotasTests.GuardarComo(xls)
                exportar.DropDownItems("tsmiAExcel").PerformClick()
            End Using
            Using CuotasTests.GuardarComo(pdf)
                exportar.DropDownItems("tsmiAPDF").PerformClick()
            End Using
            Assert.True(File.Exists(xls), String.Join(" | ", dialogos.Mensajes))
            Using s = File.OpenRead(xls)
                Dim hoja = New NPOI.HSSF.UserModel.HSSFWorkbook(s).GetSheetAt(0)
                ' Every row of the first sheet is read; rows that GetRow returns as Nothing are
                ' skipped, and all remaining cells are flattened to their text so values can be
                ' searched regardless of their column.
                Dim celdas = Enumerable.Range(0, hoja.LastRowNum + 1).Select(Function(i) hoja.GetRow(i)).Where(Function(r) r IsNot Nothing).
                    SelectMany(Function(r) r.Cells).Select(Function(c) c.ToString()).ToList()
                Assert.Contains("Golfista, Beto", celdas)
                ' Along with the name, the exported sheet must hold this value as a cell's text.
                Assert.Contains("82010101", celdas)
            End Using
            Assert.True(File.Exists(pdf), String.Join(" | ", dialogos.Mensajes))
            ' A PDF file begins with the ASCII header "%PDF-", so its first five bytes show that a
            ' PDF was written.
            Assert.Equal("%PDF-", Text.Encoding.ASCII.GetString(File.ReadAllBytes(pdf), 0, 5))
        End Using
    End Sub

    <Fact>
    Public Sub UnGolfistaNuevoSeGrabaComoSocioConSuHandicapYMatricula()
        SociosTests.Datos()
        ' The socio is deleted by document number first, so the new-golfist save does not meet
        ' this document from an earlier run.
        BaseSiClubWin.Consultar("DELETE FROM Clientes WHERE NroDocCliente = 83020202")
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("AdministracionTorneos")
            ' The detail is driven once its load (which may show a message) is over, and disposed at the end.
            Dim detalle As SociosGolfDetalle = Nothing
            SociosTests.AlAbrir(Of SociosGolfDetalle)(Sub(det)
                                                      detalle = det
                                                      Ctl(Of Brivitia.Controles.TextBox)(det, "txtNombreSocio").Text = "Nuevo, Golfista"
                                                      Ctl(Of Brivitia.Controles.TextBox)(det, "txtNroDocCliente").Text = "83020202"
                                                      Ctl(Of Brivitia.Controles.TextBox)(det, "txtDireccion").Text = "Córdoba 1234"
                                                      Ctl(Of Brivitia.Controles.TextBox)(det, "txtDireccionCobro").Text = "Córdoba 1234"
                                                      Ctl(Of Brivitia.Controles.ComboBox)(det, "cboCobrador").SelectedValue = 1
                                                      Ctl(Of Brivitia.Controles.ComboBox)(det, "cmbCategoriaPrincipal").SelectedValue = 1
                                                      Ctl(Of Brivitia.Controles.TextBox)(det, "txtHandicap").Text = "15"
                                                      Ctl(Of Brivitia.Controles.TextBox)(det, "txtMatricula").Text = "6655"
                                                      Buscar(det, "bscCodigoLocalidad", "2000")
                                                      Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                  End Sub)
            ' The click opens SociosGolfDetalle, which AlAbrir fills and accepts; the captured
            ' detalle is disposed only after the click returns.
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbNuevoGolfista").PerformClick()
            detalle.Dispose()
            Dim t = BaseSiClubWin.Consultar("SELECT Handicap, Matricula FROM Clientes WHERE NroDocCliente = 83020202")
            Assert.True(1 = t.Rows.Count, String.Join(" | ", dialogos.Mensajes))
            ' The new socio row must keep the handicap 15 and matricula 6655 typed into the golf
            ' detail.
            Assert.Equal(15, CInt(t.Rows(0)("Handicap")))
            Assert.Equal(6655, CInt(t.Rows(0)("Matricula")))
        End Using
    End Sub

    ' ---- Federation import ----

    <Fact>
    Public Sub LaPlanillaDeLaFederacionSeImportaAGolfistasYPasaElHandicapALosSocios()
        Torneo()
        Federacion()
        Dim xls = Path.Combine(Path.GetTempPath(), "siclub_federacion.xls")
        Dim libro As New NPOI.HSSF.UserModel.HSSFWorkbook()
        Dim hoja = libro.CreateSheet("FEDERACION")
        ' The first row holds the federation's column headers. The second golfer's name contains a
        ' straight apostrophe, which the later assert expects to find stored as "´".
        Dim datos = {New Object() {"MATRICULA", "APELLIDO_NOMBRES", "CLUB", "HCP", "FECHA_NACIMIENTO", "SEXO", "CATEGORIA"},
                     New Object() {4455.0, "GOLFISTA, BETO", 10.0, 5.0, "10/05/1980", "M", 1.0},
                     New Object() {9001.0, "D'ARCY, ANA", 12.0, 30.0, "02/03/1990", "F", 2.0}}
        For i = 0 To datos.Length - 1
            Dim fila = hoja.CreateRow(i)
            For c = 0 To datos(i).Length - 1
                ' Numbers are written as numeric cells and everything else as text cells, so the
                ' import reads the same mix of cell types a real federation sheet would hold.
                If TypeOf datos(i)(c) Is Double Then fila.CreateCell(c).SetCellValue(CDbl(datos(i)(c))) Else fila.CreateCell(c).SetCellValue(CStr(datos(i)(c)))
            Next
        Next
        Using s = File.Create(xls)
            libro.Write(s)
        End Using

        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("SociosActualizarInfoFederacion")
            Dim barra = Ctl(Of ToolStrip)(f, "tstBarra")
            Using CuotasTests.GuardarComo(xls)
                barra.Items("tsbImportar").PerformClick()
            End Using
            ' The grid must show the two data rows, without the header row.
            Assert.True(2 = Ctl(Of UltraGrid)(f, "ugvGolfistas").Rows.Count, String.Join(" | ", dialogos.Mensajes))
            ' After the update the Golfistas table holds only the imported rows: 7788 and 7789 are
            ' gone, and each row, joined with spaces, reads as matricula, name and handicap.
            barra.Items("tsbActualizarTablas").PerformClick()
            Dim golfistas = BaseSiClubWin.Consultar("SELECT Matricula, Nombre, Handicap FROM Golfistas ORDER BY Matricula")
            Assert.Equal({"4455 GOLFISTA, BETO 5", "9001 D´ARCY, ANA 30"}, golfistas.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r.ItemArray)).ToArray())
            barra.Items("tsbActualizarInfoSocios").PerformClick()
            ' Socio 8201 ends with handicap 5 from the imported row, and the success message must
            ' have been shown.
            Assert.Equal(5, CInt(BaseSiClubWin.Consultar("SELECT Handicap FROM Clientes WHERE IdCliente = 8201").Rows(0)(0)))
            Assert.Contains("Se actualizaron satisfactoriamente el Handicap de los socios.", dialogos.Mensajes)
        End Using
    End Sub

    <Fact>
    Public Sub UnaFilaConHandicapNoNumericoDejaLosGolfistasComoEstaban()
        Federacion()
        Dim planilla As New DataTable()
        For Each c In {"MATRICULA", "APELLIDO_NOMBRES", "CLUB", "HCP", "FECHA_NACIMIENTO", "SEXO", "CATEGORIA"}
            planilla.Columns.Add(c)
        Next
        ' The grid is fed a string table directly, with no file import; the second row's handicap
        ' "NC" is not a number.
        planilla.Rows.Add("4455", "GOLFISTA, BETO", "10", "5", "10/05/1980", "M", "1")
        planilla.Rows.Add("9001", "ARCE, ANA", "12", "NC", "02/03/1990", "F", "2")
        Using dialogos As New Dialogos(), f = PantallaMenu.Abrir(Of Form)("SociosActualizarInfoFederacion")
            Ctl(Of UltraGrid)(f, "ugvGolfistas").DataSource = planilla
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbActualizarTablas").PerformClick()
        End Using
        ' Neither imported row is kept, not even the valid 4455, so the table still holds exactly
        ' the two golfers that Federacion seeded.
        Assert.Equal({7788, 7789}, BaseSiClubWin.Consultar("SELECT Matricula FROM Golfistas ORDER BY Matricula").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(0))).ToArray())
    End Sub

End Class

Imports Brivitia.SiClub.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Courts and golf: each screen opened as its menu entry (or the screen that opens it) opens it, its controls
''' filled and its buttons pressed, then what the database, the grid, the report viewer or the written file holds.
''' </summary>
<Collection("siclub_win")>
Public Class CanchasGolfTests

    ''' <summary>
    ''' Drives the next modal form of type T when it shows: accion fills and presses it; the form is closed if still open,
    ''' and disposed when the returned object is (dialogs the screens leave undisposed).
    ''' </summary>
    Friend Class Dialogo(Of T As Form)
        Implements IDisposable
        ''' <summary>
        ''' This is the form the timer found; later ticks skip it, and Dispose disposes it.
        ''' </summary>
        Public Form As T
        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread through the message loop, which a modal
        ''' ShowDialog keeps running, so the handler runs while the screen's call is still blocked.
        ''' </summary>
        Private ReadOnly _timer As New Timer With {.Interval = 100}

        Public Sub New(ByVal accion As Action(Of T))
            AddHandler _timer.Tick, Sub()
                                        ' Only a visible form of type T counts, so a form created
                                        ' but not yet shown, or the one already handled, is passed
                                        ' over.
                                        Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible AndAlso x IsNot Form)
                                        If f Is Nothing Then Return
                                        ' The timer stops before the action runs, so the message
                                        ' loop that the action's clicks and message boxes drive
                                        ' can't start a second run on the same form.
                                        _timer.Stop()
                                        Form = f
                                        accion(f)
                                        ' An action that leaves the form open, for example when
                                        ' Aceptar failed its checks, would block the test forever,
                                        ' so the form is closed to let ShowDialog return.
                                        If f.Visible Then f.Close()
                                    End Sub
            _timer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _timer.Dispose()
            ' Form stays Nothing when no form of type T ever showed, and only a found form is
            ' disposed.
            If Form IsNot Nothing Then Form.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' The button is found by name among the items of the tstBarra toolbar, and PerformClick raises
    ''' its Click as a user's click would.
    ''' </summary>
    Private Shared Sub Boton(ByVal f As Form, ByVal nombre As String)
        Ctl(Of ToolStrip)(f, "tstBarra").Items(nombre).PerformClick()
    End Sub

    ''' <summary>
    ''' The search goes through every nested container, and Single fails the test when the name is
    ''' missing or used twice.
    ''' </summary>
    Friend Shared Function Texto(ByVal f As Control, ByVal nombre As String) As Control
        Return f.Controls.Find(nombre, True).Single()
    End Function

    ''' <summary>
    ''' The value is the first column of the first row, or Nothing when the query returns no rows.
    ''' </summary>
    Private Shared Function Valor(ByVal sql As String) As Object
        Dim t = BaseSiClubWin.Consultar(sql)
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0)(0))
    End Function

    ' ---- Courts (menu Canchas) ----

    ''' <summary>Court type 4 (Paddle), which database/SiClub.sql ships (no screen edits court types).</summary>
    Private Shared Sub TipoCancha()
        ' The type is inserted only when it is missing, so any test can call this in any order;
        ' Consultar serves for statements as well as queries.
        BaseSiClubWin.Consultar("INSERT INTO TipoCancha (idTipoCancha, NombretipoCancha) SELECT 4, 'Paddle' WHERE NOT EXISTS (SELECT 1 FROM TipoCancha WHERE idTipoCancha = 4)")
    End Sub

    <Fact>
    Public Sub UnaCanchaNuevaSeGrabaConElProximoCodigoYSeListaYConTurnosNoSeBorra()
        TipoCancha()
        ' The message-box answerer is listed first, so VB disposes it last, after the screen, and
        ' it still answers any message the screen shows while closing.
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of ABMCanchas)("ABMCanchas")
            ' With no courts COALESCE gives 0, so the expected code is 1; otherwise it is the
            ' highest code plus one.
            Dim esperado = CInt(Valor("SELECT COALESCE(MAX(idCancha), 0) FROM Canchas")) + 1
            ' The helper is created before Nuevo is pressed, because the detail's ShowDialog
            ' blocks Boton until that form closes.
            Using New Dialogo(Of ABMCanchasDetalle)(Sub(det)
                                                      Texto(det, "txtNombreCancha").Text = "Cancha Central"
                                                      Texto(det, "txtCapacidad").Text = "4"
                                                      ' Type 4 is the one TipoCancha has just ensured.
                                                      CType(Texto(det, "cmbTipoCancha"), ComboBox).SelectedValue = 4
                                                      Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                  End Sub)
                Boton(abm, "tsbNuevo")
            End Using
            Dim fila = BaseSiClubWin.Consultar("SELECT * FROM Canchas WHERE NombreCancha = 'Cancha Central'")
            ' On failure, the texts of the message boxes the screen showed are printed, which
            ' tells why nothing was saved.
            Assert.True(1 = fila.Rows.Count, String.Join(" | ", dialogos.Mensajes))
            Assert.Equal(esperado, CInt(fila.Rows(0)("idCancha")))
            Assert.Equal(4, CInt(fila.Rows(0)("idTipoCancha")))
            ' No hours are entered in the detail, yet the row holds 9:00 as its start.
            Assert.Equal("9:00", fila.Rows(0)("horausoDesde").ToString())
            Dim grilla = Ctl(Of DataGridView)(abm, "dgvDatos")
            Dim r = grilla.Rows.Cast(Of DataGridViewRow)().Single(Function(x) x.Cells("NombreCancha").Value.ToString() = "Cancha Central")

            ' A booking on the new court, added by SQL, is what the delete must refuse to break.
            BaseSiClubWin.Consultar("INSERT INTO turnocancha (idCancha, fechaturno, horario, TurnoFijo) VALUES (" & esperado & ", '2025-01-01', '9:30', 0)")
            ' The court's row is made current before Borrar is pressed.
            grilla.CurrentCell = r.Cells(0)
            Boton(abm, "tsbBorrar")
            ' The refusal shows in the message text, and the court row is still in the table.
            Assert.Contains(dialogos.Mensajes, Function(m) m.Contains("turnos asociados"))
            Assert.Equal(1, BaseSiClubWin.Consultar("SELECT * FROM Canchas WHERE NombreCancha = 'Cancha Central'").Rows.Count)
        End Using
    End Sub


    ''' <summary>The parameters the report viewer stand-in shows (its grid "Parametros").</summary>
    Friend Shared Function Parametros(ByVal visor As Form) As Dictionary(Of String, String)
        ' The grid's DataSource must be a DataTable with Parametro and Valor columns; a repeated
        ' parameter name would make ToDictionary throw.
        Dim tabla = CType(Ctl(Of DataGridView)(visor, "Parametros").DataSource, DataTable)
        Return tabla.Rows.Cast(Of DataRow)().ToDictionary(Function(r) r("Parametro").ToString(), Function(r) r("Valor").ToString())
    End Function

    <Fact>
    Public Sub UnaTarifaNuevaSeGrabaParaLaCanchaElegida()
        ' Courts 50 and 51 are reset first, so the combo can offer court 51.
        Canchas()
        Using dialogos As New Dialogos(), abm = PantallaMenu.Abrir(Of ABMTarifas)("ABMTarifas")
            Using New Dialogo(Of ABMTarifasDetalle)(Sub(det)
                                                      CType(Texto(det, "cmbCancha"), ComboBox).SelectedValue = 51
                                                      ' The hours are set as combo text rather than by
                                                      ' value.
                                                      CType(Texto(det, "cmbDesde"), ComboBox).Text = "18:00"
                                                      CType(Texto(det, "cmbHasta"), ComboBox).Text = "23:00"
                                                      Texto(det, "txtmonto").Text = "300"
                                                      Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                  End Sub)
                Boton(abm, "tsbNuevo")
            End Using
            Dim fila = BaseSiClubWin.Consultar("SELECT * FROM tarifaCancha WHERE idCancha = 51")
            Assert.True(1 = fila.Rows.Count, String.Join(" | ", dialogos.Mensajes))
            Assert.Equal("18:00", fila.Rows(0)("horaDesde").ToString())
            Assert.Equal(300D, CDec(fila.Rows(0)("monto")))
            ' No visitor amount was typed, and it is stored as 0.
            Assert.Equal(0D, CDec(fila.Rows(0)("MontoVisitante")))
            ' The list shows the court by its name.
            Assert.Contains(Ctl(Of DataGridView)(abm, "dgvDatos").Rows.Cast(Of DataGridViewRow)(), Function(r) r.Cells("NombreCancha").Value.ToString() = "Cancha Noche")
        End Using
    End Sub

    ''' <summary>Court 50 (8 to 10 hs, 100 a member hour and 150 a visitor hour), court 51, a member and a visitor.</summary>
    Private Shared Sub Canchas()
        TipoCancha()
        ' Rows that point at courts 50 and 51 are deleted before the courts, and the member and
        ' the visitor before their inserts, so this setup can run again before every test that
        ' calls it.
        BaseSiClubWin.Consultar("DELETE FROM turnocancha WHERE idCancha IN (50, 51); DELETE FROM tarifaCancha WHERE idCancha IN (50, 51); DELETE FROM Canchas WHERE idCancha IN (50, 51); " &
            "INSERT INTO Canchas (idCancha, NombreCancha, capacidad, habilitada, idTipoCancha, horausoDesde, horausoHasta) VALUES (50, 'Cancha Turnos', 4, 1, 4, '8:00', '10:00'); " &
            "INSERT INTO Canchas (idCancha, NombreCancha, capacidad, habilitada, idTipoCancha, horausoDesde, horausoHasta) VALUES (51, 'Cancha Noche', 4, 1, 4, '18:00', '23:00'); " &
            "INSERT INTO tarifaCancha (idTarifa, horaDesde, horaHasta, idCancha, monto, MontoVisitante) VALUES (500, '8:00', '10:00', 50, 100, 150); " &
            "DELETE FROM Clientes WHERE IdCliente = 8101; DELETE FROM Visitantes WHERE NroDocVisitante = 81020202; " &
            "INSERT INTO Clientes (IdCliente, CodigoCliente, NombreCliente, TipoDocCliente, NroDocCliente, Activo, EsVisitante, Telefono, Celular) VALUES (8101, 8101, 'Gómez, Ana', 'DNI', 81010101, 1, 0, '4551234', '1561234'); " &
            "INSERT INTO Visitantes (TipoDocVisitante, NroDocVisitante, NombreVisitante, Telefono, Celular) VALUES ('DNI', 81020202, 'Visita, Pedro', '4300000', '1500000')")
    End Sub

    ''' <summary>The booking grid on court 50 on 10/3/2025, with the 9:30 slot clicked.</summary>
    Private Shared Function Turnos() As ABMTurnos
        ' The court, then the day, then the slot are set in the order a user picks them.
        Dim f = PantallaMenu.Abrir(Of ABMTurnos)("ABMTurnos")
        CType(Texto(f, "cmbCancha"), ComboBox).SelectedValue = 50
        Ctl(Of MonthCalendar)(f, "dtpFEcha").SetDate(#3/10/2025#)
        Clic(f, "9:30")
        Return f
    End Function

    ''' <summary>The grid's display: the DataGridView the grid shows its rows in.</summary>
    Private Shared Function Vista(ByVal f As Form) As DataGridView
        ' The rows are reached through the grid's first child control, which holds a single
        ' DataGridView; Single fails if that layout changes.
        Return Ctl(Of UltraGrid)(f, "grdTurnos").Controls(0).Controls.OfType(Of DataGridView)().Single()
    End Function

    ''' <summary>Clicks the slot's row on screen: the left button pressed and released on its Cancha cell.</summary>
    Private Shared Sub Clic(ByVal f As Form, ByVal horario As String)
        Dim v = Vista(f)
        ' Each displayed row's Tag is the UltraGridRow of its slot, so the row is matched by
        ' reference to what Slot returns.
        Dim fila = v.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Tag Is Slot(f, horario))
        ' The row is scrolled into view first, because GetCellDisplayRectangle gives an empty
        ' rectangle for a row that isn't displayed and the click would land outside the cell.
        v.FirstDisplayedScrollingRowIndex = fila.Index
        Dim celda = v.GetCellDisplayRectangle(v.Columns("Cancha").Index, fila.Index, False)
        ' The click lands at the centre of the Cancha cell; a cell at X 100 that is 80 wide, for
        ' example, gives X 140.
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, celda.X + celda.Width \ 2, celda.Y + celda.Height \ 2, 0)
        For Each evento In {"OnMouseDown", "OnMouseUp", "OnMouseClick", "OnClick"}
            ' The protected handlers are called by reflection in the order a real click raises
            ' them; OnClick takes plain EventArgs, the other three take the mouse arguments.
            GetType(DataGridView).GetMethod(evento, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(v, {If(evento = "OnClick", EventArgs.Empty, e)})
        Next
        ' DoEvents lets whatever the click queued run before the test reads the screen.
        Application.DoEvents()
    End Sub

    ''' <summary>Presses an arrow key in the grid's display.</summary>
    Private Shared Sub Tecla(ByVal f As Form, ByVal tecla As Keys)
        Dim v = Vista(f)
        ' The grid takes focus first, as it would have when a user presses a key.
        v.Focus()
        ' ProcessDataGridViewKey is the protected method the DataGridView uses for navigation
        ' keys, so Down moves the current row as the real key would.
        GetType(DataGridView).GetMethod("ProcessDataGridViewKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(v, {New KeyEventArgs(tecla)})
        Application.DoEvents()
    End Sub

    Private Shared Function Slot(ByVal f As Form, ByVal horario As String) As UltraGridRow
        ' The slot is found by its horarioGrabar text, and Single fails when no row, or more than
        ' one, has it.
        Return Ctl(Of UltraGrid)(f, "grdTurnos").Rows.Cast(Of UltraGridRow)().Single(Function(r) r.Cells("horarioGrabar").Value.ToString() = horario)
    End Function

    <Fact>
    Public Sub UnSocioReservaUnTurnoQueLaGrillaMuestraConSuPrecioYSeLibera()
        ' Courts, tariff, member and visitor are reset first, so the result doesn't depend on
        ' earlier tests.
        Canchas()
        Using dialogos As New Dialogos(), f = Turnos()
            Using New Dialogo(Of ReservaSocio)(Sub(r)
                                                 ' The document number goes into the searcher and its
                                                 ' button is pressed, the way a user looks a member
                                                 ' up.
                                                 Dim b = Ctl(Of Brivitia.Controles.Buscador)(r, "bscCodigo")
                                                 b.Text = "81010101"
                                                 b.PresionarBoton()
                                                 ' Checking chktipo is what makes this booking fixed,
                                                 ' as TurnoFijo below shows.
                                                 CType(Texto(r, "chktipo"), CheckBox).Checked = True
                                                 Ctl(Of Button)(r, "btnAceptar").PerformClick()
                                             End Sub)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbReservaSocio").PerformClick()
            End Using
            ' A fixed booking takes the same slot every week for a year.
            Dim t = BaseSiClubWin.Consultar("SELECT * FROM turnocancha WHERE idCancha = 50 ORDER BY fechaturno")
            Assert.True(53 = t.Rows.Count, String.Join(" | ", dialogos.Mensajes))
            Assert.Equal("9:30", t.Rows(0)("horario").ToString())
            ' The first two rows are a week apart, starting on the day the grid shows.
            Assert.Equal(#3/10/2025#, CDate(t.Rows(0)("fechaturno")).Date)
            Assert.Equal(#3/17/2025#, CDate(t.Rows(1)("fechaturno")).Date)
            Assert.Equal(81010101L, CLng(t.Rows(0)("NroDocSocio")))
            Assert.True(CBool(t.Rows(0)("TurnoFijo")))
            Dim fila = Slot(f, "9:30")
            ' The slot's Cancha cell starts with the member's name.
            Assert.StartsWith("Gómez, Ana", fila.Cells("Cancha").Value.ToString())
            ' The grid shows tariff 500's prices for the slot: 100 for members and 150 for
            ' visitors.
            Assert.Equal(100D, CDec(fila.Cells("Monto").Value))
            Assert.Equal(150D, CDec(fila.Cells("MontoVisitante").Value))

            ' The slot is clicked again so that the release acts on it.
            Clic(f, "9:30")
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbQuitarReserva").PerformClick()
            ' Releasing the fixed booking from its first date removes all 53 rows, and the slot's
            ' Cancha cell goes blank.
            Assert.Equal(0, BaseSiClubWin.Consultar("SELECT * FROM turnocancha WHERE idCancha = 50").Rows.Count)
            Assert.Equal("", Slot(f, "9:30").Cells("Cancha").Value.ToString())
        End Using
    End Sub

    <Fact>
    Public Sub UnVisitanteReservaYElReciboLlevaElPrecioDeVisitante()
        Canchas()
        Using dialogos As New Dialogos(), f = Turnos()
            ' The slot above, then the arrow key down to 9:30.
            Clic(f, "8:60")
            Tecla(f, Keys.Down)
            Using New Dialogo(Of ReservaVisitante)(Sub(r)
                                                     Dim b = Ctl(Of Brivitia.Controles.Buscador)(r, "bscCodigo")
                                                     b.Text = "81020202"
                                                     b.PresionarBoton()
                                                     Ctl(Of Button)(r, "btnAceptar").PerformClick()
                                                 End Sub)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbReservaVisitante").PerformClick()
            End Using
            Dim t = BaseSiClubWin.Consultar("SELECT * FROM turnocancha WHERE idCancha = 50")
            Assert.True(1 = t.Rows.Count, String.Join(" | ", dialogos.Mensajes))
            Assert.Equal(81020202L, CLng(t.Rows(0)("NroDocVisitante")))
            ' A visitor's booking leaves the member document NULL.
            Assert.True(t.Rows(0)("NroDocSocio") Is DBNull.Value)
            ' The name is kept so it can be compared with the receipt's text.
            Dim nombre = Slot(f, "9:30").Cells("Cancha").Value.ToString()
            Assert.StartsWith("Visita, Pedro", nombre)

            Clic(f, "9:30")
            Dim recibo As Dictionary(Of String, String) = Nothing
            ' The receipt opens in a report viewer; the helper copies its parameters and then
            ' closes it.
            Using New Dialogo(Of VisorReportes)(Sub(v) recibo = Parametros(v))
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbEmitirRecibo").PerformClick()
            End Using
            ' If no viewer showed, recibo stays Nothing and the collected messages explain why.
            Assert.True(recibo IsNot Nothing, String.Join(" | ", dialogos.Mensajes))
            ' A decimal comma is turned into a point before conversion. 150 is the visitor price
            ' of one slot, compared to two decimal places.
            Assert.Equal(150D, CDec(recibo("ImporteTotal").Replace(",", ".")), 2)
            ' The receipt names the visitor after the prefix "Visitante: ".
            Assert.Equal("Visitante: " & nombre, recibo("SocioVisitante"))
            Assert.Equal("Cancha Turnos", recibo("Cancha"))
        End Using
    End Sub

    <Fact>
    Public Sub ConDosDiasMarcadosElTurnoSeGrabaEnElDiaQueMuestraLaGrilla()
        Canchas()
        Using dialogos As New Dialogos(), f = Turnos()
            ' Two days are marked, and the grid shows the first one.
            Ctl(Of MonthCalendar)(f, "dtpFEcha").SelectionRange = New SelectionRange(#3/10/2025#, #3/11/2025#)
            Clic(f, "9:30")
            Using New Dialogo(Of ReservaVisitante)(Sub(r)
                                                     Dim b = Ctl(Of Brivitia.Controles.Buscador)(r, "bscCodigo")
                                                     b.Text = "81020202"
                                                     b.PresionarBoton()
                                                     Ctl(Of Button)(r, "btnAceptar").PerformClick()
                                                 End Sub)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbReservaVisitante").PerformClick()
            End Using
            Dim t = BaseSiClubWin.Consultar("SELECT fechaturno FROM turnocancha WHERE idCancha = 50")
            Assert.True(1 = t.Rows.Count, String.Join(" | ", dialogos.Mensajes))
            ' The booking lands only on the first marked day, the one the grid shows.
            Assert.Equal(#3/10/2025#, CDate(t.Rows(0)(0)).Date)
            Assert.StartsWith("Visita, Pedro", Slot(f, "9:30").Cells("Cancha").Value.ToString())
        End Using
    End Sub


    <Fact>
    Public Sub LaSemanaMuestraLosTurnosYElDobleClicLlevaAlDiaYHorario()
        Canchas()
        ' A single booking two days after the grid's day, at slot 9:60, is added by SQL.
        BaseSiClubWin.Consultar("INSERT INTO turnocancha (idCancha, fechaturno, horario, TipoDocSocio, NroDocSocio, TurnoFijo) VALUES (50, '2025-03-12', '9:60', 'DNI', 81010101, 0)")
        Using dialogos As New Dialogos(), f = Turnos()
            ' A whole week is selected, from the grid's day to six days later.
            Ctl(Of MonthCalendar)(f, "dtpFEcha").SetSelectionRange(#3/10/2025#, #3/16/2025#)
            Dim reservado As String = Nothing
            Using New Dialogo(Of ABMTurnosSemanal)(Sub(s)
                                                     Dim grilla = Ctl(Of UltraGrid)(s, "grdTurnos")
                                                     ' Every cell of the weekly grid is searched for the
                                                     ' one that starts with the member's name, and Single
                                                     ' needs exactly one.
                                                     Dim celda = grilla.Rows.Cast(Of UltraGridRow)().SelectMany(Function(r) r.Cells.Cast(Of UltraGridCell)()).
                                                         Single(Function(c) If(c.Value, "").ToString().StartsWith("Gómez, Ana"))
                                                     ' The column header caption is read as a date and
                                                     ' written day first, so together with the slot it
                                                     ' reads "9:60 12/03/2025".
                                                     reservado = celda.Row.Cells("horarioGrabar").Value.ToString() & " " & CDate(celda.Column.Header.Caption).ToString("dd/MM/yyyy")
                                                     ' The grid's non-public double-click raiser is
                                                     ' called by reflection with the cell found above.
                                                     grilla.GetType().GetMethod("RaiseDoubleClickCell", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grilla, {celda})
                                                 End Sub)
                ' The weekly view opens from the calendar's context menu entry, found by its name
                ' versemana.
                f.Controls.Find("dtpFEcha", True)(0).ContextMenuStrip.Items("versemana").PerformClick()
            End Using
            Assert.True("9:60 12/03/2025" = reservado, String.Join(" | ", dialogos.Mensajes))
            ' After the double click, the day screen moves to that day and selects that slot.
            Assert.Equal(#3/12/2025#, Ctl(Of MonthCalendar)(f, "dtpFEcha").SelectionStart)
            Assert.True(Slot(f, "9:60").Selected)
            Assert.StartsWith("Gómez, Ana", Slot(f, "9:60").Cells("Cancha").Value.ToString())
        End Using
    End Sub


    ' ---- Golf tournaments (menu Golf) ----

    ''' <summary>
    ''' Tournament 60 (today and tomorrow, category 60, fee 60 of 500 for every age of member category 190), golfer 8201
    ''' (no debt) and golfer 8202 owing three fees, one more than TORNEOCUOTASPERMITIDAS (2).
    ''' </summary>
    Friend Shared Sub Torneo()
        ' The rows of tournament 60, its fee, its categories and the two golfers are deleted,
        ' child rows first, then inserted again, so each test starts from the same state. The
        ' tournament starts today, so it is current whenever the test runs.
        BaseSiClubWin.Consultar("DELETE FROM TorneosSocios WHERE IdTorneo = 60; DELETE FROM TorneosCategorias WHERE IdTorneo = 60; DELETE FROM TorneosTarifasGolf WHERE IdTorneo = 60; " &
            "DELETE FROM TorneosFechas WHERE IdTorneo = 60; DELETE FROM Torneos WHERE IdTorneo = 60; DELETE FROM TiposTorneos WHERE IdTipoTorneo = 60; " &
            "DELETE FROM CategoriasTorneos WHERE IdCategoriaTorneo = 60; DELETE FROM TarifasGolf WHERE IdTarifaGolf = 60; DELETE FROM CategoriasSociosTarifasGolf WHERE IdTarifaGolf = 60; " &
            "DELETE FROM CategoriasSocios WHERE IdCategoriaSocio = 190; DELETE FROM Clientes WHERE IdCliente IN (8201, 8202); DELETE FROM CtasCtesSocios WHERE nroDocSocio = 82020202; " &
            "INSERT INTO Localidades (IdLocalidad, NombreLocalidad) SELECT 1, 'Rosario' WHERE NOT EXISTS (SELECT 1 FROM Localidades WHERE IdLocalidad = 1); " &
            "INSERT INTO TiposTorneos (IdTipoTorneo, NombreTipoTorneo, HandicapAl85) VALUES (60, 'Medal Play', 0); " &
            "INSERT INTO CategoriasTorneos (IdCategoriaTorneo, NombreCategoriaTorneo) VALUES (60, 'Caballeros'); " &
            "INSERT INTO TarifasGolf (IdTarifaGolf, NombreTarifaGolf, MontoSugerido, AñosDesde, AñosHasta) VALUES (60, 'Mayores', 500, 0, 120); " &
            "INSERT INTO CategoriasSocios (IdCategoriaSocio, NombreCategoriaSocio, ImporteCuota, PuedeJugarGolf) VALUES (190, 'Golfista', 1000, 1); " &
            "INSERT INTO CategoriasSociosTarifasGolf (IdCategoriaSocio, IdTarifaGolf) VALUES (190, 60); " &
            "INSERT INTO Torneos (IdTorneo, NombreTorneo, IdTipoTorneo, Estado, FechaInicio, FechaFin, MaximoJugadores) VALUES (60, 'Copa Primavera', 60, 1, CONVERT(date, GETDATE()), DATEADD(day, 1, CONVERT(date, GETDATE())), 0); " &
            "INSERT INTO TorneosCategorias (IdTorneo, IdCategoriaTorneo) VALUES (60, 60); INSERT INTO TorneosFechas (IdTorneo, FechaJuego) VALUES (60, CONVERT(date, GETDATE())); " &
            "INSERT INTO TorneosTarifasGolf (IdTorneo, IdTarifaGolf, Monto) VALUES (60, 60, 500); " &
            "INSERT INTO Clientes (IdCliente, CodigoCliente, NombreCliente, TipoDocCliente, NroDocCliente, IdCategoria, Activo, EsVisitante, FechaNacimiento, Handicap, Matricula, FechaAlta, Direccion, DireccionTrabajo, Telefono, Celular, CorreoElectronico, Cuit, Observacion, NombreTrabajo, TelefonoTrabajo, CorreoTrabajo, Sexo, IdLocalidad, DebitoDirecto, IdCuentaBancariaClase, IdSucursal) VALUES (8201, 8201, 'Golfista, Beto', 'DNI', 82010101, 190, 1, 0, '1980-05-10', 12, 4455, '2020-01-01', '', '', '', '', '', '', '', '', '', '', 'M', 1, 0, 1, 1); " &
            "INSERT INTO Clientes (IdCliente, CodigoCliente, NombreCliente, TipoDocCliente, NroDocCliente, IdCategoria, Activo, EsVisitante, FechaNacimiento, Handicap, Matricula, FechaAlta, Direccion, DireccionTrabajo, Telefono, Celular, CorreoElectronico, Cuit, Observacion, NombreTrabajo, TelefonoTrabajo, CorreoTrabajo, Sexo, IdLocalidad, DebitoDirecto, IdCuentaBancariaClase, IdSucursal) VALUES (8202, 8202, 'Golfista Deudor, Carlos', 'DNI', 82020202, 190, 1, 0, '1975-01-20', 20, 4456, '2020-01-01', '', '', '', '', '', '', '', '', '', '', 'M', 1, 0, 1, 1)")
        ' Three periods give three unpaid CUOTA rows, each with its full 1000 as balance; the
        ' period doubles as the voucher number, so the rows differ.
        For periodo As Integer = 202501 To 202503
            BaseSiClubWin.Consultar("INSERT INTO CtasCtesSocios (tipoDocSocio, nroDocSocio, Periodo, IdTipoComprobante, NumeroComprobante, Fecha, FechaVencimiento, ImporteTotal, Saldo) " &
                                    "VALUES ('DNI', 82020202, " & periodo & ", 'CUOTA', " & periodo & ", '2025-01-01', '2025-01-10', 1000, 1000)")
        Next
    End Sub

    ''' <summary>The tournaments screen with tournament 60 selected; a new registration of the golfer named, enDetalle run in it before Aceptar.</summary>
    Friend Shared Function Inscribir(ByVal nombre As String, ByVal dialogos As Dialogos, Optional ByVal enDetalle As Action(Of AdministracionTorneosDetalle) = Nothing) As Form
        ' The screen opens by its menu name, and Consultar fills the tournament list.
        Dim f = PantallaMenu.Abrir(Of Form)("AdministracionTorneos")
        Ctl(Of Button)(f, "btnConsultar").PerformClick()
        Dim torneos = Ctl(Of DataGridView)(f, "dgvTorneos")
        ' Tournament 60's row is made current, so the new registration belongs to it.
        torneos.CurrentCell = torneos.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells("colTIdTorneo").Value.ToString() = "60").Cells("colTIdTorneo")
        Using New Dialogo(Of AdministracionTorneosDetalle)(Sub(det)
                                                             Dim b = Ctl(Of Brivitia.Controles.Buscador)(det, "bscSocio")
                                                             b.Text = nombre
                                                             b.PresionarBoton()
                                                             ' enDetalle runs after the search has loaded the
                                                             ' golfer and before Aceptar, so it sees the fees the
                                                             ' form offers.
                                                             If enDetalle IsNot Nothing Then enDetalle(det)
                                                             Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                         End Sub)
            ' Pressing the alta button opens the detail as a modal form, which the helper above
            ' drives.
            Ctl(Of ToolStrip)(f, "tstSocios").Items("tsbSocioAlta").PerformClick()
        End Using
        ' The screen stays open for the caller to check, and the caller's Using disposes it.
        Return f
    End Function

    <Fact>
    Public Sub UnGolfistaSeInscribeEnElTorneoYSeImprimeSuEtiqueta()
        ' Tournament 60 and its golfers are reset before the screen opens.
        Torneo()
        Using dialogos As New Dialogos(), f = Inscribir("Golfista, Beto", dialogos)
            Dim t = BaseSiClubWin.Consultar("SELECT * FROM TorneosSocios WHERE IdTorneo = 60")
            Assert.True(1 = t.Rows.Count, String.Join(" | ", dialogos.Mensajes))
            Assert.Equal(82010101L, CLng(t.Rows(0)("NroDocSocio")))
            ' The label was printed (the question answered Yes), so the registration is marked paid.
            Assert.True(CBool(t.Rows(0)("Pago")))
            ' The fee of the tournament for the member's age and category (500) is the amount paid.
            Assert.Equal(60, CInt(t.Rows(0)("IdTarifaGolf")))
            Assert.Equal(500D, CDec(t.Rows(0)("MontoAbonado")))
            ' The screen's registrations grid lists the new golfer.
            Assert.Contains(Ctl(Of UltraGrid)(f, "dgvTorneosSocios").Rows.Cast(Of UltraGridRow)(), Function(r) r.Cells("NroDocSocio").Value.ToString() = "82010101")
        End Using
    End Sub

    <Fact>
    Public Sub UnSocioQueDebeMasCuotasQueLasPermitidasNoSeInscribe()
        Torneo()
        Using dialogos As New Dialogos(), f = Inscribir("Golfista Deudor", dialogos)
            ' Three owed fees are over the limit; the message gives the count, and nothing is
            ' saved.
            Assert.Contains(dialogos.Mensajes, Function(m) m.Contains("adeuda 3 Cuotas"))
            Assert.Equal(0, BaseSiClubWin.Consultar("SELECT * FROM TorneosSocios WHERE IdTorneo = 60 AND NroDocSocio = 82020202").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub UnVisitanteSeInscribeEnElTorneoConLaTarifaDeVisitantes()
        ' Tournament 60 also offers fee 61 for visitors (ParaVisitante), and member 8203 of the same category is a visitor.
        Torneo()
        ' Fee 61 is marked ParaVisitante and the tournament charges 800 for it; member 8203 has
        ' EsVisitante set.
        BaseSiClubWin.Consultar("DELETE FROM TarifasGolf WHERE IdTarifaGolf = 61; DELETE FROM Clientes WHERE IdCliente = 8203; " &
            "INSERT INTO TarifasGolf (IdTarifaGolf, NombreTarifaGolf, MontoSugerido, AñosDesde, AñosHasta, ParaVisitante) VALUES (61, 'Visitantes', 800, 0, 120, 1); " &
            "INSERT INTO TorneosTarifasGolf (IdTorneo, IdTarifaGolf, Monto) VALUES (60, 61, 800); " &
            "INSERT INTO Clientes (IdCliente, CodigoCliente, NombreCliente, TipoDocCliente, NroDocCliente, IdCategoria, Activo, EsVisitante, FechaNacimiento, Handicap, Matricula, FechaAlta, Direccion, DireccionTrabajo, Telefono, Celular, CorreoElectronico, Cuit, Observacion, NombreTrabajo, TelefonoTrabajo, CorreoTrabajo, Sexo, IdLocalidad, DebitoDirecto, IdCuentaBancariaClase, IdSucursal) VALUES (8203, 8203, 'Visitante Torneo, Ana', 'DNI', 82030303, 190, 1, 1, '1990-03-01', 18, 4457, '2020-01-01', '', '', '', '', '', '', '', '', '', '', 'F', 1, 0, 1, 1)")
        Dim ofrecidas As New List(Of Integer)
        ' The fees the detail's combo offers are copied once the search has loaded the golfer.
        Using dialogos As New Dialogos(), f = Inscribir("Visitante Torneo", dialogos,
                                                         Sub(det) ofrecidas.AddRange(Ctl(Of ComboBox)(det, "cmbTarifa").Items.Cast(Of Brivitia.SiClub.Entidades.TarifaGolf)().Select(Function(x) x.IdTarifaGolf)))
            ' Only the visitors' fee is offered, not the fee of the member's category.
            Assert.True(ofrecidas.SequenceEqual({61}), String.Join(",", ofrecidas) & " | " & String.Join(" | ", dialogos.Mensajes))
            Dim t = BaseSiClubWin.Consultar("SELECT * FROM TorneosSocios WHERE IdTorneo = 60")
            Assert.True(1 = t.Rows.Count, String.Join(" | ", dialogos.Mensajes))
            Assert.Equal(82030303L, CLng(t.Rows(0)("NroDocSocio")))
            ' The registration takes fee 61 with the tournament's amount of 800, not the fee's
            ' suggested 800 or the member fee's 500.
            Assert.Equal(61, CInt(t.Rows(0)("IdTarifaGolf")))
            Assert.Equal(800D, CDec(t.Rows(0)("MontoAbonado")))
        End Using
    End Sub

End Class

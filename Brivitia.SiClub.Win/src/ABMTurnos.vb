' A daily court-booking screen. On load, and whenever the date or court changes, it rebuilds the
' grid: inicializarGrilla creates a fresh table (crearTablaGrilla), fills two half-hour rows per
' hour with tariffs (CargarHorarios, BuscarMonto), and then cargarTurnosDados overlays the stored
' bookings and colours them. The booking actions open a member or visitor dialog with this form as
' padre, then read the public fields below. They copy those values into every selected row, save
' each row through GrabarTurno, clear the fields and rebuild. Removal goes through QuitarTruno,
' and receipts are printed from the first selected row.
Option Strict Off

Imports System.Drawing
Imports System.Windows.Forms
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas
Imports Brivitia.Win
Imports System.Data
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports Brivitia.Controles

Imports Brivitia.SiClub.Entidades.Constantes

Public Class ABMTurnos
  Inherits BaseDetalle
  Private _publicos As Publicos
  ''' <summary>
  ''' The table currently bound to grdTurnos. Every inicializarGrilla call replaces it, so any
  ''' values or colours written into the previous rows are discarded.
  ''' </summary>
  Private dtGrilla As DataTable

  'Variables
  Public TipoDocSocio As String
  ''' <summary>
  ''' These fields act as a mailbox for the reservation dialogs. After a dialog closes, a non-empty
  ''' name is taken as a completed selection, and each handler resets all of them to empty, 0 and
  ''' False afterwards.
  ''' </summary>
  Public NroDocSocio As Integer
  Public NombreSocio As String
  Public TipoDocVisitante As String
  Public NroDocVisitante As Integer
  Public NombreVisitante As String
  Public TipoReserva As Boolean

  'Variables publicas
  Public fechaSemanal As Date
  ''' <summary>
  ''' Read by versemana_Click after the weekly dialog closes: fechaSemanal becomes the calendar
  ''' date, and horarioSemanal is matched against each row's horarioGrabar.
  ''' </summary>
  Public horarioSemanal As String
  ''' <summary>
  ''' This property and the ones below are aliases over the public fields of the same name without
  ''' the underscore, so writing through either name changes the same value.
  ''' </summary>
  Public Property _fechaSemanal() As DateTime
    Get
      Return fechaSemanal
    End Get
    Set(ByVal value As DateTime)
      fechaSemanal = value
    End Set
  End Property
  Public Property _horarioSemanal() As String
    Get
      Return horarioSemanal
    End Get
    Set(ByVal value As String)
      horarioSemanal = value
    End Set
  End Property

  Public Property _TipoDocSocio() As String
    Get
      Return TipoDocSocio
    End Get
    Set(ByVal value As String)
      TipoDocSocio = value
    End Set
  End Property
  Public Property _NroDocSocio() As Integer
    Get
      Return NroDocSocio
    End Get
    Set(ByVal value As Integer)
      NroDocSocio = value
    End Set
  End Property
  Public Property _NombreSocio() As String
    Get
      Return NombreSocio
    End Get
    Set(ByVal value As String)
      NombreSocio = value
    End Set
  End Property
  Public Property _TipoDocVisitante() As String
    Get
      Return TipoDocVisitante
    End Get
    Set(ByVal value As String)
      TipoDocVisitante = value
    End Set
  End Property
  Public Property _NroDocVisitante() As Integer
    Get
      Return NroDocVisitante
    End Get
    Set(ByVal value As Integer)
      NroDocVisitante = value
    End Set
  End Property
  Public Property _NombreVisitante() As String
    Get
      Return NombreVisitante
    End Get
    Set(ByVal value As String)
      NombreVisitante = value
    End Set
  End Property
  Public Property _TipoReserva() As Boolean
    Get
      Return TipoReserva
    End Get
    Set(ByVal value As Boolean)
      TipoReserva = value
    End Set
  End Property


  Public Sub New()
    MyBase.New()
    InitializeComponent()
  End Sub

  ''' <summary>
  ''' Keeps the given Turno in the inherited _entidad. The rest of this form works from the grid and
  ''' the calendar rather than from that entity.
  ''' </summary>
  Public Sub New(ByVal entidad As Turno)
    MyBase.New()
    InitializeComponent()
    _entidad = entidad
  End Sub

  Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
    ' The combo must be filled and given an index before any grid build, because CargarHorarios
    ' and cargarTurnosDados read cmbCancha.SelectedValue. If setting the index raises
    ' SelectedIndexChanged, the grid is built once there and again by the explicit calls below.
    MyBase.OnLoad(e)
    _publicos = New Publicos()
    _publicos.CargaComboCancha(cmbCancha)
    cmbCancha.SelectedIndex = 0

    cargarImagen()
    cmbCancha.Focus()
    inicializarGrilla()
    cargarTurnosDados()
  End Sub

  ''' <summary>
  ''' Supplies the Turnos rules object to BaseDetalle.
  ''' </summary>
  Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
    Return New Turnos
  End Function

  Protected Overrides Sub Aceptar()
    ' Accepting only closes the form. Bookings are already written row by row as they are made, so
    ' there is nothing pending to save here.
    Me.Close()
  End Sub

  Private Sub ABMTurnos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
    If e.KeyCode = Keys.F5 Then
      ' F5 reuses the toolbar refresh handler.
      tsbRefrescar_Click(tsbRefrescar, New EventArgs())

    End If
  End Sub

  Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
    ' The refresh works only through change events: a new court index or date fires the handlers
    ' that rebuild the grid. If the first court and today's date are already selected, no event
    ' fires and nothing is reloaded.
    cmbCancha.SelectedIndex = 0
    dtpFEcha.SetDate(Date.Now)
  End Sub

  Private Sub dtpFEcha_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles dtpFEcha.DateChanged
    ' The table is rebuilt before the bookings are overlaid, because cargarTurnosDados writes into
    ' the rows that inicializarGrilla has just created.
    inicializarGrilla()
    cargarTurnosDados()
  End Sub

  Private Sub cmbCancha_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCancha.SelectedIndexChanged
    inicializarGrilla()
    cargarTurnosDados()
    ' The court picture follows the court selection, so it is refreshed here but not on date
    ' changes.
    cargarImagen()
  End Sub

  Private Sub dtpFEcha_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dtpFEcha.MouseDown
    If e.Button = Windows.Forms.MouseButtons.Right Then
      ' The duplicate menu opens at the click position, in calendar coordinates.
      menuDuplicar.Show(dtpFEcha, e.X, e.Y)

    End If
  End Sub

  Private Sub versemana_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles versemana.Click
    ' Opens the weekly view for the calendar's selected range and court. Because _padre is this
    ' form, that dialog can set _fechaSemanal and _horarioSemanal before it closes.
    Dim dflt As New ABMTurnosSemanal
    dflt._fechaDesde = dtpFEcha.SelectionStart
    dflt._fechaHasta = dtpFEcha.SelectionEnd
    dflt._idCancha = cmbCancha.SelectedValue
    dflt._padre = Me
    dflt.ShowDialog()
    ' Moving the calendar raises DateChanged, which rebuilds the grid for the new day. The
    ' selection loop below therefore runs on the new rows; for example, a horarioSemanal of
    ' "18:30" selects the first half-hour row of hour 18.
    dtpFEcha.SetDate(_fechaSemanal)

    For Each fila As UltraGridRow In grdTurnos.DisplayLayout.Rows
      fila.Selected = False
      If fila.Cells("horarioGrabar").Value.ToString = _horarioSemanal Then
        fila.Selected = True
      End If
    Next


  End Sub

  Private Sub grdTurnos_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdTurnos.MouseDown


    ' The menu items are chosen from the first selected row. A slot with text in cancha is booked,
    ' so it offers a receipt and removal; a free slot offers the two booking options instead.
    If e.Button = Windows.Forms.MouseButtons.Right Then
      menucontextual.Show(grdTurnos, e.X, e.Y)
      If grdTurnos.Selected.Rows.Count > 0 AndAlso grdTurnos.Selected.Rows(0).Cells("cancha").Value.ToString <> String.Empty Then
        menucontextual.Items("tsmEmitirRecibo").Visible = True
        menucontextual.Items("tsmReservarSocio").Visible = False
        menucontextual.Items("tsmReservarVisitante").Visible = False
        menucontextual.Items("tsmQuitarReserva").Visible = True

      Else
        menucontextual.Items("tsmEmitirRecibo").Visible = False
        menucontextual.Items("tsmReservarSocio").Visible = True
        menucontextual.Items("tsmReservarVisitante").Visible = True
        menucontextual.Items("tsmQuitarReserva").Visible = False

      End If
    End If

  End Sub

  Private Sub tsmEmitirRecibo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmEmitirRecibo.Click
    generarRecibo()
  End Sub

  Private Sub tsmReservarSocio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmReservarSocio.Click
    ' Same flow as the member toolbar button, but without its exception handling.
    If grdTurnos.Selected.Rows.Count = 0 Then
      MessageBox.Show("Seleccione un horario", "Reservas", MessageBoxButtons.OK, MessageBoxIcon.Information)
    Else

      Dim dflt As New ReservaSocio
      dflt.padre = Me
      dflt.ShowDialog()

      ' An empty name after the dialog closes is treated as a cancelled dialog, and nothing is
      ' written.
      If _NombreSocio <> String.Empty Then
        ' Each selected slot is booked for the same member and saved separately, with its own
        ' horarioGrabar as the time key. For example, selecting the "18:30" and "18:60" rows books
        ' the whole of hour 18.
        For Each rowActivo As UltraGridRow In grdTurnos.Selected.Rows

          rowActivo.Cells("cancha").Value = NombreSocio
          rowActivo.Cells("tipodocSocio").Value = TipoDocSocio
          rowActivo.Cells("nrodocSocio").Value = NroDocSocio
          rowActivo.Cells("tipodocVisitante").Value = String.Empty
          rowActivo.Cells("nrodocVisitante").Value = String.Empty
          rowActivo.Cells("TurnoFijo").Value = TipoReserva

          ' These colours last only until the rebuild below replaces the rows. The rebuild also
          ' turns the bare name into the name, phone and mobile text that cargarTurnosDados
          ' composes.
          rowActivo.Cells("horario2").Appearance.BackColor = System.Drawing.Color.Green
          rowActivo.Cells("cancha").Appearance.BackColor = System.Drawing.Color.Bisque
          GrabarTurno(rowActivo.Cells("idCancha").Value, rowActivo.Cells("fecha").Value, rowActivo.Cells("horarioGrabar").Value.ToString, rowActivo.Cells("turnofijo").Value, rowActivo.Cells("tipodocSocio").Value.ToString, rowActivo.Cells("nrodocSocio").Value.ToString, rowActivo.Cells("tipodocVisitante").Value.ToString, rowActivo.Cells("nrodocVisitante").Value.ToString)

        Next
        ' The mailbox fields are cleared so that the next dialog starts from empty values.
        TipoDocSocio = ""
        NroDocSocio = 0
        NombreSocio = ""
        TipoDocVisitante = ""
        NroDocVisitante = 0
        NombreVisitante = ""
        TipoReserva = False

        inicializarGrilla()
        cargarTurnosDados()
      End If

    End If
  End Sub
  Private Sub tsmReservarVisitante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmReservarVisitante.Click
    ' Visitor counterpart of the member booking: the member document cells are blanked, and the
    ' visitor's document and fixed-booking flag are stored instead.
    If grdTurnos.Selected.Rows.Count = 0 Then
      MessageBox.Show("Seleccione un horario", "Reservas", MessageBoxButtons.OK, MessageBoxIcon.Information)
    Else

      Dim dflt As New ReservaVisitante
      dflt.padre = Me
      dflt.ShowDialog()

      If NombreVisitante <> String.Empty Then
        For Each rowActivo As UltraGridRow In grdTurnos.Selected.Rows

          rowActivo.Cells("cancha").Value = NombreVisitante
          rowActivo.Cells("tipodocSocio").Value = String.Empty
          rowActivo.Cells("nrodocSocio").Value = String.Empty
          rowActivo.Cells("tipodocVisitante").Value = TipoDocVisitante
          rowActivo.Cells("nrodocVisitante").Value = NroDocVisitante
          rowActivo.Cells("TurnoFijo").Value = TipoReserva

          rowActivo.Cells("horario2").Appearance.BackColor = System.Drawing.Color.Green
          rowActivo.Cells("cancha").Appearance.BackColor = System.Drawing.Color.Bisque
          GrabarTurno(rowActivo.Cells("idCancha").Value, rowActivo.Cells("fecha").Value, rowActivo.Cells("horarioGrabar").Value.ToString, rowActivo.Cells("turnofijo").Value, rowActivo.Cells("tipodocSocio").Value.ToString, rowActivo.Cells("nrodocSocio").Value.ToString, rowActivo.Cells("tipodocVisitante").Value.ToString, rowActivo.Cells("nrodocVisitante").Value.ToString)

        Next
        TipoDocSocio = ""
        NroDocSocio = 0
        NombreSocio = ""
        TipoDocVisitante = ""
        NroDocVisitante = 0
        NombreVisitante = ""
        TipoReserva = False

        inicializarGrilla()
        cargarTurnosDados()
      End If

    End If
  End Sub
  Private Sub tsmQuitarReserva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmQuitarReserva.Click
    ' Only selected rows that actually hold a booking are cleared and deleted. Free rows in the
    ' selection are skipped silently.
    If grdTurnos.Selected.Rows.Count = 0 Then
      MessageBox.Show("Seleccione un horario", "Reservas", MessageBoxButtons.OK, MessageBoxIcon.Information)
    Else

      For Each rowActivo As UltraGridRow In grdTurnos.Selected.Rows
        If rowActivo.Cells("cancha").Value.ToString <> String.Empty Then
          rowActivo.Cells("cancha").Value = Nothing

          rowActivo.Cells("nrodocSocio").Value = Nothing
          rowActivo.Cells("tipodocSocio").Value = Nothing
          rowActivo.Cells("horario2").Appearance.BackColor = System.Drawing.Color.White
          rowActivo.Cells("cancha").Appearance.BackColor = System.Drawing.Color.White
          ' The deletion is keyed by court, date, horarioGrabar and the row's fixed-booking flag.
          QuitarTruno(rowActivo.Cells("idCancha").Value, rowActivo.Cells("fecha").Value, rowActivo.Cells("horarioGrabar").Value.ToString, rowActivo.Cells("turnofijo").Value)

        End If
      Next


      ' Rebuilding reloads the grid from the stored bookings, so it shows what remains after the
      ' deletions.
      inicializarGrilla()
      cargarTurnosDados()

    End If

  End Sub

  Private Sub tsbReservaSocio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbReservaSocio.Click
    ' Unlike the context-menu version, any exception raised by the dialog or by saving is shown as
    ' a message here. Rows saved before the failure stay saved, and the mailbox fields keep their
    ' values because the reset is skipped.
    Try

      If grdTurnos.Selected.Rows.Count = 0 Then
        MessageBox.Show("Seleccione un horario", "Reservas", MessageBoxButtons.OK, MessageBoxIcon.Information)
      Else

        Dim dflt As New ReservaSocio
        dflt.padre = Me
        dflt.ShowDialog()

        If _NombreSocio <> String.Empty Then
          For Each rowActivo As UltraGridRow In grdTurnos.Selected.Rows

            rowActivo.Cells("cancha").Value = NombreSocio
            rowActivo.Cells("tipodocSocio").Value = TipoDocSocio
            rowActivo.Cells("nrodocSocio").Value = NroDocSocio
            rowActivo.Cells("tipodocVisitante").Value = String.Empty
            rowActivo.Cells("nrodocVisitante").Value = String.Empty
            rowActivo.Cells("TurnoFijo").Value = TipoReserva

            rowActivo.Cells("horario2").Appearance.BackColor = System.Drawing.Color.Green
            rowActivo.Cells("cancha").Appearance.BackColor = System.Drawing.Color.Bisque
            GrabarTurno(rowActivo.Cells("idCancha").Value, rowActivo.Cells("fecha").Value, rowActivo.Cells("horarioGrabar").Value.ToString, rowActivo.Cells("turnofijo").Value, rowActivo.Cells("tipodocSocio").Value.ToString, rowActivo.Cells("nrodocSocio").Value.ToString, rowActivo.Cells("tipodocVisitante").Value.ToString, rowActivo.Cells("nrodocVisitante").Value.ToString)

          Next
          TipoDocSocio = ""
          NroDocSocio = 0
          NombreSocio = ""
          TipoDocVisitante = ""
          NroDocVisitante = 0
          NombreVisitante = ""
          TipoReserva = False

          inicializarGrilla()
          cargarTurnosDados()
        End If

      End If

    Catch ex As Exception
      MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Try
  End Sub

  Private Sub tsbReservaVisitante_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbReservaVisitante.Click


    ' Toolbar version of the visitor booking. It follows the same flow as the context-menu handler
    ' and has no exception handling.
    If grdTurnos.Selected.Rows.Count = 0 Then
      MessageBox.Show("Seleccione un horario", "Reservas", MessageBoxButtons.OK, MessageBoxIcon.Information)
    Else

      Dim dflt As New ReservaVisitante
      dflt.padre = Me
      dflt.ShowDialog()

      If NombreVisitante <> String.Empty Then
        For Each rowActivo As UltraGridRow In grdTurnos.Selected.Rows

          rowActivo.Cells("cancha").Value = NombreVisitante
          rowActivo.Cells("tipodocSocio").Value = String.Empty
          rowActivo.Cells("nrodocSocio").Value = String.Empty
          rowActivo.Cells("tipodocVisitante").Value = TipoDocVisitante
          rowActivo.Cells("nrodocVisitante").Value = NroDocVisitante
          rowActivo.Cells("TurnoFijo").Value = TipoReserva

          rowActivo.Cells("horario2").Appearance.BackColor = System.Drawing.Color.Green
          rowActivo.Cells("cancha").Appearance.BackColor = System.Drawing.Color.Bisque
          GrabarTurno(rowActivo.Cells("idCancha").Value, rowActivo.Cells("fecha").Value, rowActivo.Cells("horarioGrabar").Value.ToString, rowActivo.Cells("turnofijo").Value, rowActivo.Cells("tipodocSocio").Value.ToString, rowActivo.Cells("nrodocSocio").Value.ToString, rowActivo.Cells("tipodocVisitante").Value.ToString, rowActivo.Cells("nrodocVisitante").Value.ToString)

        Next
        TipoDocSocio = ""
        NroDocSocio = 0
        NombreSocio = ""
        TipoDocVisitante = ""
        NroDocVisitante = 0
        NombreVisitante = ""
        TipoReserva = False

        inicializarGrilla()
        cargarTurnosDados()
        inicializarGrilla()
        cargarTurnosDados()
      End If

    End If

  End Sub
  Private Sub tsbQuitarReserva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbQuitarReserva.Click


    ' Toolbar version of the removal. Only booked rows among the selection are deleted.
    If grdTurnos.Selected.Rows.Count = 0 Then
      MessageBox.Show("Seleccione un horario", "Reservas", MessageBoxButtons.OK, MessageBoxIcon.Information)
    Else

      For Each rowActivo As UltraGridRow In grdTurnos.Selected.Rows
        If rowActivo.Cells("cancha").Value.ToString <> String.Empty Then
          rowActivo.Cells("cancha").Value = Nothing

          rowActivo.Cells("nrodocSocio").Value = Nothing
          rowActivo.Cells("tipodocSocio").Value = Nothing
          rowActivo.Cells("horario2").Appearance.BackColor = System.Drawing.Color.White
          rowActivo.Cells("cancha").Appearance.BackColor = System.Drawing.Color.White
          QuitarTruno(rowActivo.Cells("idCancha").Value, rowActivo.Cells("fecha").Value, rowActivo.Cells("horarioGrabar").Value.ToString, rowActivo.Cells("turnofijo").Value)

        End If
      Next


      inicializarGrilla()
      cargarTurnosDados()

    End If

  End Sub
  Private Sub tsbEmitirRecibo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbEmitirRecibo.Click
    ' The selection check is done here because generarRecibo reads Selected.Rows(0) directly. The
    ' context-menu path shows the receipt option only when a booked row is selected.
    If grdTurnos.Selected.Rows.Count = 0 Then
      MessageBox.Show("Seleccione el horario", "Reservas", MessageBoxButtons.OK, MessageBoxIcon.Information)
    Else
      generarRecibo()
    End If
  End Sub
  Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
    Me.Close()
  End Sub

  Private Sub grdTurnos_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdTurnos.AfterRowActivate
    ' The toolbar follows the active row: a booked slot enables removal and receipts and disables
    ' booking, and a free slot does the reverse.
    If Me.grdTurnos.ActiveRow.Cells("Cancha").Value.ToString <> String.Empty Then
      tsbReservaSocio.Enabled = False
      tsbReservaVisitante.Enabled = False
      tsbQuitarReserva.Enabled = True
      tsbEmitirRecibo.Enabled = True
    Else
      tsbReservaSocio.Enabled = True
      tsbReservaVisitante.Enabled = True
      tsbQuitarReserva.Enabled = False
      tsbEmitirRecibo.Enabled = False
    End If
  End Sub

  Private Sub cargarImagen()

    ' Maps court id to an image index. Ids 1 and 4 share index 3, and any other id leaves the
    ' previous picture in place.
    Select Case CInt(cmbCancha.SelectedValue)
      Case 1
        pbCancha.Image = ImageList1.Images(3)
      Case 2
        pbCancha.Image = ImageList1.Images(1)
      Case 3
        pbCancha.Image = ImageList1.Images(0)
      Case 4
        pbCancha.Image = ImageList1.Images(3)

    End Select
  End Sub

  Private Sub cargarTurnosDados()
    Dim TurnosDados As DataTable

    ' Loads the stored bookings for the first selected calendar day and the chosen court.
    TurnosDados = New Turnos().Recuperarturnos(dtpFEcha.SelectionRange.Start, cmbCancha.SelectedValue)

    ' Every grid row is compared with every booking on horarioGrabar. If two bookings share a
    ' slot, the later one wins because it overwrites the same cells.
    For Each rowp As DataRow In CType(grdTurnos.DataSource, DataTable).Rows
      For Each row As DataRow In TurnosDados.Rows
        If rowp("horarioGrabar").ToString = row("horarioGrabar").ToString Then
          ' A booking with no member document number is shown as a visitor. For example, a member
          ' booking at "19:30" shows "name / Tel:phone / Cel: mobile" in the court column.
          If (row("NroDocSocio").ToString = "") Then
            rowp("cancha") = row("NombreVisitante").ToString & " / Tel: " & row("TelVis").ToString & " / Cel: " & row("CelVis").ToString
          Else
            rowp("cancha") = row("NombreSocio").ToString & " / Tel:" & row("TelSoc").ToString & " / Cel: " & row("CelSoc").ToString
          End If

          rowp("tipodocSocio") = row("TipoDocSocio")
          rowp("nrodocSocio") = row("NroDocSocio")
          rowp("tipodocVisitante") = row("TipoDocVisitante")
          rowp("nrodocVisitante") = row("nrodocVisitante")
          rowp("TurnoFijo") = row("TurnoFijo")

        End If

      Next

    Next
    ' Commits any pending grid edit to the bound table before the colours are applied.
    grdTurnos.UpdateData()
    aplicarEstiloGrilla()
  End Sub

  Private Sub aplicarEstiloGrilla()
    ' Visitor bookings get a red time marker and member bookings a green one, and free rows keep
    ' their default colour. The visitor check comes first, so a row carrying both document types
    ' counts as a visitor.
    For Each fila As UltraGridRow In grdTurnos.Rows
      If fila.Cells("tipodocVisitante").Value.ToString <> String.Empty Then
        fila.Cells("horario2").Appearance.BackColor = System.Drawing.Color.Red
        fila.Cells("tipodocVisitante").Appearance.BackColor = System.Drawing.Color.Bisque
        fila.Cells("nrodocVisitante").Appearance.BackColor = System.Drawing.Color.Bisque
      Else
        If fila.Cells("tipodocSocio").Value.ToString <> String.Empty Then
          fila.Cells("horario2").Appearance.BackColor = System.Drawing.Color.Green
        End If
      End If
    Next
  End Sub

  Private Function crearTablaGrilla() As DataTable
    ' Column layout of the slot grid. horarioGrabar is the hidden key used to match and save
    ' bookings, while horario and horario2 are display-only.
    Dim dtGrilla As New DataTable()
    With dtGrilla.Columns
      .Add("horario", Type.GetType("System.String"))
      .Add("horario2", Type.GetType("System.String"))
      .Add("horarioGrabar", Type.GetType("System.String"))
      .Add("Cancha", Type.GetType("System.String"))
      .Add("idCancha", Type.GetType("System.Int32"))
      .Add("fecha", Type.GetType("System.DateTime"))
      .Add("TurnoFijo", Type.GetType("System.Boolean"))
      .Add("Monto", Type.GetType("System.Decimal"))
      .Add("MontoVisitante", Type.GetType("System.Decimal"))
      .Add("nrodocSocio", Type.GetType("System.String"))
      .Add("tipodocSocio", Type.GetType("System.String"))
      .Add("nrodocVisitante", Type.GetType("System.String"))
      .Add("tipodocVisitante", Type.GetType("System.String"))
    End With
    Return dtGrilla
  End Function

  Private Sub inicializarGrilla()
    dtGrilla = crearTablaGrilla()

    ' The grid is bound before the columns are configured, because the band's columns exist only
    ' once a data source is set.
    grdTurnos.DataSource = dtGrilla

    grdTurnos.DisplayLayout.Bands(0).Columns("idCancha").Hidden = True
    grdTurnos.DisplayLayout.Bands(0).Columns("fecha").Hidden = True

    grdTurnos.DisplayLayout.Bands(0).Columns("nrodocSocio").Hidden = True
    grdTurnos.DisplayLayout.Bands(0).Columns("tipodocSocio").Hidden = True
    grdTurnos.DisplayLayout.Bands(0).Columns("nrodocVisitante").Hidden = True
    grdTurnos.DisplayLayout.Bands(0).Columns("tipodocVisitante").Hidden = True
    grdTurnos.DisplayLayout.Bands(0).Columns("horarioGrabar").Hidden = True

    'Cancha
    grdTurnos.DisplayLayout.Bands(0).Columns("cancha").Header.Caption = cmbCancha.Text
    grdTurnos.DisplayLayout.Bands(0).Columns("cancha").Width = 400

    'Valor Socios
    grdTurnos.DisplayLayout.Bands(0).Columns("monto").Header.Caption = "Valor Socios"
    grdTurnos.DisplayLayout.Bands(0).Columns("monto").Width = 90

    'Valor Visitante
    grdTurnos.DisplayLayout.Bands(0).Columns("MontoVisitante").Header.Caption = "Valor Visitante"
    grdTurnos.DisplayLayout.Bands(0).Columns("MontoVisitante").Width = 90

    'Turno Fijo
    grdTurnos.DisplayLayout.Bands(0).Columns("TurnoFijo").Header.Caption = "T.Fijo"
    grdTurnos.DisplayLayout.Bands(0).Columns("TurnoFijo").Width = 40
    grdTurnos.DisplayLayout.Bands(0).Columns("TurnoFijo").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox

    'Horario
    grdTurnos.DisplayLayout.Bands(0).Columns("horario").Header.Caption = "Horario"
    grdTurnos.DisplayLayout.Bands(0).Columns("horario").Width = 60
    ' The horario and monto columns are merged later in CargarHorarios, so each hour's label and
    ' price appear once across its two rows.
    grdTurnos.DisplayLayout.Bands(0).Columns("horario").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownCalendar

    'Horario
    grdTurnos.DisplayLayout.Bands(0).Columns("horario2").Header.Caption = " "
    grdTurnos.DisplayLayout.Bands(0).Columns("horario2").Width = 30
    grdTurnos.DisplayLayout.Bands(0).Columns("horario2").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownCalendar

    'Cargar los turnos 
    CargarHorarios(dtGrilla)

  End Sub

  Private Sub CargarHorarios(ByRef dtgrilla As DataTable)
    Dim reglaTarifa As New Tarifas
    Dim reglaCancha As New Canchas
    Dim dtTarifa As DataTable = reglaTarifa.Tarifa_x_Cancha(cmbCancha.SelectedValue)
    Dim dr As DataRow

    ' The court's range is a "from/to" pair of hours, converted to integers by implicit
    ' conversion. For example, "8/22" yields hours 8 through 22 inclusive, two rows each, 30 rows
    ' in all. A non-numeric part throws.
    Dim rango As String = reglaCancha.GetRangoHorario(cmbCancha.SelectedValue)
    Dim horaDesde As Integer = rango.Split("/")(0)
    Dim horaHasta As Integer = rango.Split("/")(1)

    Dim i, j As Integer
    For i = horaDesde To horaHasta
      For j = 0 To 1
        dr = dtgrilla.NewRow

        dr("idCancha") = cmbCancha.SelectedValue
        ' Rows take the start of the calendar selection, the same day cargarTurnosDados reads
        ' bookings for.
        dr("fecha") = dtpFEcha.SelectionRange.Start
        dr("cancha") = String.Empty
        ' The first row of each hour is stored as "H:30" and the second as "H:60"; for hour 8
        ' these are "8:30" and "8:60". Saved bookings are matched against exactly these strings.
        If j = 0 Then
          dr("horario2") = "'30"
          dr("horarioGrabar") = i.ToString & ":30"
        Else
          dr("horario2") = "'60"
          dr("horarioGrabar") = i.ToString & ":60"
        End If

        dr("horario") = i.ToString & ":00"
        ' The member and visitor prices are looked up per hour, so both rows of an hour get the
        ' same values, which lets the merged price cells cover them.
        dr("monto") = BuscarMonto(dtTarifa, i.ToString)
        dr("MontoVisitante") = BuscarMonto(dtTarifa, i.ToString, True)

        dtgrilla.Rows.Add(dr)
      Next
    Next

    ' Merging identical consecutive values makes the shared "H:00" label span both half-hour rows.
    grdTurnos.DisplayLayout.Bands(0).Columns("horario").MergedCellStyle = UltraWinGrid.MergedCellStyle.Always
    grdTurnos.DisplayLayout.Bands(0).Columns("horario").MergedCellEvaluationType = UltraWinGrid.MergedCellEvaluationType.MergeSameValue
    grdTurnos.DisplayLayout.Bands(0).Columns("horario").MergedCellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
    grdTurnos.DisplayLayout.Bands(0).Columns("horario").MergedCellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
    grdTurnos.DisplayLayout.Bands(0).Columns("horario").MergedCellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

    grdTurnos.DisplayLayout.Bands(0).Columns("Monto").MergedCellStyle = UltraWinGrid.MergedCellStyle.Always
    grdTurnos.DisplayLayout.Bands(0).Columns("Monto").MergedCellEvaluationType = UltraWinGrid.MergedCellEvaluationType.MergeSameValue
    grdTurnos.DisplayLayout.Bands(0).Columns("Monto").MergedCellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
    grdTurnos.DisplayLayout.Bands(0).Columns("monto").MergedCellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
    grdTurnos.DisplayLayout.Bands(0).Columns("Monto").MergedCellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

    grdTurnos.DisplayLayout.Bands(0).Columns("MontoVisitante").MergedCellStyle = UltraWinGrid.MergedCellStyle.Always
    grdTurnos.DisplayLayout.Bands(0).Columns("MontoVisitante").MergedCellEvaluationType = UltraWinGrid.MergedCellEvaluationType.MergeSameValue
    grdTurnos.DisplayLayout.Bands(0).Columns("MontoVisitante").MergedCellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
    grdTurnos.DisplayLayout.Bands(0).Columns("MontoVisitante").MergedCellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
    grdTurnos.DisplayLayout.Bands(0).Columns("MontoVisitante").MergedCellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
    ' Rebinds the grid to the table now that it is filled. This is the same table that
    ' inicializarGrilla bound.
    grdTurnos.DataSource = dtgrilla

  End Sub

  Private Sub GrabarTurno(ByVal idCancha As Integer, ByVal fecha As Date, ByVal horario As String, ByVal turnofijo As Boolean, ByVal tipodocSocio As String, ByVal nrodocSocio As String, ByVal tipodocVisitante As String, ByVal nrodocVisitante As String)
    Dim reglaTurno As New Turnos

    ' Persists one slot. The member and visitor document values arrive as strings, empty for
    ' whichever side is not booked.
    reglaTurno.GuardarTurno(idCancha, fecha, horario, turnofijo, tipodocSocio, nrodocSocio, tipodocVisitante, nrodocVisitante)

  End Sub

  Private Sub QuitarTruno(ByVal idCancha As Integer, ByVal fecha As Date, ByVal horario As String, ByVal turnofijo As Boolean)
    Dim reglaTurno As New Turnos

    ' Deletes the booking identified by court, date, time key and fixed-booking flag.
    reglaTurno.QuitarTruno(idCancha, fecha, horario, turnofijo)

  End Sub

  ''' <summary>
  ''' Finds the tariff row whose hour range contains the given hour and returns its member or
  ''' visitor amount. For example, hour 20 with ranges 8–17 and 18–23 picks the 18–23 row. If
  ''' several ranges match, the first row returned by Select is used, and if none match the result
  ''' is 0.
  ''' </summary>
  Private Function BuscarMonto(ByVal dtmonto As DataTable, ByVal horario As String, Optional ByVal Visitante As Boolean = False) As Decimal
    Dim dtmontoMostrar As New DataTable
    dtmontoMostrar = dtmonto.Clone

    Dim monto As Decimal

    For Each dr As DataRow In dtmonto.Select("horaDesde <= " & horario & "AND horaHasta >= " & horario)
      dtmontoMostrar.ImportRow(dr)

    Next

    If dtmontoMostrar.Rows.Count > 0 Then
      If Visitante Then
        monto = dtmontoMostrar.Rows(0)("MontoVisitante")

      Else
        monto = dtmontoMostrar.Rows(0)("monto")


      End If

    Else
      monto = 0

    End If

    Return monto
  End Function
  Private Sub duplicarSemana(ByVal fechaDesde As Date, ByVal fechaHasta As Date)
    Dim reglaTurno As New Turnos

    ' Passes the given range and the currently selected court to the rules layer.
    reglaTurno.duplicarSemana(fechaDesde, fechaHasta, cmbCancha.SelectedValue)
  End Sub

  Private Sub generarRecibo()
    Try
      Dim tituloAdicional As String = String.Empty
      Dim lista As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

      lista.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreEmpresa))

      ' Only the first selected row is printed, even when several slots are selected.
      With grdTurnos.Selected.Rows(0)
        lista.Add(New Microsoft.Reporting.WinForms.ReportParameter("Horario", .Cells("horario").Value.ToString))
        lista.Add(New Microsoft.Reporting.WinForms.ReportParameter("Cancha", cmbCancha.Text))

        ' An empty member document number marks the booking as a visitor's, so the visitor price
        ' is charged; otherwise the member price is charged. The person's name is taken from the
        ' booking text in the court column.
        If .Cells("nrodocSocio").Value.ToString = String.Empty Then
          lista.Add(New Microsoft.Reporting.WinForms.ReportParameter("SocioVisitante", "Visitante: " & .Cells("Cancha").Value.ToString))
          lista.Add(New Microsoft.Reporting.WinForms.ReportParameter("ImporteTotal", .Cells("MontoVisitante").Value.ToString))
        Else
          lista.Add(New Microsoft.Reporting.WinForms.ReportParameter("SocioVisitante", "Socio: " & .Cells("Cancha").Value.ToString))
          lista.Add(New Microsoft.Reporting.WinForms.ReportParameter("ImporteTotal", .Cells("monto").Value.ToString))
        End If

      End With

      ' The report is loaded by its resource name with the parameter list built above. Any failure
      ' while building or showing it is reported in a message box rather than propagated.
      Dim dialogo As New VisorReportes("Brivitia.SiClub.Win.ReciboCancha.rdlc", lista, True)
      dialogo.Text = "Recibo Cancha"
      dialogo.rvReporte.DocumentMapCollapsed = True
      dialogo.Size = New Size(780, 600)
      dialogo.StartPosition = FormStartPosition.CenterScreen
      dialogo.ShowDialog()

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Imprimir Recibo Cancha", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Try

  End Sub

End Class

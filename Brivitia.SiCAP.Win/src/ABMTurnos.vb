' Shows and edits the half-hour bookings of one court on one day. Every change of date, court or
' data first rebuilds an empty grid table (inicializarGrilla, which calls CargarHorarios to add
' one row per half hour with its prices). cargarTurnosDados then lays the stored bookings over
' that table and colours the rows. Booking actions open a modal ReservaPropietario or
' ReservaVisitante dialog that gets this form as padre; the form then reads its own public fields,
' saves each selected row through the Turnos rules class, clears the fields and rebuilds the grid.
' Removing a booking and printing a receipt work on the grid's selected rows in the same way.
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.SiCAP.Entidades

Namespace Brivitia.SiCAP.Win
Public Class ABMTurnos
#Region "Variables Publicas"
    ''' <summary>
    ''' Read in versemana_Click right after the weekly dialog closes; that dialog gets this form
    ''' through _padre. The calendar is then moved to this date.
    ''' </summary>
    Public fechaSemanal As Date
    ''' <summary>
    ''' Compared with each row's hidden horarioGrabar text to select the slot chosen in the weekly
    ''' view, so it must use the same "H:30" / "H:60" format.
    ''' </summary>
    Public horarioSemanal As String
    ''' <summary>
    ''' Each of these underscore properties only wraps the public field of the same name, so a value
    ''' written through either one can be read through the other.
    ''' </summary>
    Public Property _fechaSemanal As Date
        Get
            Return fechaSemanal
        End Get
        Set(ByVal value As Date)
            fechaSemanal = value
        End Set
    End Property

    Public Property _horarioSemanal As String
        Get
            Return horarioSemanal
        End Get
        Set(ByVal value As String)
            horarioSemanal = value
        End Set
    End Property

    ''' <summary>
    ''' The owner's client id taken from the owner dialog. It is copied into the IdCliente cell and
    ''' saved, and reset to 0 after each booking.
    ''' </summary>
    Public IdCliente As Long
    Public Property _IdCliente As Long
        Get
            Return IdCliente
        End Get
        Set(ByVal value As Long)
            IdCliente = value
        End Set
    End Property

    ''' <summary>
    ''' An empty value after the owner dialog closes means nothing is written to the grid or saved.
    ''' </summary>
    Public NombrePropietario As String
    Public Property _NombrePropietario As String
        Get
            Return NombrePropietario
        End Get
        Set(ByVal value As String)
            NombrePropietario = value
        End Set
    End Property

    ''' <summary>
    ''' Visitor document type and number. Owner bookings write empty strings into these grid cells
    ''' instead, and aplicarEstiloGrilla uses that to tell the two kinds of booking apart.
    ''' </summary>
    Public TipoDocVisitante As String
    Public Property _TipoDocVisitante As String
        Get
            Return TipoDocVisitante
        End Get
        Set(ByVal value As String)
            TipoDocVisitante = value
        End Set
    End Property

    Public NroDocVisitante As Integer
    Public Property _NroDocVisitante As Integer
        Get
            Return NroDocVisitante
        End Get
        Set(ByVal value As Integer)
            NroDocVisitante = value
        End Set
    End Property


    ''' <summary>
    ''' An empty value after the visitor dialog closes means nothing is written to the grid or
    ''' saved.
    ''' </summary>
    Public NombreVisitante As String
    Public Property _NombreVisitante As String
        Get
            Return NombreVisitante
        End Get
        Set(ByVal value As String)
            NombreVisitante = value
        End Set
    End Property

    ''' <summary>
    ''' Written into the TurnoFijo cell (column caption "T.Fijo") of every booked row, and passed on
    ''' when the booking is saved.
    ''' </summary>
    Public TipoReserva As Boolean
    Public Property _TipoReserva As Boolean
        Get
            Return TipoReserva
        End Get
        Set(ByVal value As Boolean)
            TipoReserva = value
        End Set
    End Property
#End Region

#Region "Constructores"


    Public Sub New()

        ' Llamada necesaria para Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub


    ''' <summary>
    ''' Chains to the parameterless constructor so the designer's controls exist before the entity
    ''' is stored.
    ''' </summary>
    Public Sub New(ByVal entidad As Turno)
        Me.New
        _entidad = entidad
    End Sub

    ''' <summary>
    ''' Created in OnLoad, and used only to fill the court combo.
    ''' </summary>
    Private _publicos As Publicos
    ''' <summary>
    ''' Replaced by a new, empty table on each call to inicializarGrilla. The grid's DataSource
    ''' always points to the current instance.
    ''' </summary>
    Private dtGrilla As DataTable

#End Region


    ''' <summary>
    ''' The combo must be filled and an item selected before the grid is built, because
    ''' CargarHorarios and cargarTurnosDados read the court id from cmbCancha.SelectedValue. Setting
    ''' SelectedIndex may already fire cmbCancha_SelectedIndexChanged, and then the grid is built
    ''' once more here.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        _publicos = New Publicos()
        _publicos.CargaComboCancha(Me.cmbCancha)
        Me.cmbCancha.SelectedIndex = 0

        cargarImagen()

        Me.cmbCancha.Focus()

        inicializarGrilla()
        cargarTurnosDados()
    End Sub

#Region "Overrides"

    ''' <summary>
    ''' Gives the base form a new Turnos instance as its rules object.
    ''' </summary>
    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        Return New Turnos()
    End Function

    Protected Overrides Sub Aceptar()
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' F5 behaves exactly like the refresh toolbar button.
    ''' </summary>
    Private Sub ABMTurnos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New EventArgs)
        End If
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        ' The grid is reloaded here as well, since these changes raise no SelectedIndexChanged or
        ' DateChanged when the values are already selected.
        Me.cmbCancha.SelectedIndex = 0
        ' If the date actually changes, SetDate also raises DateChanged, which rebuilds the grid
        ' before the explicit rebuild below.
        dtpFEcha.SetDate(Date.Now)
        inicializarGrilla()
        cargarTurnosDados()
    End Sub

    ''' <summary>
    ''' The grid is rebuilt from scratch, not patched, so bookings from the previous date never stay
    ''' on screen.
    ''' </summary>
    Private Sub dtpFEcha_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles dtpFEcha.DateChanged
        inicializarGrilla()
        cargarTurnosDados()
    End Sub

    ''' <summary>
    ''' A court change also changes the opening hours, the prices, the column caption and the
    ''' picture, so the grid is rebuilt and the image reloaded.
    ''' </summary>
    Private Sub cmbCancha_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCancha.SelectedIndexChanged
        inicializarGrilla()
        cargarTurnosDados()
        cargarImagen()
    End Sub
    ''' <summary>
    ''' Right-clicking the calendar opens menuDuplicar at the mouse position, measured relative to
    ''' the calendar.
    ''' </summary>
    Private Sub dtpFEcha_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dtpFEcha.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            menuDuplicar.Show(Me.dtpFEcha, e.X, e.Y)
        End If

    End Sub
    ''' <summary>
    ''' Opens the weekly view for the calendar's selected range and current court, and passes it
    ''' this form so it can fill _fechaSemanal and _horarioSemanal.
    ''' </summary>
    Private Sub versemana_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles versemana.Click
        Dim vista As New ABMTurnosSemanal
        vista._fechaDesde = Me.dtpFEcha.SelectionStart
        vista._fechaHasta = Me.dtpFEcha.SelectionEnd
        vista._idCancha = CInt(Me.cmbCancha.SelectedValue)
        vista._padre = Me
        vista.ShowDialog()
        ' If the date differs, DateChanged rebuilds the grid here, before the loop below, so the
        ' selection is applied to the rows of the new date.
        Me.dtpFEcha.SetDate(_fechaSemanal)

        ' Every row is deselected first, so afterwards only the rows whose slot key matches the
        ' chosen slot (for example "18:30") stay selected.
        For Each moCeldas As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.grdTurnos.DisplayLayout.Rows
            moCeldas.Selected = False
            If moCeldas.Cells.Item("horarioGrabar").Value.ToString = _horarioSemanal Then

                moCeldas.Selected = True
            End If

        Next

    End Sub

    ''' <summary>
    ''' Right-click adapts the context menu to the first selected row. A booked row (non-empty
    ''' cancha) offers a receipt and removal; a free row, or no selection at all, offers the two
    ''' kinds of booking. The toolbar's remove and receipt buttons are switched to match.
    ''' </summary>
    Private Sub grdTurnos_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdTurnos.MouseDown


        If e.Button = Windows.Forms.MouseButtons.Right Then  'Se hizo click con el boton derecho
            Me.menucontextual.Show(Me.grdTurnos, e.X, e.Y)

            ' Only the first selected row decides which menu items are shown, even when several
            ' rows are selected.
            If grdTurnos.Selected.Rows.Count > 0 AndAlso Not grdTurnos.Selected.Rows(0).Cells("cancha").Value.ToString = String.Empty Then
                Me.menucontextual.Items("tsmEmitirRecibo").Visible = True
                Me.menucontextual.Items("tsmReservarPropietario").Visible = False
                Me.menucontextual.Items("tsmReservarVisitante").Visible = False
                Me.menucontextual.Items("tsmQuitarReserva").Visible = True

                tsbQuitarReserva.Enabled = True
                tsbEmitirRecibo.Enabled = True


            Else
                Me.menucontextual.Items("tsmEmitirRecibo").Visible = False
                Me.menucontextual.Items("tsmReservarPropietario").Visible = True
                Me.menucontextual.Items("tsmReservarVisitante").Visible = True
                Me.menucontextual.Items("tsmQuitarReserva").Visible = False

                tsbQuitarReserva.Enabled = False
                tsbEmitirRecibo.Enabled = False


            End If
        End If

    End Sub

    Private Sub tsmEmitirRecibo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmEmitirRecibo.Click
        generarRecibo()
    End Sub

    ''' <summary>
    ''' Owner booking from the context menu. Nothing happens without a selected slot.
    ''' </summary>
    Private Sub tsmReservarPropietario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmReservarPropietario.Click
        If grdTurnos.Selected.Rows.Count = 0 Then
            MessageBox.Show("Seleccione un horario", "Reservas", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim vista As New ReservaPropietario()
        ' The dialog gets this form as padre. The fields read after ShowDialog returns (name,
        ' IdCliente, TipoReserva) are the ones it is expected to fill.
        vista.padre = Me
        vista.ShowDialog()
        If _NombrePropietario <> String.Empty Then
            For Each oCelda As Infragistics.Win.UltraWinGrid.UltraGridRow In grdTurnos.Selected.Rows
                oCelda.Cells("cancha").Value = NombrePropietario
                oCelda.Cells("IdCliente").Value = IdCliente

                ' The visitor document cells are cleared so that aplicarEstiloGrilla and the
                ' receipt treat the row as an owner booking.
                oCelda.Cells("tipodocVisitante").Value = String.Empty
                oCelda.Cells("nrodocVisitante").Value = String.Empty

                oCelda.Cells("TurnoFijo").Value = TipoReserva
                oCelda.Cells("horario2").Appearance.BackColor = Color.Green
                oCelda.Cells("cancha").Appearance.BackColor = Color.Bisque

                ' Each selected row is saved on its own. The client id is read back from the cell
                ' text: a field value of 25 becomes the cell value 25, then "25", then 25L.
                GrabarTurno(CType(oCelda.Cells("idCancha").Value, Integer), CType(oCelda.Cells("fecha").Value, Date), oCelda.Cells("horarioGrabar").Value.ToString, CType(oCelda.Cells("turnofijo").Value, Boolean), _
                Long.Parse(oCelda.Cells("idCliente").Value.ToString), oCelda.Cells("tipodocVisitante").Value.ToString, oCelda.Cells("nrodocVisitante").Value.ToString)
            Next
            ' The shared fields are reset so that a later dialog which sets no name does not
            ' re-save this booking because of the emptiness check above.
            IdCliente = 0
            NombrePropietario = ""
            TipoDocVisitante = ""
            NroDocVisitante = 0
            NombreVisitante = ""
            TipoReserva = False
            ' Reloading from the rules layer replaces the bare name with the "name / Tel / Cel"
            ' text and the stored values.
            inicializarGrilla()
            cargarTurnosDados()
        End If
    End Sub

    ''' <summary>
    ''' Visitor booking from the context menu. The IdCliente cell is set to 0, and the visitor's
    ''' document type and number identify the person instead.
    ''' </summary>
    Private Sub tsmVisitante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmReservarVisitante.Click
        If grdTurnos.Selected.Rows.Count = 0 Then
            MessageBox.Show("Seleccione un horario", "Reservas", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim vista As New ReservaVisitante()
        vista.padre = Me
        vista.ShowDialog()
        If NombreVisitante <> String.Empty Then
            For Each oCelda As Infragistics.Win.UltraWinGrid.UltraGridRow In grdTurnos.Selected.Rows
                oCelda.Cells("cancha").Value = NombreVisitante
                oCelda.Cells("IdCliente").Value = 0

                oCelda.Cells("tipodocVisitante").Value = TipoDocVisitante
                ' An integer goes into a String column, so a document number of 12345 is stored
                ' and saved as "12345".
                oCelda.Cells("nrodocVisitante").Value = NroDocVisitante

                oCelda.Cells("TurnoFijo").Value = TipoReserva
                oCelda.Cells("horario2").Appearance.BackColor = Color.Green
                oCelda.Cells("cancha").Appearance.BackColor = Color.Bisque

                GrabarTurno(CType(oCelda.Cells("idCancha").Value, Integer), CType(oCelda.Cells("fecha").Value, Date), oCelda.Cells("horarioGrabar").Value.ToString, CType(oCelda.Cells("turnofijo").Value, Boolean), _
                Long.Parse(oCelda.Cells("idCliente").Value.ToString), oCelda.Cells("tipodocVisitante").Value.ToString, oCelda.Cells("nrodocVisitante").Value.ToString)

            Next
            IdCliente = 0
            NombrePropietario = ""
            TipoDocVisitante = ""
            NroDocVisitante = 0
            NombreVisitante = ""
            TipoReserva = False
            inicializarGrilla()
            cargarTurnosDados()
        End If
    End Sub

    ''' <summary>
    ''' Removes the booking of every selected row that is booked. Free rows are skipped, so
    ''' selecting a mix of rows is harmless.
    ''' </summary>
    Private Sub tsmQuitarReserva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmQuitarReserva.Click
        If grdTurnos.Selected.Rows.Count = 0 Then
            MessageBox.Show("Seleccione un horario", "Reservas", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        For Each oCelda As Infragistics.Win.UltraWinGrid.UltraGridRow In grdTurnos.Selected.Rows
            If Not oCelda.Cells("cancha").Value.ToString = String.Empty Then
                oCelda.Cells("cancha").Value = Nothing
                oCelda.Cells("IdCliente").Value = Nothing
                oCelda.Cells("horario2").Appearance.BackColor = Color.White
                oCelda.Cells("cancha").Appearance.BackColor = Color.White

                ' The row is identified by court, date, slot key and its TurnoFijo flag, all read
                ' from the row's own cells.
                QuitarTruno(CType(oCelda.Cells("idCancha").Value, Integer), CType(oCelda.Cells("fecha").Value, Date), oCelda.Cells("horarioGrabar").Value.ToString, CType(oCelda.Cells("turnofijo").Value, Boolean))
            End If

        Next
        inicializarGrilla()
        cargarTurnosDados()
    End Sub

    ''' <summary>
    ''' Toolbar version of the owner booking. Unlike the menu version, any exception is caught and
    ''' its message shown.
    ''' </summary>
    Private Sub tsbReservaPropietario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbReservaPropietario.Click
        Try
            If grdTurnos.Selected.Rows.Count = 0 Then
                MessageBox.Show("Seleccione un horario", "Reservas", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim vista As New ReservaPropietario()
            vista.padre = Me
            vista.ShowDialog()
            If _NombrePropietario <> String.Empty Then
                For Each oCelda As Infragistics.Win.UltraWinGrid.UltraGridRow In grdTurnos.Selected.Rows
                    oCelda.Cells("cancha").Value = NombrePropietario
                    oCelda.Cells("IdCliente").Value = IdCliente
                    oCelda.Cells("tipodocVisitante").Value = String.Empty
                    oCelda.Cells("nrodocVisitante").Value = String.Empty

                    oCelda.Cells("TurnoFijo").Value = TipoReserva
                    oCelda.Cells("horario2").Appearance.BackColor = Color.Green
                    oCelda.Cells("cancha").Appearance.BackColor = Color.Bisque

                    GrabarTurno(CType(oCelda.Cells("idCancha").Value, Integer), CType(oCelda.Cells("fecha").Value, Date), oCelda.Cells("horarioGrabar").Value.ToString, CType(oCelda.Cells("turnofijo").Value, Boolean), _
                    Long.Parse(oCelda.Cells("IdCliente").Value.ToString), oCelda.Cells("tipodocVisitante").Value.ToString, oCelda.Cells("nrodocVisitante").Value.ToString)
                Next
                IdCliente = 0
                NombrePropietario = ""
                TipoDocVisitante = ""
                NroDocVisitante = 0
                NombreVisitante = ""
                TipoReserva = False
                inicializarGrilla()
                cargarTurnosDados()


            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar version of the visitor booking, with the same steps as the context-menu handler.
    ''' </summary>
    Private Sub tsbReservaVisitante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbReservaVisitante.Click
        If grdTurnos.Selected.Rows.Count = 0 Then
            MessageBox.Show("Seleccione un horario", "Reservas", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim vista As New ReservaVisitante()
        vista.padre = Me
        vista.ShowDialog()
        If NombreVisitante <> String.Empty Then
            For Each oCelda As Infragistics.Win.UltraWinGrid.UltraGridRow In grdTurnos.Selected.Rows
                oCelda.Cells("cancha").Value = NombreVisitante
                oCelda.Cells("IdCliente").Value = 0
                oCelda.Cells("tipodocVisitante").Value = TipoDocVisitante
                oCelda.Cells("nrodocVisitante").Value = NroDocVisitante
                oCelda.Cells("TurnoFijo").Value = TipoReserva
                oCelda.Cells("horario2").Appearance.BackColor = Color.Green
                oCelda.Cells("cancha").Appearance.BackColor = Color.Bisque

                GrabarTurno(CType(oCelda.Cells("idCancha").Value, Integer), CType(oCelda.Cells("fecha").Value, Date), oCelda.Cells("horarioGrabar").Value.ToString, CType(oCelda.Cells("turnofijo").Value, Boolean), _
                Long.Parse(oCelda.Cells("IdCliente").Value.ToString), oCelda.Cells("tipodocVisitante").Value.ToString, oCelda.Cells("nrodocVisitante").Value.ToString)

            Next
            IdCliente = 0
            NombrePropietario = ""
            TipoDocVisitante = ""
            NroDocVisitante = 0
            NombreVisitante = ""
            TipoReserva = False
            inicializarGrilla()
            cargarTurnosDados()
            inicializarGrilla()
            cargarTurnosDados()

        End If
    End Sub

    Private Sub tsbSalir_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Toolbar removal. It clears IdCliente to 0 instead of Nothing, which only lasts until the
    ''' grid reloads at the end.
    ''' </summary>
    Private Sub tsbQuitarReserva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbQuitarReserva.Click
        If grdTurnos.Selected.Rows.Count = 0 Then
            MessageBox.Show("Seleccione un horario", "Reservas", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        For Each oCelda As Infragistics.Win.UltraWinGrid.UltraGridRow In grdTurnos.Selected.Rows
            If Not oCelda.Cells("cancha").Value.ToString = String.Empty Then
                oCelda.Cells("cancha").Value = Nothing
                oCelda.Cells("IdCliente").Value = 0
                oCelda.Cells("horario2").Appearance.BackColor = Color.White
                oCelda.Cells("cancha").Appearance.BackColor = Color.White
                QuitarTruno(CType(oCelda.Cells("idCancha").Value, Integer), CType(oCelda.Cells("fecha").Value, Date), oCelda.Cells("horarioGrabar").Value.ToString, CType(oCelda.Cells("turnofijo").Value, Boolean))
            End If

        Next
        inicializarGrilla()
        cargarTurnosDados()

    End Sub

    ''' <summary>
    ''' Prints a receipt for the first selected row only.
    ''' </summary>
    Private Sub tsbEmitirRecibo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEmitirRecibo.Click

        If grdTurnos.Selected.Rows.Count = 0 Then
            MessageBox.Show("Seleccione el horario", "Reservas", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        generarRecibo()


    End Sub

    ''' <summary>
    ''' Keeps the toolbar in step with the active row. Booked rows enable removal and receipt; free
    ''' rows enable only the two booking buttons.
    ''' </summary>
    Private Sub grdTurnos_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdTurnos.AfterRowActivate
        If Not Me.grdTurnos.ActiveRow.Cells("Cancha").Value.ToString = String.Empty Then
            tsbReservaPropietario.Enabled = False
            tsbReservaVisitante.Enabled = False
            Me.tsbQuitarReserva.Enabled = True
            Me.tsbEmitirRecibo.Enabled = True
        Else
            tsbReservaPropietario.Enabled = True
            tsbReservaVisitante.Enabled = True
            Me.tsbQuitarReserva.Enabled = False
            Me.tsbEmitirRecibo.Enabled = False

        End If

    End Sub


#Region "Metodos"

    ''' <summary>
    ''' Picks the court picture from the image list by court id. Ids 1 and 4 share the same image,
    ''' and any other id keeps the picture that was shown before.
    ''' </summary>
    Private Sub cargarImagen()

        Select Case CInt(Me.cmbCancha.SelectedValue)
            Case 1
                Me.pbCancha.Image = Me.ImageList1.Images.Item(3)
            Case 2
                Me.pbCancha.Image = Me.ImageList1.Images.Item(1)
            Case 3
                Me.pbCancha.Image = Me.ImageList1.Images.Item(0)
            Case 4
                Me.pbCancha.Image = Me.ImageList1.Images.Item(3)
        End Select

    End Sub


    ''' <summary>
    ''' Fetches the bookings for the calendar's start date and the current court, then fills the
    ''' matching grid rows. Each grid row is compared with each booking by its horarioGrabar text,
    ''' so both sides must use the same slot format.
    ''' </summary>
    Private Sub cargarTurnosDados()
        Dim dtTurnosDados As DataTable
        dtTurnosDados = New Turnos().Recuperarturnos(Me.dtpFEcha.SelectionRange.Start, CInt(Me.cmbCancha.SelectedValue))
        ' Reads the rows through the grid's DataSource, so inicializarGrilla must already have run
        ' for the same date and court.
        For Each drGrilla As DataRow In CType(Me.grdTurnos.DataSource, DataTable).Rows
            For Each drTurno As DataRow In dtTurnosDados.Rows
                If drGrilla("horarioGrabar").ToString = drTurno("horarioGrabar").ToString Then

                    ' A booking with no IdCliente (null converts to "") is shown as a visitor,
                    ' using the visitor's name and phones. Otherwise the client's name and phones
                    ' are used, giving text like "<name> / Tel:<tel> / Cel: <cel>".
                    If drTurno("IdCliente").ToString = "" Then
                        drGrilla("cancha") = drTurno("NombreVisitante").ToString & " / Tel: " & drTurno("TelVis").ToString & " / Cel: " & drTurno("CelVis").ToString  'Visitante
                    Else
                        drGrilla("cancha") = drTurno("NombreCliente").ToString & " / Tel:" & drTurno("TelProp").ToString & " / Cel: " & drTurno("CelProp").ToString 'Propietario
                    End If

                    ' Raw values are copied, so nulls stay DBNull in the grid. The later checks
                    ' convert them with ToString, which gives "".
                    drGrilla("IdCliente") = drTurno("IdCliente")
                    drGrilla("tipodocVisitante") = drTurno("TipoDocVisitante")
                    drGrilla("nrodocVisitante") = drTurno("nrodocVisitante")
                    drGrilla("TurnoFijo") = drTurno("TurnoFijo")
                End If
            Next
        Next
        ' Commits any pending grid edits to the table before the colouring pass reads the cells.
        Me.grdTurnos.UpdateData()
        aplicarEstiloGrilla()
    End Sub

    ''' <summary>
    ''' Visitor rows (with a document type) get a red slot marker and bisque document cells. Owner
    ''' rows (with an IdCliente) get a green marker. Free rows keep the default look, because each
    ''' rebuild starts from a new grid table.
    ''' </summary>
    Private Sub aplicarEstiloGrilla()
        For Each Filas As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.grdTurnos.Rows


            If Not Filas.Cells("tipodocVisitante").Value.ToString = String.Empty Then
                Filas.Cells("horario2").Appearance.BackColor = Color.Red
                Filas.Cells("tipodocVisitante").Appearance.BackColor = Color.Bisque
                Filas.Cells("nrodocVisitante").Appearance.BackColor = Color.Bisque
            Else
                If Not Filas.Cells("IdCliente").Value.ToString = String.Empty Then

                    Filas.Cells("horario2").Appearance.BackColor = Color.Green
                End If

            End If

        Next
    End Sub

    ''' <summary>
    ''' Defines the grid's columns. horarioGrabar is the hidden slot key used for matching and
    ''' saving; horario and horario2 are only display labels. Other code names columns in a
    ''' different letter case ("cancha", "monto"), and DataTable matches those names without regard
    ''' to case.
    ''' </summary>
    Private Function crearTablaGrilla() As DataTable
        Dim dtReporte As New DataTable
        dtReporte.Columns.Add("horario", Type.[GetType]("System.String"))
        dtReporte.Columns.Add("horario2", Type.[GetType]("System.String"))
        dtReporte.Columns.Add("horarioGrabar", Type.[GetType]("System.String"))
        dtReporte.Columns.Add("Cancha", Type.[GetType]("System.String"))
        dtReporte.Columns.Add("idCancha", Type.[GetType]("System.Int32"))
        dtReporte.Columns.Add("fecha", Type.[GetType]("System.DateTime"))
        dtReporte.Columns.Add("TurnoFijo", Type.[GetType]("System.Boolean"))
        dtReporte.Columns.Add("Monto", Type.[GetType]("System.Decimal"))
        dtReporte.Columns.Add("MontoVisitante", Type.[GetType]("System.Decimal"))
        dtReporte.Columns.Add("IdCliente", Type.[GetType]("System.Int64"))
        dtReporte.Columns.Add("nrodocVisitante", Type.[GetType]("System.String"))
        dtReporte.Columns.Add("tipodocVisitante", Type.[GetType]("System.String"))
        Return dtReporte
    End Function

    ''' <summary>
    ''' A fresh table is bound on each call, so no booking text or colour from an earlier date or
    ''' court survives. The hidden columns still hold the data needed to save bookings and tell
    ''' their kinds apart.
    ''' </summary>
    Private Sub inicializarGrilla()
        dtGrilla = crearTablaGrilla()
        Me.grdTurnos.DataSource = dtGrilla
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("idCancha").Hidden = True
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("fecha").Hidden = True
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("IdCliente").Hidden = True
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("nrodocVisitante").Hidden = True
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("tipodocVisitante").Hidden = True
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("horarioGrabar").Hidden = True

        'estilizar Grilla cancha x fecha
        'Cabeceras y formatos de las columnas
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("cancha").Header.Caption = cmbCancha.Text
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("cancha").Width = 400

        Me.grdTurnos.DisplayLayout.Bands(0).Columns("monto").Header.Caption = "Valor Propiet."
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("monto").Width = 90

        Me.grdTurnos.DisplayLayout.Bands(0).Columns("MontoVisitante").Header.Caption = "Valor Visitante"
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("MontoVisitante").Width = 90

        Me.grdTurnos.DisplayLayout.Bands(0).Columns("TurnoFijo").Header.Caption = "T.Fijo"
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("TurnoFijo").Width = 40
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("TurnoFijo").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox

        Me.grdTurnos.DisplayLayout.Bands(0).Columns("horario").Header.Caption = "Horario"
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("horario").Width = 60
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("horario").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button

        Me.grdTurnos.DisplayLayout.Bands(0).Columns("horario2").Header.Caption = " "
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("horario2").Width = 30
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("horario2").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        'cargo la grilla con dias horarios dinamicos
        CargarHorarios(dtGrilla)


    End Sub

    ''' <summary>
    ''' Adds two rows per hour, inclusive of both ends of the court's range. For a range "8/22" that
    ''' is 8 to 22, so 15 hours × 2 = 30 rows. Both rows of an hour show "8:00" and the same prices;
    ''' they differ in horario2 ("'30" or "'60") and in the key ("8:30" or "8:60").
    ''' </summary>
    Private Sub CargarHorarios(ByRef dtgrilla As DataTable)

        Dim tarifa As New Tarifas()
        Dim canchas As New Canchas
        Dim dtTarifa As DataTable = tarifa.Tarifa_x_Cancha(Me.cmbCancha.SelectedValue)

        Dim horario As String
        horario = canchas.GetRangoHorario(Me.cmbCancha.SelectedValue)
        ' The range string must be "start/end" with whole hours. A missing '/' or a non-numeric
        ' part throws here.
        Dim horaInicio As Integer = horario.Split("/"c)(0)
        Dim horaFin As Integer = horario.Split("/"c)(1)

        Dim minutos As Integer

        For index As Integer = horaInicio To horaFin
            ' minutos takes only the values 0 and 30, giving exactly two rows per hour. The first
            ' becomes ":30" and the second ":60", so each key names the end of its half hour.
            minutos = 0
            While minutos < 60
                'Crear la línea a insertar en la tabla.
                Dim dr As DataRow = dtgrilla.NewRow()
                'Agregar la línea a la tabla.
                dr("idCancha") = cmbCancha.SelectedValue
                dr("fecha") = dtpFEcha.SelectionRange.Start
                dr("cancha") = String.Empty
                If minutos = 0 Then
                    dr("horario2") = "'30"
                    dr("horarioGrabar") = index.ToString() & ":30"

                Else
                    dr("horario2") = "'60"
                    dr("horarioGrabar") = index.ToString() & ":60"
                End If
                dr("horario") = index.ToString() & ":00"
                ' Prices are looked up by the whole hour, so both half-hour rows of an hour get
                ' the same owner price and visitor price.
                dr("monto") = BuscarMonto(dtTarifa, index.ToString())
                dr("MontoVisitante") = BuscarMonto(dtTarifa, index.ToString, True)

                dtgrilla.Rows.Add(dr)
                minutos = minutos + 30
            End While
        Next

        ' Merged-cell style Never keeps these cells separate. The evaluation and alignment
        ' settings say how merged cells would be compared and drawn.
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("horario").MergedCellStyle = Infragistics.Win.UltraWinGrid.MergedCellStyle.Never
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("horario").MergedCellEvaluationType = Infragistics.Win.UltraWinGrid.MergedCellEvaluationType.MergeSameText
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("horario").MergedCellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("horario").MergedCellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("horario").MergedCellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Me.grdTurnos.DisplayLayout.Bands(0).Columns("Monto").MergedCellStyle = Infragistics.Win.UltraWinGrid.MergedCellStyle.Never
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("Monto").MergedCellEvaluationType = Infragistics.Win.UltraWinGrid.MergedCellEvaluationType.MergeSameText
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("Monto").MergedCellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("monto").MergedCellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("Monto").MergedCellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Me.grdTurnos.DisplayLayout.Bands(0).Columns("MontoVisitante").MergedCellStyle = Infragistics.Win.UltraWinGrid.MergedCellStyle.Never
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("MontoVisitante").MergedCellEvaluationType = Infragistics.Win.UltraWinGrid.MergedCellEvaluationType.MergeSameText
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("MontoVisitante").MergedCellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("MontoVisitante").MergedCellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Me.grdTurnos.DisplayLayout.Bands(0).Columns("MontoVisitante").MergedCellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        ' Bound again after the rows are added, so the grid shows the filled table.
        Me.grdTurnos.DataSource = dtgrilla

    End Sub

    ''' <summary>
    ''' Saves one slot through a new Turnos instance. Each selected row leads to a separate call.
    ''' </summary>
    Private Sub GrabarTurno(ByVal idCancha As Integer, ByVal fecha As Date, ByVal horario As String, ByVal turnofijo As Boolean, ByVal idCliente As Long, ByVal tipodocVisitante As String, ByVal nrodocVisitante As String)
        Dim bo As New Turnos
        bo.GuardarTurno(idCancha, fecha, horario, turnofijo, idCliente, tipodocVisitante, nrodocVisitante)

    End Sub

    ''' <summary>
    ''' Removes one slot through the Turnos rules class, identified by court, date, slot key and
    ''' fixed-booking flag.
    ''' </summary>
    Private Sub QuitarTruno(ByVal idCancha As Integer, ByVal fecha As Date, ByVal horario As String, ByVal turnofijo As Boolean)
        Dim bo As New Turnos
        bo.QuitarTruno(idCancha, fecha, horario, turnofijo)

    End Sub

    ''' <summary>
    ''' Selects the tariff rows whose horaDesde to horaHasta range contains the hour and copies them
    ''' into an empty clone. It returns MontoVisitante or monto from the first match, or 0 when no
    ''' range contains the hour.
    ''' </summary>
    Private Function BuscarMonto(ByVal dtmonto As DataTable, ByVal horario As String, Optional ByVal Visitante As Boolean = False) As Decimal
        Dim dtFiltro As New DataTable
        dtFiltro = dtmonto.Clone
        Dim monto As Decimal
        ' The hour is inserted into the filter expression as a bare number (for example 9), so it
        ' is compared numerically with the range bounds.
        Dim row() As DataRow = dtmonto.Select("horaDesde <= " & horario & "AND horaHasta >= " & horario)
        For Each r As DataRow In row
            dtFiltro.ImportRow(r)
        Next
        If dtFiltro.Rows.Count > 0 Then
            If Visitante Then
                monto = dtFiltro.Rows(0)("MontoVisitante")
            Else

                monto = dtFiltro.Rows(0)("monto")
            End If
        Else
            monto = 0
        End If

        Return monto
    End Function

    ''' <summary>
    ''' Passes the date range and the current court id to Turnos.duplicarSemana.
    ''' </summary>
    Private Sub duplicarSemana(ByVal fechaDesde As DateTime, ByVal fechaHasta As DateTime)
        Dim bo As New Turnos
        bo.duplicarSemana(fechaDesde, fechaHasta, Me.cmbCancha.SelectedValue)
    End Sub

    ''' <summary>
    ''' Fills the receipt parameters from the first selected row. A row without IdCliente is printed
    ''' as a visitor with MontoVisitante; any other row as an owner with monto. With no selection,
    ''' Item(0) throws and the Catch shows the message.
    ''' </summary>
    Private Sub generarRecibo()
        Try
            Dim strFiltros As String = String.Empty
            Dim prms As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
            prms.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreEmpresa))


            With Me.grdTurnos.Selected.Rows.Item(0)

                prms.Add(New Microsoft.Reporting.WinForms.ReportParameter("Horario", .Cells("horario").Value.ToString))
                prms.Add(New Microsoft.Reporting.WinForms.ReportParameter("Cancha", Me.cmbCancha.Text))
                If .Cells("IdCliente").Value.ToString = String.Empty Then
                    prms.Add(New Microsoft.Reporting.WinForms.ReportParameter("PropietarioVisitante", "Visitante: " & .Cells("Cancha").Value.ToString))
                    prms.Add(New Microsoft.Reporting.WinForms.ReportParameter("ImporteTotal", .Cells("MontoVisitante").Value.ToString))
                Else
                    prms.Add(New Microsoft.Reporting.WinForms.ReportParameter("PropietarioVisitante", "Propietario: " & .Cells("Cancha").Value.ToString))
                    prms.Add(New Microsoft.Reporting.WinForms.ReportParameter("ImporteTotal", .Cells("monto").Value.ToString))
                End If

            End With

            Dim frm As VisorReportes

            ' The report definition is loaded from the embedded resource with this name, using the
            ' parameters built above.
            frm = New VisorReportes("Brivitia.SiCAP.Win.ReciboCancha.rdlc", prms, True)
            frm.Text = "Recibo Cancha"
            frm.rvReporte.DocumentMapCollapsed = True
            frm.Size = New System.Drawing.Size(780, 600)
            frm.StartPosition = FormStartPosition.CenterScreen
            frm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Imprimir Recibo Cancha", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub
#End Region

End Class
End Namespace

' Shows work visits as appointments in a month view and a day view that share one calendar info
' object. On load, the start date picker moves to the first of its month and the appointments are
' loaded. CargaVisitas rebuilds every appointment from a query and stores each visit number in the
' appointment Description. The edit handler parses that number back to open the visit in
' AdministrarVisitasTrabajos. The views' own edit, move, resize, delete, note and action events
' are cancelled, so changes to visits go through that dialog, and the appointments are reloaded
' afterwards.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas
Imports Infragistics.Win.UltraWinSchedule
Imports System.ComponentModel
Imports Brivitia.Win


Namespace Brivitia.SiCAP.Win
Public Class CargaVisitasTrabajos
    Inherits System.Windows.Forms.Form

    Dim _fechaDesde As Date
    Dim _fechaHasta As Date
    ''' <summary>
    ''' Holds the rows from the last query; CargaVisitas replaces it on every call.
    ''' </summary>
    Dim _visitas As DataTable


    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        ' Both views use the same calendar info, so they share the same appointments and active
        ' day.
        UltraDayView1.CalendarInfo = Me.UltraCalendarInfo1
        UltraMonthViewSingle1.CalendarInfo = Me.UltraCalendarInfo1

        ' The day view follows the alternate selected ranges while the month view keeps the normal
        ' selection; a change of alternate range triggers a reload through the
        ' AfterAlternateSelectedDateRangeChange handler.
        UltraDayView1.UseAlternateSelectedDateRanges = True
        UltraMonthViewSingle1.UseAlternateSelectedDateRanges = False

        Me.UltraCalendarInfo1.ActiveDay.Selected = True
        Me.UltraCalendarInfo1.ActiveDay.SelectedInAlternateDateRanges = False
        UltraCalendarInfo1.SelectTypeActivity = Infragistics.Win.UltraWinSchedule.SelectType.Single
        UltraMonthViewSingle1.CalendarLook.TodayAppearance.BackColor = Color.PaleTurquoise

        ' Keeps year and month but uses day 1, e.g. 17 March becomes 1 March; CargaVisitas queries
        ' from this value.
        Dim d As DateTime = New DateTime(dtpDesde.Value.Year, dtpDesde.Value.Month, 1)

        dtpDesde.Value = d

        CargaVisitas()
    End Sub


#Region "Eventos"
    Private Sub tsbInsertar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbInsertar.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim visitaTrabajo As New VisitaTrabajo

            ' A new visit starts on the day that is active in the month view.
            visitaTrabajo.FechaIngreso = UltraMonthViewSingle1.CalendarInfo.ActiveDay.Date

            Using admin As New AdministrarVisitasTrabajos(visitaTrabajo)
                admin.StateForm = StateForm.Insertar
                ' Reloads only when the dialog confirms with OK, so a cancelled insert leaves the
                ' calendar as it was.
                If admin.ShowDialog = Windows.Forms.DialogResult.OK Then
                    CargaVisitas()
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub ultraCalendarInfo1_AfterAlternateSelectedDateRangeChange(ByVal sender As Object, ByVal e As EventArgs) Handles UltraCalendarInfo1.AfterAlternateSelectedDateRangeChange
        Try
            Dim agr As Integer = Me.UltraCalendarInfo1.AlternateSelectedDateRanges.SelectedDaysCount

            Dim q As UltraDayView = Me.UltraDayView1

            CargaVisitas()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub ultraCalendarInfo1_BeforeAlternateSelectedDateRangeChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeSelectedDateRangeChangeEventArgs) Handles UltraCalendarInfo1.BeforeAlternateSelectedDateRangeChange

        ' Lets the change go ahead and has the control show its own message when the maximum
        ' selected day count is exceeded; the beep below adds an audible signal.
        e.Cancel = False
        e.DisplayMaxSelectedDaysErrorMsg = True

        If e.WasMaxSelectedDaysExceeded Then
            Beep()
        End If

    End Sub

    Private Sub UltraCalendarInfo1_BeforeDisplayAppointmentDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.DisplayAppointmentDialogEventArgs) Handles UltraCalendarInfo1.BeforeDisplayAppointmentDialog
        ' Suppresses the control's built-in appointment dialog.
        e.Cancel = True
    End Sub

    Private Sub UltraMonthViewSingle1_BeforeAppointmentEdit(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeAppointmentEditEventArgs) Handles UltraMonthViewSingle1.BeforeAppointmentEdit
        Try
            ' Cancels the in-place edit so that the visit is edited in the dialog.
            e.Cancel = True

            ' Description holds the visit number set in CargaVisitas; a non-numeric value throws
            ' and the Catch shows the message.
            Dim id As Long = Long.Parse(e.Appointment.Description.ToString)

            Dim item As VisitaTrabajo = (New VisitasTrabajos).GetUno(id)

            Using adm As New AdministrarVisitasTrabajos(item)

                adm.StateForm = StateForm.Actualizar

                adm.ShowDialog()
            End Using

            ' Reloads whatever the dialog returned, unlike the insert handler.
            CargaVisitas()


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub UltraMonthViewSingle1_BeforeNoteEdit(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeNoteEditEventArgs) Handles UltraMonthViewSingle1.BeforeNoteEdit
        e.Cancel = True
    End Sub

    Private Sub UltraDayView1_BeforeAppointmentEdited(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinSchedule.CancelableAppointmentEventArgs) Handles UltraDayView1.BeforeAppointmentEdited
        e.Cancel = True
    End Sub

    Private Sub UltraDayView1_BeforeAppointmentResized(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeAppointmentResizedEventArgs) Handles UltraDayView1.BeforeAppointmentResized
        e.Cancel = True
    End Sub

    Private Sub UltraDayView1_BeforeAppointmentsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeAppointmentsDeletedEventArgs) Handles UltraDayView1.BeforeAppointmentsDeleted
        e.Cancel = True
    End Sub

    Private Sub UltraDayView1_BeforeAppointmentsMoved(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.CancelableAppointmentsEventArgs) Handles UltraDayView1.BeforeAppointmentsMoved
        e.Cancel = True
    End Sub


    Private Sub UltraMonthViewSingle1_BeforePerformAction(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeMonthViewSinglePerformActionEventArgs) Handles UltraMonthViewSingle1.BeforePerformAction
        e.Cancel = True
    End Sub

    Private Sub CargaVisitas()
        Dim reglas As New VisitasTrabajos
        ' The query takes only the picker's date; the range computed below does not filter the
        ' rows.
        _visitas = reglas.GetPorRangoFechas(dtpDesde.Value)

        ' Set the dates to select alternate ranges for.
        _fechaDesde = Me.UltraCalendarInfo1.ActiveDay.Date
        ' The end is exclusive: an active day of the 10th gives the 10th to the 11th, and a
        ' selected range from the 3rd to the 5th gives the 3rd to the 6th.
        _fechaHasta = Me.UltraCalendarInfo1.ActiveDay.Date.AddDays(1)

        If Me.UltraCalendarInfo1.AlternateSelectedDateRanges.Count > 0 Then
            _fechaDesde = Me.UltraCalendarInfo1.AlternateSelectedDateRanges(0).FirstDay.Date
            _fechaHasta = Me.UltraCalendarInfo1.AlternateSelectedDateRanges(0).LastDay.Date.AddDays(1)
        End If

        ' Clears the existing appointments first so that repeated loads do not add duplicates.
        Me.UltraCalendarInfo1.Appointments.Clear()

        Dim description As New System.Text.StringBuilder

        For Each row As DataRow In _visitas.Rows

            ' Looks up the motive name once per row to build the text shown on the appointment.
            Dim com As String = (New MotivosIngreso).GetUna(CInt(row(VisitaTrabajo.Columnas.IdMotivoIngreso.ToString))).NombreMotivoIngreso

            ' Resets the shared builder for each row; AppendLine leaves a trailing newline in the
            ' subject.
            description.Length = 0
            description.AppendLine(com & "-" & row(VisitaTrabajo.Columnas.Comentarios.ToString).ToString)

            Dim fechaDesde As DateTime = DateTime.Parse(row(VisitaTrabajo.Columnas.FechaIngreso.ToString).ToString)
            Dim fechaHasta As DateTime = DateTime.Parse(row(VisitaTrabajo.Columnas.FechaEgreso.ToString).ToString)

            ' The combined text becomes the subject, and the visit number becomes the description
            ' that the edit handler reads back.
            Dim app As Appointment = GetAppointment(fechaDesde, fechaHasta, description.ToString, CStr(row(VisitaTrabajo.Columnas.NumeroVisitaTrabajo.ToString)))
            app.Appearance.BackColor = Color.Turquoise
            Me.UltraCalendarInfo1.Appointments.Add(app)
        Next

    End Sub

    ''' <summary>
    ''' Builds a timed (not all-day), visible and unlocked appointment spanning the given start and
    ''' end.
    ''' </summary>
    Private Function GetAppointment(ByVal fechaDesde As DateTime, ByVal fechaHasta As DateTime, ByVal subject As String, ByVal description As String) As Appointment
        Dim app As New Appointment(fechaDesde, fechaHasta)
        app.Subject = subject
        app.AllDayEvent = False
        app.Visible = True
        app.Locked = False
        app.Description = description
        Return app
    End Function


#Region "Controles"

    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Me.UltraMonthViewSingle1.CalendarInfo.ActiveDay.Selected = False
        ' Makes today the active day before reloading, so the month view returns to the current
        ' date while the query uses the picker's value.
        Me.UltraMonthViewSingle1.CalendarInfo.ActiveDay = Me.UltraMonthViewSingle1.CalendarInfo.GetDay(Today, True)
        Me.UltraMonthViewSingle1.CalendarInfo.ActiveDay.Selected = True

        CargaVisitas()
    End Sub

#End Region

#End Region
End Class
End Namespace

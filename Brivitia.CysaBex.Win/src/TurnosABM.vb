' Shows the time slots of the day picked in the dtpFecha calendar in the grdTurnos grid, and lets
' the user book a free slot or remove a booked one. Loading, F5 and every date change end in
' cargarTurnosDados, which asks the Reglas.Turnos rules object for the day's rows and applies the
' column layout again. A row counts as free when its hidden IdEmbarcacion cell reads "0". Row
' activation and the right-click handler use that test to switch the toolbar buttons and context
' menu items. Booking opens TurnosDLG and reloads only when it returns OK, while removal asks for
' confirmation, calls Borrar and reloads.
Imports Brivitia.CysaBex.Entidades
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class TurnosABM
    Private _publicos As Publicos

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        _publicos = New Publicos()
        ' At this point no data is bound, so the column-count guard in inicializarGrilla makes
        ' this call do nothing; the layout takes effect when cargarTurnosDados applies it again
        ' after binding.
        inicializarGrilla()
        cargarTurnosDados()
    End Sub

    Private Sub ABMTurnos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            ' F5 reuses the refresh button's handler, so both paths behave the same.
            tsbRefrescar_Click(tsbRefrescar, New System.EventArgs())
        End If
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        ' Nothing is loaded here directly; moving the selection to today depends on
        ' dtpFecha_DateChanged to reload the grid.
        dtpFecha.SelectionStart = DateTime.Now
        dtpFecha.SelectionEnd = DateTime.Now
    End Sub

    Private Sub dtpFecha_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles dtpFecha.DateChanged
        inicializarGrilla()
        cargarTurnosDados()
    End Sub

    Private Sub grdTurnos_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdTurnos.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.menucontextual.Show(grdTurnos, e.X, e.Y)
            If grdTurnos.ActiveRow IsNot Nothing Then
                ' The menu items follow the active row, which booking and removal act on. With no
                ' active row, the menu falls through to offering a booking.
                If Not grdTurnos.ActiveRow.Cells(Turno.Columnas.IdEmbarcacion.ToString).Value.ToString = "0" Then
                    Me.menucontextual.Items.Item("tsmReservarTurno").Visible = False
                    Me.menucontextual.Items.Item("tsmQuitarTurno").Visible = True
                    tsbQuitarTurno.Enabled = True
                    Exit Sub
                End If
            End If
            Me.menucontextual.Items.Item("tsmReservarTurno").Visible = True
            Me.menucontextual.Items.Item("tsmQuitarTurno").Visible = False
            ' The reserve toolbar button is not changed here; only grdTurnos_AfterRowActivate sets
            ' it.
            tsbQuitarTurno.Enabled = False
        End If
    End Sub

    Private Sub tsmReservarTurno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmReservarTurno.Click
        GrabarTurno()
    End Sub

    Private Sub tsmQuitarTurno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmQuitarTurno.Click
        QuitarTruno()
    End Sub

    Private Sub tsbReservaTurno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbReservaTurno.Click
        GrabarTurno()
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub tsbQuitarTurno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbQuitarTurno.Click
        QuitarTruno()
    End Sub

    Private Sub grdTurnos_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdTurnos.AfterRowActivate
        ' A hidden IdEmbarcacion of "0" marks a free slot, which enables booking. Any other value
        ' marks a booked slot, which enables removal. The toolbar and the context menu are kept in
        ' step either way.
        If Not grdTurnos.ActiveRow.Cells(Turno.Columnas.IdEmbarcacion.ToString).Value.ToString = "0" Then
            tsbReservaTurno.Enabled = False
            tsbQuitarTurno.Enabled = True
            Me.menucontextual.Items.Item("tsmReservarTurno").Visible = False
            Me.menucontextual.Items.Item("tsmQuitarTurno").Visible = True
            Exit Sub
        End If
        tsbReservaTurno.Enabled = True
        tsbQuitarTurno.Enabled = False
        Me.menucontextual.Items.Item("tsmReservarTurno").Visible = True
        Me.menucontextual.Items.Item("tsmQuitarTurno").Visible = False
    End Sub

#Region "metodos privados"
    Private Sub cargarTurnosDados()
        Dim MiTurnos As New Brivitia.CysaBex.Reglas.Turnos
        ' Start is passed as both bounds, so only the first selected day is loaded. Selecting the
        ' 3rd through the 5th shows only the 3rd.
        grdTurnos.DataSource = MiTurnos.GetPorRangoFechas(dtpFecha.SelectionRange.Start, dtpFecha.SelectionRange.Start)
        ' The columns exist only once DataSource is set, so the layout must be applied after
        ' binding.
        inicializarGrilla()
    End Sub

    Private Sub inicializarGrilla()
        ' The column count acts as a Boolean here: any nonzero count is True. With zero columns,
        ' nothing is bound yet, and the keyed column lookups below are skipped.
        If grdTurnos.DisplayLayout.Bands(0).Columns.Count Then
            'ID
            'HORA
            grdTurnos.DisplayLayout.Bands(0).Columns(Turno.Columnas.Hora.ToString).Width = 60
            'ID EMBARCACIÓN 
            grdTurnos.DisplayLayout.Bands(0).Columns(Turno.Columnas.IdEmbarcacion.ToString).Hidden = True
            'NOMBRE EMBARCACIÓN
            grdTurnos.DisplayLayout.Bands(0).Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString).Header.Caption = "Embarcación"
            grdTurnos.DisplayLayout.Bands(0).Columns(Embarcacion.Columnas.NombreEmbarcacion.ToString).Width = 150
            'ID CLIENTE
            grdTurnos.DisplayLayout.Bands(0).Columns(Turno.Columnas.IdCliente.ToString).Hidden = True
            'NOMBRE CLIENTE
            grdTurnos.DisplayLayout.Bands(0).Columns(Entidades.Cliente.Columnas.NombreCliente.ToString).Header.Caption = "Cliente"
            grdTurnos.DisplayLayout.Bands(0).Columns(Entidades.Cliente.Columnas.NombreCliente.ToString).Width = 200
            'EFECTIVO
            grdTurnos.DisplayLayout.Bands(0).Columns(Turno.Columnas.IdTipoTurno.ToString).Header.Caption = "Tipo"
            grdTurnos.DisplayLayout.Bands(0).Columns(Turno.Columnas.IdTipoTurno.ToString).Width = 40
            grdTurnos.DisplayLayout.Bands(0).Columns(Turno.Columnas.IdTipoTurno.ToString).CellAppearance.TextHAlign = HAlign.Center
            'TARIFA
            grdTurnos.DisplayLayout.Bands(0).Columns(Turno.Columnas.EsEfectivo.ToString).Header.Caption = "Efect."
            grdTurnos.DisplayLayout.Bands(0).Columns(Turno.Columnas.EsEfectivo.ToString).Width = 40
            grdTurnos.DisplayLayout.Bands(0).Columns(Turno.Columnas.EsEfectivo.ToString).CellAppearance.TextHAlign = HAlign.Center
            'OBSERVACION
            grdTurnos.DisplayLayout.Bands(0).Columns(Turno.Columnas.Observacion.ToString).Header.Caption = "Observación"
            grdTurnos.DisplayLayout.Bands(0).Columns(Turno.Columnas.Observacion.ToString).Width = 200
        End If
    End Sub

    Private Sub QuitarTruno()
        Try
            If grdTurnos.ActiveRow Is Nothing Then
                MessageBox.Show("Seleccione un horario", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else

                ' The delete request is built from the active row's cells plus the calendar date.
                ' The names are shown in the confirmation text, and the whole object is passed to
                ' Borrar.
                Dim fila As UltraGridRow = grdTurnos.ActiveRow
                Dim reglas As New Brivitia.CysaBex.Reglas.Turnos
                Dim turnoBorrar As New Turno
                turnoBorrar.Fecha = dtpFecha.SelectionRange.Start
                ' The cell value goes through text and back with CDate, so it is parsed with the
                ' current culture's date and time rules.
                turnoBorrar.Hora = CDate(fila.Cells(Turno.Columnas.Hora.ToString).Value.ToString)
                turnoBorrar.Embarcacion.NombreEmbarcacion = fila.Cells(Embarcacion.Columnas.NombreEmbarcacion.ToString).Value.ToString
                turnoBorrar.Cliente.NombreCliente = fila.Cells(Entidades.Cliente.Columnas.NombreCliente.ToString).Value.ToString

                ' Only an explicit No cancels. A Yes answer goes on to delete the slot.
                If MessageBox.Show("Está Seguro de Borrar el Turno: " & vbNewLine & vbNewLine & _
                                   "Fecha: " & turnoBorrar.Fecha & vbNewLine & _
                                   "Hora: " & turnoBorrar.Hora & vbNewLine & _
                                   "Embarcación: " & turnoBorrar.Embarcacion.NombreEmbarcacion & vbNewLine & _
                                   "Cliente: " & turnoBorrar.Cliente.NombreCliente, Me.Text, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub
                reglas.Borrar(turnoBorrar)
                ' Reloading turns the removed slot back into a free row and refreshes the
                ' IdEmbarcacion values that the button state depends on.
                cargarTurnosDados()
            End If
        Catch ex As Exception
            ' Any failure is only reported in a message; the grid is not reloaded, so it keeps
            ' what it showed before.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub grdTurnos_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs) Handles grdTurnos.DoubleClickRow
        ' Double-clicking a booked row gets the "already booked" message from GrabarTurno instead
        ' of opening the dialog.
        GrabarTurno()
    End Sub

    Private Sub GrabarTurno()
        Try
            If grdTurnos.ActiveRow Is Nothing Then
                MessageBox.Show("Seleccione un horario", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Dim fila As UltraGridRow = grdTurnos.ActiveRow
                ' Same free-slot test as row activation: a value other than "0" means the slot is
                ' already taken.
                If Not fila.Cells(Turno.Columnas.IdEmbarcacion.ToString).Value.ToString = "0" Then
                    MessageBox.Show("El turno ya está reservado", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' Only the Hour of this value is compared below, and it is handed to the dialog as
                ' Hora.
                Dim fechacelda As Date = CDate(fila.Cells(Turno.Columnas.Hora.ToString).Value.ToString)

                ' A past day always asks first. On today, the hour is compared alone, with no
                ' minutes: at 14:30, a 14:00 slot gives 14 < 14, which is false, so there is no
                ' warning, while a 13:00 slot warns.
                If dtpFecha.SelectionRange.Start < Today Then
                    If MessageBox.Show("Va a Agregar un Turno en una Fecha Anterior a la Actual, Desea Continuar?", Me.Text, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub
                ElseIf dtpFecha.SelectionRange.Start = Today And fechacelda.Hour < Date.Now.Hour Then
                    If MessageBox.Show("Va a Agregar un Turno en una Hora Anterior a la Actual, Desea Continuar?", Me.Text, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub
                End If

                ' Using disposes the dialog on every exit path. The grid is reloaded only when the
                ' dialog returns OK, so cancelling leaves it unchanged.
                Using alta As New TurnosDLG
                    alta.Fecha = dtpFecha.SelectionRange.Start
                    alta.Hora = fechacelda
                    If alta.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
                    cargarTurnosDados()
                End Using
            End If
        Catch ex As Exception
            ' Errors from parsing the hour, from the dialog or from reloading are all shown as a
            ' plain message.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#End Region

End Class

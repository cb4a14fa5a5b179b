''' <summary>
''' Fills three grids with the records that a reservations client returns for the current time and
''' the ids 1, 2 and 3, then restyles each row by its state. On load it creates the client before
''' the first fill, because each fill needs it. It then starts a timer whose ticks refill all three
''' grids and stamp the status text. Closing stops that timer.
''' </summary>
Public Class TableroPartidas
    Private _reservas As Cliente.Reservas

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        pcbLogo.Image = Brivitia.Entidades.Usuario.Actual.Logo
        _reservas = New Cliente.Reservas
        ActualizarNaves()
        Me.dgvInfo.DisplayLayout.Scrollbars = Infragistics.Win.UltraWinGrid.Scrollbars.Default
        Me.dgvInfo2.DisplayLayout.Scrollbars = Infragistics.Win.UltraWinGrid.Scrollbars.Default
        Me.dgvInfo3.DisplayLayout.Scrollbars = Infragistics.Win.UltraWinGrid.Scrollbars.Default
        Me.dgvInfo.DisplayLayout.Override.ActiveAppearancesEnabled = Infragistics.Win.DefaultableBoolean.False
        Me.dgvInfo2.DisplayLayout.Override.ActiveAppearancesEnabled = Infragistics.Win.DefaultableBoolean.False
        Me.dgvInfo3.DisplayLayout.Override.ActiveAppearancesEnabled = Infragistics.Win.DefaultableBoolean.False
        ' 60000 ms means the grids are refreshed once a minute.
        Timer1.Interval = 60000
        Timer1.Start()
    End Sub

    Protected Overrides Sub OnClosing(e As System.ComponentModel.CancelEventArgs)
        MyBase.OnClosing(e)
        Timer1.Stop()
    End Sub

    Private Sub ActualizoInfo(ultraGrid As Infragistics.Win.UltraWinGrid.UltraGrid, idNave As Integer)
        Dim dt As DataTable = _reservas.GetParaTableroPartidas(Date.Now, idNave)
        ultraGrid.DataSource = dt
        ' Only the first ACTIVA row in grid order becomes BOTANDO with order 1. Each later ACTIVA
        ' row becomes EN ESPERA, numbered from 2. For example, rows ACTIVA, BOTADO, ACTIVA, ACTIVA
        ' become BOTANDO 1 (yellow), BOTADO (green), EN ESPERA 2 and EN ESPERA 3 (red). Rows in
        ' any other state keep their text and colours.
        Dim PrimerGrisVerde As Boolean = True
        Dim signumeroGrislila As Integer = 1
        For Each rw As Infragistics.Win.UltraWinGrid.UltraGridRow In ultraGrid.Rows
            If rw.Cells("ESTADO").Text = "ACTIVA" And PrimerGrisVerde = True Then
                rw.Cells("ESTADO").Value = "BOTANDO"
                rw.Cells("ORDEN").Value = 1
                rw.Appearance.BackColor = Color.Yellow
                rw.Appearance.ForeColor = Color.Black
                PrimerGrisVerde = False
            ElseIf rw.Cells("ESTADO").Text = "ACTIVA" And PrimerGrisVerde = False Then
                rw.Cells("ESTADO").Value = "EN ESPERA"
                signumeroGrislila += 1
                rw.Cells("ORDEN").Value = signumeroGrislila
                rw.Appearance.BackColor = Color.Red
                rw.Appearance.ForeColor = Color.White
            ElseIf rw.Cells("ESTADO").Text = "BOTADO" Then
                rw.Appearance.BackColor = Color.Green
                rw.Appearance.ForeColor = Color.White
            End If
        Next

    End Sub
    Private Sub ActualizarNaves()
        ActualizoInfo(dgvInfo, 1)
        ActualizoInfo(dgvInfo2, 2)
        ActualizoInfo(dgvInfo3, 3)
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Me.ActualizarNaves()
            ' The timestamp is written only when all three grids refreshed without an exception.
            tssInfo.Text = "Actualiza al " & Date.Now.ToString("dd/MM/yyyy HH:mm:ss")
        Catch ex As Exception
            ' The timer is paused while the modal message is open, so more ticks cannot stack
            ' further messages. It restarts once the message is dismissed.
            Timer1.Stop()
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Timer1.Start()
        End Try
    End Sub

End Class

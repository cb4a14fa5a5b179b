''' <summary>
''' Shows up to three grids, each listing the rows returned by Cliente.Reservas for one nave on the
''' date in dtpFechaBotado. On load each combo is filled and preselected with its first, second or
''' third entry. SeleccionarNave then applies that choice, and ActualizarNaves fills every active
''' grid. A one-minute timer repeats the refresh until the form closes. Double-clicking a nave label
''' shows its combo and button again so another nave can be chosen. Grids 2 and 3 take part only
''' while _cargarGrilla2 and _cargarGrilla3 are True.
''' </summary>
Public Class TableroPartidasGral3
    Inherits BaseForm

    ''' <summary>
    ''' Created in OnLoad before any combo or grid work, so ActualizoInfo cannot run before the form
    ''' has loaded.
    ''' </summary>
    Dim _reservas As Cliente.Reservas
    Dim _publicos As New Publicos
    ''' <summary>
    ''' Int16 fields start at 0 and are written by reference in SeleccionarNave; a grid whose nave
    ''' was never selected is queried with 0.
    ''' </summary>
    Dim _idNave1 As Int16
    Dim _idNave2 As Int16
    Dim _idNave3 As Int16

    ''' <summary>
    ''' Reloaded from Publicos.TableroControl on every ActualizoInfo call, so a color change there
    ''' shows on the next refresh without reopening the form.
    ''' </summary>
    Dim ColorBotadas As Color
    Dim ColorEnProceso As Color
    Dim ColorPendientes As Color
    Dim ColorTituloNaves As Color
    Dim ColorTituloVentana As Color

    Dim ForColorBotadas As Color
    Dim ForColorEnProceso As Color
    Dim ForColorPendientes As Color
    Dim ForColorTituloNaves As Color

    ''' <summary>
    ''' Read in OnLoad, the button handlers and ActualizarNaves; setting one to False before the
    ''' form loads leaves that combo and grid untouched.
    ''' </summary>
    Protected _cargarGrilla2 As Boolean = True
    Protected _cargarGrilla3 As Boolean = True

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        ColorBotadas = Publicos.TableroControl.ColorBotadas
        ColorEnProceso = Publicos.TableroControl.ColorEnProceso
        ColorPendientes = Publicos.TableroControl.ColorPendientes
        ColorTituloNaves = Publicos.TableroControl.ColorTituloNaves
        ColorTituloVentana = Publicos.TableroControl.ColorTituloVentana

        ForColorBotadas = Publicos.TableroControl.ForColorBotadas
        ForColorEnProceso = Publicos.TableroControl.ForColorEnProceso
        ForColorPendientes = Publicos.TableroControl.ForColorPendientes
        ForColorTituloNaves = Publicos.TableroControl.ForColorTituloNaves

        'Logo
        pcbLogo.Image = Global.Brivitia.Entidades.Usuario.Actual.Logo

        'Nueva instancia de de combos
        _reservas = New Cliente.Reservas
        ' Combos must be filled before SeleccionarNave runs, since it reads SelectedValue.
        CargaCombo(cmbNaves1, 0)
        If _cargarGrilla2 Then
            CargaCombo(cmbNaves2, 1)
        End If
        If _cargarGrilla3 Then
            CargaCombo(cmbNaves3, 2)
        End If

        'Selecion de Nave
        SeleccionarNave(cmbNaves1, _idNave1, lblNave1, Button1)
        If _cargarGrilla2 Then
            SeleccionarNave(cmbNaves2, _idNave2, lblNave2, Button2)
        End If
        If _cargarGrilla3 Then
            SeleccionarNave(cmbNaves3, _idNave3, lblNave3, Button3)
        End If

        'Llamo al metodo de acualizar naves
        ActualizarNaves()
        'Oculto las barra de despladamiento de las grillas
        dgvInfo.DisplayLayout.Scrollbars = Infragistics.Win.UltraWinGrid.Scrollbars.None
        dgvInfo2.DisplayLayout.Scrollbars = Infragistics.Win.UltraWinGrid.Scrollbars.None
        dgvInfo3.DisplayLayout.Scrollbars = Infragistics.Win.UltraWinGrid.Scrollbars.None

        ' Turning off active-row appearance keeps the highlighted row from hiding the state colors
        ' set in ActualizoInfo.
        dgvInfo.DisplayLayout.Override.ActiveAppearancesEnabled = Infragistics.Win.DefaultableBoolean.False
        dgvInfo2.DisplayLayout.Override.ActiveAppearancesEnabled = Infragistics.Win.DefaultableBoolean.False
        dgvInfo3.DisplayLayout.Override.ActiveAppearancesEnabled = Infragistics.Win.DefaultableBoolean.False

        'Timer
        'Intervalor de tiempo (cuando completa un ciclo de 60 segundo se activa el evento timmer.tick cada 60 Seg
        Timer1.Interval = 60000
        ' Started after the first refresh, so the first timed refresh comes a minute after load.
        Timer1.Start()

    End Sub

    Private Sub CargaCombo(ByVal cmbNaves As Controles.ComboBox, ByVal index As Integer)
        _publicos.CargaComboNaves(cmbNaves, False)

        ' Picks the requested position, or the last entry when the list is shorter; on an empty
        ' list this sets -1, no item is selected and SeleccionarNave does nothing.
        If cmbNaves.Items.Count > index Then
            cmbNaves.SelectedIndex = index
        Else
            cmbNaves.SelectedIndex = cmbNaves.Items.Count - 1
        End If
    End Sub

    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        MyBase.OnClosing(e)

        ' Stopping the timer here keeps ticks from refreshing grids while the form closes.
        Timer1.Stop()

    End Sub

    Private Sub ActualizoInfo(ByVal ultraGrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal idNave As Integer)

        ColorBotadas = Publicos.TableroControl.ColorBotadas
        ColorEnProceso = Publicos.TableroControl.ColorEnProceso
        ColorPendientes = Publicos.TableroControl.ColorPendientes
        ColorTituloNaves = Publicos.TableroControl.ColorTituloNaves
        ColorTituloVentana = Publicos.TableroControl.ColorTituloVentana

        ForColorBotadas = Publicos.TableroControl.ForColorBotadas
        ForColorEnProceso = Publicos.TableroControl.ForColorEnProceso
        ForColorPendientes = Publicos.TableroControl.ForColorPendientes
        ForColorTituloNaves = Publicos.TableroControl.ForColorTituloNaves

        'Aplicar cambios
        lblNave1.BackColor = ColorTituloNaves
        lblNave1.ForeColor = ForColorTituloNaves
        lblNave2.BackColor = ColorTituloNaves
        lblNave2.ForeColor = ForColorTituloNaves
        lblNave3.BackColor = ColorTituloNaves
        lblNave3.ForeColor = ForColorTituloNaves
        SplitContainer6.Panel1.BackColor = ColorTituloVentana

        ' The grid is rebound to a fresh table on each call, so the state and ORDEN edits below
        ' are redone from the source data every refresh.
        Dim _dt As DataTable = _reservas.GetParaTableroPartidas(dtpFechaBotado.Value, idNave)
        'hay que editar el datasource para editar el estado y el color 
        ultraGrid.DataSource = _dt
        ' BotadoAnterior stays True only until the first ACTIVA row is found; after that every
        ' ACTIVA row counts as waiting.
        Dim BotadoAnterior As Boolean = True
        Dim enumeradorOrden As Integer = 1
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In ultraGrid.Rows
            ' Example: states ACTIVA, BOTADO, ACTIVA, ACTIVA become BOTANDO with ORDEN 1, BOTADO
            ' colored, then EN ESPERA with ORDEN 2 and 3. Matching uses the cell's displayed text.
            If row.Cells("ESTADO").Text = "ACTIVA" And BotadoAnterior = True Then
                row.Cells("ESTADO").Value = "BOTANDO"

                row.Cells("ORDEN").Value = 1

                row.Appearance.BackColor = ColorEnProceso
                row.Appearance.ForeColor = ForColorEnProceso
                BotadoAnterior = False
            ElseIf row.Cells("ESTADO").Text = "ACTIVA" And BotadoAnterior = False Then
                row.Cells("ESTADO").Value = "EN ESPERA"

                enumeradorOrden = enumeradorOrden + 1
                row.Cells("ORDEN").Value = enumeradorOrden

                row.Appearance.BackColor = ColorPendientes
                row.Appearance.ForeColor = ForColorPendientes
            ElseIf row.Cells("ESTADO").Text = "BOTADO" Then
                row.Appearance.BackColor = ColorBotadas
                row.Appearance.ForeColor = ForColorBotadas
            End If
        Next
    End Sub

    Private Sub ActualizarNaves()

        ' Grid 1 is always refreshed; grids 2 and 3 only when their flags allow.
        ActualizoInfo(dgvInfo, _idNave1)
        If _cargarGrilla2 Then
            ActualizoInfo(dgvInfo2, _idNave2)
        End If
        If _cargarGrilla3 Then
            ActualizoInfo(dgvInfo3, _idNave3)
        End If

        ' Timestamp of the last completed refresh, day/month/year with 24-hour time.
        tssInfo.Text = "Actualiza al " & DateTime.Now.ToString("dd/MM/yyyy HH:mm:ss")

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' An error is shown with the timer paused, so boxes do not stack; the next tick tries again.
        Try
            ActualizarNaves()
        Catch ex As Exception
            Timer1.Stop()
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Timer1.Start()
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Grid 1 is always loaded, so no flag check is needed here.
        SeleccionarNave(cmbNaves1, _idNave1, lblNave1, Button1)
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If _cargarGrilla2 Then
            SeleccionarNave(cmbNaves2, _idNave2, lblNave2, Button2)
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If _cargarGrilla3 Then
            SeleccionarNave(cmbNaves3, _idNave3, lblNave3, Button3)
        End If
    End Sub

    Private Sub SeleccionarNave(ByVal cmbNaves As Windows.Forms.ComboBox, ByRef _idNave As Int16, ByVal lblNave As Windows.Forms.Label, ByVal Button As Controles.Button)
        If (cmbNaves.SelectedValue IsNot Nothing) Then
            ' Implicit narrowing to Int16, which throws at run time if the value cannot be
            ' converted or lies outside its range.
            _idNave = cmbNaves.SelectedValue
            lblNave.Text = cmbNaves.Text
            ' Refreshes every active grid, not only the one whose nave changed.
            ActualizarNaves()

            ' The picker stays hidden until the label is double-clicked.
            cmbNaves.Visible = False
            Button.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the picker again so SeleccionarNave can be run through the button with a new choice.
    ''' </summary>
    Private Sub lblNave1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNave1.DoubleClick
        cmbNaves1.Visible = True
        Button1.Visible = True
    End Sub

    Private Sub lblNave2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNave2.DoubleClick
        cmbNaves2.Visible = True
        Button2.Visible = True
    End Sub

    Private Sub lblNave3_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNave3.DoubleClick
        cmbNaves3.Visible = True
        Button3.Visible = True
    End Sub


End Class

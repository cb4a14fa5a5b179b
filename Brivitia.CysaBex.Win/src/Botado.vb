' Shows the reservations returned by GetParaBotar for a chosen vessel and date, and records
' GrabarBotado for the selected row. On load the vessel combo is filled through Publicos. The
' _cargandoPantalla flag keeps grid loads from running until the combo is ready. After that,
' changing the vessel or date reloads the grid through CargarDatosGrillas and CargarBotado, and
' the Botar button saves and then reloads. F5 or the refresh button clears the grid and resets the
' vessel selection and the date.
Imports Brivitia.CysaBex.Entidades

Public Class Botado
    Inherits System.Windows.Forms.Form

    Private _publicos As Publicos
    ''' <summary>
    ''' Stays True until the combo is filled, so selection events raised while items are added do
    ''' not query reservations.
    ''' </summary>
    Private _cargandoPantalla As Boolean = True

#Region "Redefiniendo metodo para manipular el form"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            _publicos = New Publicos                        'Clase con funciones publicas del formulario

            Dim SoloNavesHabilitadas As Boolean = True
            _publicos.CargaComboNaves(cmbNaves, SoloNavesHabilitadas)
            ' When no enabled vessel exists, the combo is refilled with all vessels so it is not
            ' left empty.
            If cmbNaves.Items.Count = 0 Then
                SoloNavesHabilitadas = False
                _publicos.CargaComboNaves(cmbNaves, SoloNavesHabilitadas)
            End If


            ' Cleared before the automatic selection below, so selecting a single vessel does load
            ' the grid.
            _cargandoPantalla = False


            If cmbNaves.Items.Count = 1 Then
                cmbNaves.SelectedIndex = 0
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        MyBase.OnClosing(e)
    End Sub
#End Region

#Region "Manejo de formulario"
    Private Sub Botado_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Try
            If e.KeyCode = Keys.F5 Then
                Refrescar()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Refrescar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbCerrar.Click
        Me.Close()
    End Sub

    Private Sub cmbNaves_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNaves.SelectedIndexChanged
        ' Skips events raised during OnLoad while the combo is being filled.
        If _cargandoPantalla = True Then Exit Sub
        CargarDatosGrillas()
    End Sub
    Private Sub dtpFecha_ValueChanged(sender As Object, e As EventArgs) Handles dtpFecha.ValueChanged
        If _cargandoPantalla = True Then Exit Sub
        CargarDatosGrillas()
    End Sub
    Private Sub btnBotar_Click(sender As Object, e As EventArgs) Handles btnBotar.Click
        Try
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
            ' Only the first selected row is used. With no selection the user is warned and
            ' nothing is saved.
            If Me.ugBotado.Selected.Rows.Count > 0 Then
                row = Me.ugBotado.Selected.Rows(0)
            Else
                MessageBox.Show("Debe Seleccionar una Embarcacion para Botar.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim clienteReserva As New Cliente.Reservas
            ' The hidden IdReserva cell is parsed as a Long. A non-numeric value throws and is
            ' reported by the Catch below.
            clienteReserva.GrabarBotado(Long.Parse(row.Cells("IdReserva").Value.ToString))
            ' Reloads so the grid shows the data after the save.
            Me.CargarDatosGrillas()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub
#End Region

#Region "Metodos"
    Private Sub Refrescar()
        ' Clears the bound table's rows so stale reservations vanish at once, before any reload
        ' triggered by the resets below.
        If Me.ugBotado.DataSource IsNot Nothing Then DirectCast(Me.ugBotado.DataSource, DataTable).Rows.Clear()
        ' With exactly one vessel it stays selected and focus goes to the date. Otherwise the
        ' selection is cleared so the user must pick a vessel.
        If Me.cmbNaves.Items.Count = 1 Then
            Me.cmbNaves.SelectedIndex = 0
            Me.dtpFecha.Focus()
        Else
            Me.cmbNaves.SelectedIndex = -1
            Me.cmbNaves.Focus()
        End If
        ' Changing the date raises ValueChanged, which reloads the grid when a vessel is selected.
        Me.dtpFecha.Value = DateTime.Now
    End Sub

    Private Sub CargarDatosGrillas()
        ' Without a selected vessel there is no key to query, so nothing loads.
        If Me.cmbNaves.SelectedIndex = -1 Then Exit Sub
        CargarBotado()
    End Sub

    Private Sub CargarBotado()
        Dim clienteReservas As New Cliente.Reservas()
        Me.ugBotado.DataSource = clienteReservas.GetParaBotar(Short.Parse(Me.cmbNaves.SelectedValue.ToString), Me.dtpFecha.Value)

        ' Column keys mapped to captions. Any column missing from this map is hidden but keeps its
        ' value, which lets btnBotar still read IdReserva. Mapped columns, such as CodigoCama
        ' shown as "Cama", are displayed but cannot be edited.
        Dim dicAcceder As New Dictionary(Of String, String)
        dicAcceder.Add("NombreEmbarcacion", "Embarcación")
        dicAcceder.Add("FechaHoraSalida", "Salida")
        dicAcceder.Add("CodigoCama", "Cama")
        Dim _de As Infragistics.Win.UltraWinGrid.ColumnEnumerator = Me.ugBotado.DisplayLayout.Bands(0).Columns.GetEnumerator
        While _de.MoveNext
            If dicAcceder.ContainsKey(_de.Current.Key) = False Then
                _de.Current.Hidden = True
            Else
                _de.Current.Header.Caption = dicAcceder(_de.Current.Key)
                _de.Current.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            End If
        End While
    End Sub

#End Region

End Class

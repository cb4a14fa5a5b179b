' Drives a WinForms access-control screen for people entering and leaving through a gatehouse
' (portería). On load it fills the gatehouse combo and the common-area list, selects every area
' and the PC's own gatehouse, then fills two grids: people still inside and the day's exits.
' CargarGrillas is the single refresh path, re-run after area or date changes and after a detail
' dialog closes with OK. Entry and exit both go through ControlAccesosPersonasDetalle, in Insertar
' or Actualizar mode. Each handler catches exceptions and shows their message, so errors thrown by
' CargarGrillas and Salida surface there.
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.Entidades

Namespace Brivitia.SiCAP.Win
Public Class ControlAccesosPersonas

    ''' <summary>
    ''' Guards lsbAreasComunes_SelectedIndexChanged so that selecting items in code during OnLoad
    ''' does not reload the grids once per item.
    ''' </summary>
    Private _estaCargando As Boolean = True

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            Cursor.Current = Cursors.WaitCursor

            ' Each SetSelected call below raises SelectedIndexChanged; with, for example, 5 areas,
            ' the grids would otherwise reload 5 times before the gatehouse is set.
            _estaCargando = True

            Dim Pub As New Publicos()

            Pub.CargaComboPorterias(cmbPorteria)
            Pub.CargaListBoxAreasComunes(lsbAreasComunes)

            'Selecciona todas las areas comunes.
            For i As Integer = 0 To lsbAreasComunes.Items.Count - 1
                lsbAreasComunes.SetSelected(i, True)
            Next

            ' The flag is cleared before CargarGrillas, so later user changes to the area
            ' selection reload the grids.
            _estaCargando = False

            'Seleciona La porteria según la PC en la que está.
            cmbPorteria.SelectedValue = New PCs().GetUna(My.Computer.Name).Porteria.IdPorteria

            Me.CargarGrillas()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub tsbIngreso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbIngreso.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim ingreso As New IngresoEgreso()
            ' The new record starts at the gatehouse chosen in the combo; if nothing is selected,
            ' ToString throws and the Catch below shows the message.
            ingreso.PorteriaIngreso.IdPorteria = cmbPorteria.SelectedValue.ToString()
            Dim cad As New ControlAccesosPersonasDetalle(ingreso)
            cad.StateForm = StateForm.Insertar
            ' The grids reload only when the dialog returns OK; a cancelled entry leaves them as
            ' they are.
            If cad.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.CargarGrillas()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalida.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Call Me.Salida()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub lsbAreasComunes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbAreasComunes.SelectedIndexChanged
        If (_estaCargando = False) Then
            Try
                Me.Cursor = Cursors.WaitCursor
                Me.CargarGrillas()
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub mncFechaHora_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles mncFechaHora.DateChanged
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.CargarGrillas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Opens the exit dialog for the active row of ugdDetalle, not for the cell that was clicked in
    ''' this grid.
    ''' </summary>
    Private Sub dgvEnElInterior_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Try
            Me.Cursor = Cursors.WaitCursor
            Call Me.Salida()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub dgvEnElInterior_ColumnSortModeChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs)
        Try
            Me.Cursor = Cursors.WaitCursor
            Call Me.Salida()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Opens the selected inside-the-building record for update, typically to register the exit,
    ''' and refreshes the grids when the dialog returns OK.
    ''' </summary>
    Private Sub Salida()

        ' An empty grid or no active row ends the method silently, with no message.
        If ugdDetalle.Rows.Count = 0 Then Return 'Si no hay filas en el Grid, sale del procedimiento.

        Dim registro As Infragistics.Win.UltraWinGrid.UltraGridRow = ugdDetalle.ActiveRow
        If registro Is Nothing Then Return

        ' Reloads the full record by parsing the row's NumeroIngresoEgreso cell as Long; a
        ' non-numeric value makes Long.Parse throw to the calling handler.
        Dim ingreso As IngresoEgreso = New IngresosEgresos().GetUno(Long.Parse(registro.Cells("NumeroIngresoEgreso").Value.ToString))

        Dim cad As New ControlAccesosPersonasDetalle(ingreso)
        cad.StateForm = StateForm.Actualizar
        If cad.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.CargarGrillas()
        End If
    End Sub


    Private Function ValidaConsulta() As Boolean
        ' With no area selected the query is skipped, and both grids keep their previous data.
        If lsbAreasComunes.SelectedItems.Count = 0 Then
            MessageBox.Show("Al menos debe seleccionar un Area Común.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        Return True
    End Function

    ''' <exception cref="Exception">Levanta una excepción si ocurre un error.</exception>
    Private Sub CargarGrillas()
        ' Deselecting the last area from the list shows the validation message instead of clearing
        ' the grids.
        If Not ValidaConsulta() Then
            Exit Sub
        End If

        Dim ingResp = New IngresosEgresos()

        Dim listaAreas As New List(Of String)

        Dim AreaComunDr As DataRowView

        ' The list box is data-bound, so each selected item is a DataRowView; its IdAreaComun
        ' column is collected as a string, e.g. three selected areas give three ids.
        For Each AreaComunDr In lsbAreasComunes.SelectedItems
            listaAreas.Add(AreaComunDr.Item(Entidades.AreaComun.Columnas.IdAreaComun.ToString()).ToString())
        Next

        'Toda las personas dentro de la empresa
        ugdDetalle.DataSource = ingResp.GetTodosEnElInterior(listaAreas, False)
        sslIngresos.Text = "En el interior = " + ugdDetalle.Rows.Count.ToString()

        'Solo los que se fueron de las fechas seleccionadas en el calendario.
        ugdEgresos.DataSource = ingResp.GetEgresosPorDiaYArea(mncFechaHora.SelectionStart, listaAreas)
        ' Both status labels show the row count of their grid after binding.
        sslEgresos.Text = "Egresos del día = " + ugdEgresos.Rows.Count.ToString()
    End Sub

    Private Sub ugdDetalle_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles ugdDetalle.DoubleClickCell
        Try
            Me.Cursor = Cursors.WaitCursor
            Call Salida()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
End Namespace

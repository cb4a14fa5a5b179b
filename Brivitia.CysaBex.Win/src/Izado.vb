' Shows the reservations returned by GetParaIzar for the selected cmbNaves item and the dtpFecha
' date in the ugIzado grid, and passes each ticked row to GrabarIzado. OnLoad fills the combo
' while the _cargandoPantalla flag keeps the combo and date change events from loading the grid.
' After that, a change to either control, or the end of btnIzar_Click, reloads the grid through
' CargarDatosGrillas. F5 and the refresh button clear the grid, reset the combo selection and set
' the date to now.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Infragistics.Win.UltraWinGrid

Public Class Izado

    Private _publicos As Publicos
    ''' <summary>
    ''' Stays True while CargaComboNaves fills cmbNaves, so selection events raised during filling
    ''' do not query. OnLoad clears it before selecting a lone item, so that selection does load the
    ''' grid.
    ''' </summary>
    Private _cargandoPantalla As Boolean = True

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try

            ' Crear instancia del objeto Publicos
            _publicos = New Publicos()

            ' Cargar combo de naves
            Dim cerrado As Boolean = True
            ' The combo is loaded first with cerrado True. Only if that leaves it empty is it
            ' loaded again with False.
            _publicos.CargaComboNaves(Me.cmbNaves, cerrado)
            If Me.cmbNaves.Items.Count = 0 Then
                cerrado = False
                _publicos.CargaComboNaves(Me.cmbNaves, cerrado)
            End If

            Me._cargandoPantalla = False

            ' The flag is already False here, so this automatic selection raises
            ' SelectedIndexChanged and fills the grid.
            If Me.cmbNaves.Items.Count = 1 Then
                Me.cmbNaves.SelectedIndex = 0
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)

        MyBase.OnClosing(e)

    End Sub

    ' F5 Funciona con este metodo
    Private Sub Izado_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp

        Try

            If e.KeyCode = Keys.F5 Then
                Refrescar()
            End If

        Catch exKeyUP As Exception
            MessageBox.Show(exKeyUP.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Refrescar()
        Catch exClickRefrescar As Exception
            MessageBox.Show(exClickRefrescar.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbCerrar.Click
        Me.Close()
    End Sub

    Private Sub cmbNaves_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNaves.SelectedIndexChanged
        If Not Me._cargandoPantalla Then
            CargarDatosGrillas()
        End If
    End Sub

    Private Sub dtpFecha_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFecha.ValueChanged
        If Not Me._cargandoPantalla Then
            CargarDatosGrillas()
        End If
    End Sub

    Private Sub btnIzar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIzar.Click

        Try

            Dim oReserva As New Cliente.Reservas
            Dim row As UltraGridRow
            Dim filaSeleccionada As Boolean = False

            ' Graba en la tabla IZADO
            For Each row In Me.ugIzado.Rows
                ' Each ticked row is saved on its own by its IdReserva. If a save throws, the loop
                ' stops and earlier rows stay saved. The Finally block still reloads the grid.
                If CBool(row.Cells("Seleccionado").Value) Then
                    filaSeleccionada = True
                    oReserva.GrabarIzado(Long.Parse(row.Cells("IdReserva").Value.ToString))
                End If
            Next

            ' Exit Sub inside the Try still runs the Finally block, so the grid is reloaded even
            ' when nothing was ticked.
            If Not filaSeleccionada Then
                MessageBox.Show("Debe Seleccionar una Embarcacion para Izar.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            CargarDatosGrillas()
        End Try

    End Sub

#Region " Metodos Privados "

    Private Sub Refrescar()

        ' The cast expects the grid to be bound to a DataTable, as GetParaIzar supplies in
        ' CargarIzado. Clearing its rows empties the grid without unbinding it.
        If Not Me.ugIzado.DataSource Is Nothing Then
            CType(Me.ugIzado.DataSource, DataTable).Rows.Clear()
        End If

        ' Applies the same single-item rule as OnLoad. Setting the index to -1 makes
        ' CargarDatosGrillas skip loading until the user picks an item.
        If Me.cmbNaves.Items.Count = 1 Then
            Me.cmbNaves.SelectedIndex = 0
            Me.dtpFecha.Focus()
        Else
            Me.cmbNaves.SelectedIndex = -1
            Me.cmbNaves.Focus()
        End If

        ' If this changes the value, ValueChanged reloads the grid for whichever item is selected.
        Me.dtpFecha.Value = DateTime.Now

    End Sub

    Private Sub CargarDatosGrillas()

        ' Si el combo esta vacio, no cargo la grilla
        If Me.cmbNaves.SelectedIndex = -1 Then
            Exit Sub
        End If

        CargarIzado()

    End Sub

    Private Sub CargarIzado()
        Dim oReserva As New Cliente.Reservas
        ' SelectedValue must parse as a Short. The full dtpFecha.Value, including its time of day,
        ' is passed.
        Me.ugIzado.DataSource = oReserva.GetParaIzar(Short.Parse(Me.cmbNaves.SelectedValue.ToString), dtpFecha.Value)

        ' Formatea la grilla
        Dim columnCaptions As New Dictionary(Of String, String)
        columnCaptions.Add("NombreEmbarcacion", "Embarcación")
        columnCaptions.Add("FechaHoraLlegada", "Llegada")
        columnCaptions.Add("CodigoCama", "Cama")
        columnCaptions.Add("Seleccionado", "Seleccionar")


        ' Only the four captioned columns stay visible. IdReserva is hidden but still read by
        ' btnIzar_Click.
        For Each columna As Infragistics.Win.UltraWinGrid.UltraGridColumn In Me.ugIzado.DisplayLayout.Bands(0).Columns
            If Not columnCaptions.ContainsKey(columna.Key) Then
                columna.Hidden = True
            Else
                columna.Header.Caption = columnCaptions(columna.Key)

                ' Boolean columns such as Seleccionado are the only editable ones, and they get a
                ' header checkbox. Every other visible column is read-only.
                If columna.DataType Is GetType(Boolean) Then
                    columna.CellActivation = Activation.AllowEdit
                    columna.Header.CheckBoxVisibility = HeaderCheckBoxVisibility.WhenUsingCheckEditor
                Else
                    columna.CellActivation = Activation.NoEdit
                End If
            End If
        Next

    End Sub

#End Region

End Class

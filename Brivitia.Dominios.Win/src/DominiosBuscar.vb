' A vehicle-debt search form. It loads localities and vehicle types into combo boxes, turns the
' checked filters and non-blank text boxes into arguments for Datos.GetFiltradoPor, and binds the
' result to the grid, with a row count and summed debt in the footer. Searches go through
' btnBuscar2_Click, which checks that every checked filter has a selection before calling Buscar.
' Double-clicking a row opens DatosDetalle in update mode; on OK the search runs again and the
' grid returns to the remembered row and scroll offset. The check-box handlers keep combo enabling
' and redundant-column hiding in step.
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.Reglas

Namespace Brivitia.Dominios.Win
Public Class DominiosBuscar

    ''' <summary>
    ''' DisplayMember and ValueMember are set before DataSource so each combo binds with the right
    ''' columns from the start. Any exception here only shows a message, so the form can open with
    ''' empty combos.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Try
            Dim localidadesDT As DataTable = (New Dominios.Reglas.Datos()).GetLocalidadesImplicadas()
            Me.cmbLocalidades.DisplayMember = "NombreLocalidad"
            Me.cmbLocalidades.ValueMember = "IdLocalidad"
            Me.cmbLocalidades.DataSource = localidadesDT

            Dim TVehiculo As New TiposVehiculos()
            Me.cmbTipoDeVehiculo.DisplayMember = "NombreTipoVehiculo"
            Me.cmbTipoDeVehiculo.ValueMember = "IdTipoVehiculo"
            Me.cmbTipoDeVehiculo.DataSource = TVehiculo.GetAll()
            ' On an empty vehicle-type list, setting index 0 throws and is reported by the Catch
            ' below.
            Me.cmbTipoDeVehiculo.SelectedIndex = 0

            Me.dgvDatos.RowHeadersWidth = 15
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub Buscar()
        ' These defaults are what GetFiltradoPor receives for any filter that is not in use.
        Dim idTipoVehiculo As Integer = 0
        Dim idLocalidad As Integer = 0
        Dim titular As String = String.Empty
        Dim documento As String = String.Empty
        Dim patente As String = String.Empty

        If Me.chbTipoDeVehiculo.Checked AndAlso Me.cmbTipoDeVehiculo.SelectedIndex >= 0 Then
            ' Both the check box and the selection are checked here; with the box unchecked the
            ' value stays 0.
            idTipoVehiculo = Integer.Parse(Me.cmbTipoDeVehiculo.SelectedValue.ToString())
        End If
        If Me.chbPorLocalidad.Checked Then
            ' Parsing SelectedValue depends on btnBuscar2_Click having already rejected a checked
            ' box with no locality selected.
            idLocalidad = Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString())
        End If
        If Me.txtTitular.Text.Trim().Length > 0 Then
            ' The trimmed text only decides whether the filter applies; the untrimmed text is what
            ' gets passed, so " Perez" keeps its leading space while "   " stays empty.
            titular = Me.txtTitular.Text
        End If
        If Me.txtDocumento.Text.Trim().Length > 0 Then
            documento = Me.txtDocumento.Text
        End If
        If Me.txtPatente.Text.Trim().Length > 0 Then
            patente = Me.txtPatente.Text
        End If

        Dim dato As New Dominios.Reglas.Datos()
        Me.dgvDatos.DataSource = dato.GetFiltradoPor(idTipoVehiculo, idLocalidad, titular, documento, patente)

        ' formateo la grilla
        Dim datosHelper As New DatosHelper()
        ' Formatting and the column lookups below come after binding, because the grid's columns
        ' exist only once a data source is set; the IsNothing checks cover a result without those
        ' columns.
        datosHelper.FormatearGrilla(dgvDatos)
        ' Oculto las columnas de Tipo de vehiculo cuando es por Tipo, por no tiene sentido informar el mismo dato
        If Not IsNothing(Me.dgvDatos.Columns("NombreTipoVehiculo")) Then
            Me.dgvDatos.Columns("NombreTipoVehiculo").Visible = Not Me.chbTipoDeVehiculo.Checked
        End If

        ' Oculto las columnas de localidad cuando es por localidad, por no tiene sentido informar el mismo dato
        If Not IsNothing(Me.dgvDatos.Columns("NombreLocalidad")) Then
            Me.dgvDatos.Columns("NombreLocalidad").Visible = Not Me.chbPorLocalidad.Checked
        End If

        ' Example: three rows with TotalDeuda 100, 250.5 and a non-numeric value give "3 datos -
        ' Total Adeudado:" followed by 350.5 in the current culture's currency format.
        Me.tslPie.Text = Me.dgvDatos.Rows.Count.ToString() & " datos - Total Adeudado: " & ObtenerTotalDeuda().ToString("C")
        If Me.dgvDatos.Rows.Count > 0 Then
            Me.dgvDatos.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Sums the TotalDeuda cell of every grid row, skipping null or non-numeric cells; if rows
    ''' exist but that column does not, the cell lookup throws.
    ''' </summary>
    Private Function ObtenerTotalDeuda() As Double
        Dim total As Double = 0.0
        If Me.dgvDatos.Rows.Count > 0 Then
            For Each item As DataGridViewRow In Me.dgvDatos.Rows
                If IsNumeric(item.Cells("TotalDeuda").Value) Then
                    total += Double.Parse(item.Cells("TotalDeuda").Value.ToString())
                End If
            Next
        End If
        Return total
    End Function

    ''' <summary>
    ''' Written by the double-click handler before the detail dialog opens and read by
    ''' PosicionarseEnLaUltimaFilaEditada after the grid is rebound.
    ''' </summary>
    Private _ultimaFila As Integer
    Private _ultimoScroll As Integer

    Private Sub dgvDatos_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvDatos.CellDoubleClick
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Captured before the dialog, because re-running the search rebinds the grid and loses
            ' the current row and scroll position.
            _ultimaFila = Me.dgvDatos.CurrentRow.Index
            _ultimoScroll = Me.dgvDatos.FirstDisplayedScrollingRowIndex

            Dim datosHelper As New DatosHelper()
            ' The entity is built from the row that owns the first selected cell.
            Dim entidad As Dato = datosHelper.GetEntidad(Me.dgvDatos.SelectedCells(0).OwningRow)
            Me.Cursor = Cursors.Default

            Using frm As DatosDetalle = New DatosDetalle(entidad)
                frm.StateForm = Brivitia.Win.StateForm.Update
                frm.ShowDialog()

                If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' PerformClick goes through btnBuscar2_Click, so the same validation and
                    ' cursor handling apply to the refresh.
                    Me.btnBuscar2.PerformClick()

                    'si hubo cambios en los datos, me posiciono en la ultima fila modificada
                    PosicionarseEnLaUltimaFilaEditada()
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub PosicionarseEnLaUltimaFilaEditada()
        If Me.dgvDatos.Rows.Count > 0 Then
            ' Restores only if the saved row index still exists; for example, with 5 rows and
            ' _ultimaFila = 5 nothing moves. The current cell goes to the second column of that
            ' row.
            If Me.dgvDatos.Rows.Count - 1 >= _ultimaFila Then
                ' me posiciono en la ultima fila editada
                Me.dgvDatos.FirstDisplayedScrollingRowIndex = _ultimoScroll
                Me.dgvDatos.CurrentCell = Me.dgvDatos.Rows(_ultimaFila).Cells(1)
            End If
        End If
    End Sub

    Private Sub chbPorLocalidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbPorLocalidad.CheckedChanged
        Me.cmbLocalidades.Enabled = Me.chbPorLocalidad.Checked
        ' Oculto la columnas de localidad cuando es por localidad, por no tiene sentido informar el mismo dato
        If Not IsNothing(Me.dgvDatos.Columns("NombreLocalidad")) Then
            Me.dgvDatos.Columns("NombreLocalidad").Visible = Not Me.chbPorLocalidad.Checked
        End If
        If Me.chbPorLocalidad.Checked Then
            Me.cmbLocalidades.Focus()
        Else
            ' Clearing the locality selection when unchecked means re-checking the box forces a
            ' new choice before searching.
            Me.cmbLocalidades.SelectedIndex = -1
        End If
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Refrescar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Checking chbPorLocalidad raises its CheckedChanged handler, which enables the locality
    ''' combo; the cleared selection then makes the next search ask for a locality.
    ''' chbTipoDeVehiculo is left as it is; only its combo goes back to the first item.
    ''' </summary>
    Private Sub Refrescar()
        Me.cmbTipoDeVehiculo.SelectedIndex = 0
        Me.chbPorLocalidad.Checked = True
        Me.cmbLocalidades.SelectedIndex = -1
        Me.tslPie.Text = String.Empty

        Me.txtTitular.Text = String.Empty
        Me.txtDocumento.Text = String.Empty
        Me.txtPatente.Text = String.Empty
        Me.dgvDatos.DataSource = Nothing
    End Sub

    Private Sub DominiosBuscar_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' The handlers are called directly, so F5 and Enter get the same error handling and
        ' validation as their buttons.
        If e.KeyCode = Keys.F5 Then
            Me.tsbRefrescar_Click(tsbRefrescar, New EventArgs())
        End If
        If e.KeyCode = Keys.Enter Then
            Me.btnBuscar2_Click(btnBuscar2, New EventArgs())
        End If
    End Sub

    Private Sub chbTipoDeVehiculo_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbTipoDeVehiculo.CheckedChanged
        Me.cmbTipoDeVehiculo.Enabled = Me.chbTipoDeVehiculo.Checked
        If Not IsNothing(Me.dgvDatos.Columns("NombreTipoVehiculo")) Then
            Me.dgvDatos.Columns("NombreTipoVehiculo").Visible = Not Me.chbTipoDeVehiculo.Checked
        End If

        If Me.chbTipoDeVehiculo.Checked Then
            Me.cmbTipoDeVehiculo.Focus()
        Else
            Me.cmbTipoDeVehiculo.SelectedIndex = -1
        End If
    End Sub

    Private Sub btnBuscar2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBuscar2.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The Return inside Try still runs Finally, so the wait cursor is reset on a failed
            ' validation too.
            If Me.chbPorLocalidad.Checked And Me.cmbLocalidades.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar una Localidad", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.cmbLocalidades.Focus()
                Return
            End If

            If Me.chbTipoDeVehiculo.Checked And Me.cmbTipoDeVehiculo.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar un Tipo de Vehiculo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.cmbTipoDeVehiculo.Focus()
                Return
            End If
            Buscar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
End Namespace

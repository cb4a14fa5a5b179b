''' <summary>
''' A form for picking one additional, either by id or by name through two search controls, and then
''' editing the amount and quantity of the ugvCamas rows linked to it. Choosing an additional fills
''' the fields, locks both search controls and enables btnModificarValor. That button loads the grid
''' and enables btnActualizaImporte, which copies the additional's stored Monto into every checked
''' row. tsbGrabar commits the grid, sends the checked DataRows to AdicionalesCamas.Actualizar and
''' resets the form. Whether a row's Monto and Cantidad cells can be edited depends on its Check
''' cell and on its ModificaImporte and ModificaCantidad flags.
''' </summary>
Public Class ModificarImporteAdicional

    Private _publicos As Brivitia.CysaBex.Win.Publicos
    Private _cargoAdicional As Boolean = False

#Region "Form"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The base call runs first so any Load handlers fire before the form is reset to its
        ' starting state.
        MyBase.OnLoad(e)

        _publicos = New Publicos
        CargarValoresIniciales()
    End Sub

    Private Sub btnActualizaImporte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizaImporte.Click
        Try
            If MessageBox.Show("¿Está seguro de desea aplicar el importe guardado en el adicional a todas las camas seleccionadas?", "Por favor confirme", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                Dim objReglaMod As New Brivitia.CysaBex.Reglas.AdicionalesLiquidacion()
                Dim objAdicionalModificar As New Brivitia.CysaBex.Entidades.AdicionalLiquidacion

                ' CInt throws when bscIdAdicional.Text is empty or not numeric, and the Catch
                ' shows that as a message. The text is normally filled by CargarDatosAdicional.
                objAdicionalModificar = objReglaMod.GetUno(CInt(Me.bscIdAdicional.Text))


                For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In ugvCamas.Rows
                    ' A Check value whose text is not "True" or "False" makes Boolean.Parse throw,
                    ' which stops the loop. Rows updated before that point keep the new Monto.
                    If Boolean.Parse(row.Cells("Check").Value.ToString) Then
                        row.Cells("Monto").Value = objAdicionalModificar.Monto
                    End If
                Next

                ugvCamas.Update()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscIdAdicional_BuscadorClick() Handles bscIdAdicional.BuscadorClick
        ' The id stays -1 when the box is blank; text that is not numeric throws in Integer.Parse
        ' and is shown by the Catch.
        Dim id As Integer = -1

        Try
            Dim Adicionales As New Brivitia.CysaBex.Reglas.AdicionalesLiquidacion

            If Me.bscIdAdicional.Text.Trim.Length > 0 Then
                id = Integer.Parse(Me.bscIdAdicional.Text.Trim)
            End If

            ' The lookup result goes to Datos, which the search control presents for the user to
            ' choose from.
            Me.bscIdAdicional.Datos = Adicionales.GetAdicionalesLiquidacionModificaImporte(id, String.Empty)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscIdAdicional_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscIdAdicional.BuscadorSeleccion
        Try
            ' A selection with no returned row is ignored, so the form's current values stay as
            ' they are.
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosAdicional(e.FilaDevuelta)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreAdicional_BuscadorClick() Handles bscNombreAdicional.BuscadorClick
        Try
            Dim Adicionales As New Brivitia.CysaBex.Reglas.AdicionalesLiquidacion

            ' The name search always passes 0 as the id, unlike the id search, which passes -1
            ' when blank.
            Me.bscNombreAdicional.Datos = Adicionales.GetAdicionalesLiquidacionModificaImporte(0, bscNombreAdicional.Text)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreAdicional_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreAdicional.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosAdicional(e.FilaDevuelta)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnLimpiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LimpiarDatosAdicional()
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            ' Refreshing does not reload the grid; it resets the form and empties the bound table.
            CargarValoresIniciales()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnModificarValor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarValor.Click
        Try
            ' If loading fails, the next line is skipped and btnModificarValor stays enabled for a
            ' retry.
            CargarGrillaCamas()
            ' The button is disabled so the grid is loaded once per chosen additional.
            ' CargarDatosAdicional or LimpiarDatosAdicional enables it again.
            btnModificarValor.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGrabar.Click
        Try
            Dim Adicionales As New Brivitia.CysaBex.Reglas.AdicionalesCamas
            Dim registros As New List(Of DataRow)

            ' This commits any cell still in edit mode to the bound DataTable; without it the last
            ' typed value would not reach the DataRow being saved.
            ugvCamas.UpdateData()

            For Each fila As Infragistics.Win.UltraWinGrid.UltraGridRow In ugvCamas.Rows
                ' Only checked rows backed by a DataRowView are collected. If none are checked,
                ' Actualizar receives an empty array and the success message still appears.
                If CType(fila.Cells("Check").Value, Boolean) AndAlso fila.ListObject IsNot Nothing _
                AndAlso TypeOf fila.ListObject Is DataRowView _
                AndAlso CType(fila.ListObject, DataRowView).Row IsNot Nothing Then

                    registros.Add(CType(fila.ListObject, DataRowView).Row)
                End If
            Next

            Adicionales.Actualizar(registros.ToArray)

            MessageBox.Show("Los Adicionals fueron grabados exitosamente!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' The reset clears the grid rows, so the saved values are not shown again until the
            ' grid is reloaded.
            CargarValoresIniciales()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub ugvCamas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ugvCamas.KeyDown
        ' Tab, Enter and Down all leave edit mode and move to the cell below, and Up moves to the
        ' cell above. Handled stops the grid's default key behaviour.
        Select Case e.KeyCode
            Case Keys.Tab
                Me.ugvCamas.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
                Me.ugvCamas.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
                e.Handled = True
            Case Keys.Enter
                Me.ugvCamas.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
                Me.ugvCamas.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
                e.Handled = True
            Case Keys.Up
                Me.ugvCamas.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
                Me.ugvCamas.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveCell)
                e.Handled = True
            Case Keys.Down
                Me.ugvCamas.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
                Me.ugvCamas.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
                e.Handled = True

            Case Else
                ' Any other key opens the active cell for editing, so typing starts an edit
                ' straight away.
                If Me.ugvCamas.ActiveCell IsNot Nothing AndAlso Not Me.ugvCamas.ActiveCell.IsInEditMode Then
                    Me.ugvCamas.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditModeAndDropdown)
                End If
        End Select
    End Sub

#End Region


#Region "Métodos"

    Private Sub CargarGrillaCamas()
        ' The button is enabled before the query, so it stays enabled even if Get throws.
        btnActualizaImporte.Enabled = True
        Dim objReglas As New Brivitia.CysaBex.Reglas.AdicionalesCamas

        Dim dt As DataTable
        Dim idAdicionalLiquidacion As Integer = CInt(Me.bscIdAdicional.Text)

        dt = objReglas.Get(Nothing, idAdicionalLiquidacion, True)

        ' Binding the table raises InitializeRow for each row, which sets which cells can be
        ' edited.
        Me.ugvCamas.DataSource = dt
    End Sub

    Private Sub CargarValoresIniciales()
        _cargoAdicional = False
        Me.bscNombreAdicional.Enabled = True
        Me.bscIdAdicional.Enabled = True
        Me.bscIdAdicional.Text = ""
        Me.bscNombreAdicional.Text = ""
        Me.btnActualizaImporte.Enabled = False
        Me.btnModificarValor.Enabled = False
        ' The rows of the bound table are cleared rather than unbinding it, so the grid keeps its
        ' columns. The cast relies on CargarGrillaCamas having bound a DataTable. txtMonto is not
        ' cleared here.
        If ugvCamas.DataSource IsNot Nothing Then CType(ugvCamas.DataSource, DataTable).Rows.Clear()
    End Sub

    Private Sub CargarDatosAdicional(ByVal dr As DataGridViewRow)

        ' Name, id and Monto are read from the selected row using the names of the Columnas
        ' members.
        Me.bscNombreAdicional.Text = dr.Cells(Brivitia.CysaBex.Entidades.AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString).Value.ToString
        Me.bscNombreAdicional.Enabled = False
        Me.bscIdAdicional.Text = dr.Cells(Brivitia.CysaBex.Entidades.AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString).Value.ToString
        ' Locking both search controls keeps the grid that btnModificarValor loads tied to the id
        ' shown.
        Me.bscIdAdicional.Enabled = False
        Me.txtMonto.Text = dr.Cells(Brivitia.CysaBex.Entidades.AdicionalLiquidacion.Columnas.Monto.ToString).Value.ToString
        Me.btnModificarValor.Enabled = True
        btnModificarValor.Focus()
    End Sub

    Private Sub LimpiarDatosAdicional()
        Me.bscIdAdicional.Text = ""
        Me.bscIdAdicional.Enabled = True
        Me.bscNombreAdicional.Text = ""
        ' This also clears the name control's Tag and unlocks both searches, but it leaves
        ' txtMonto and the grid as they are.
        Me.bscNombreAdicional.Tag = ""
        Me.bscNombreAdicional.Enabled = True
        btnModificarValor.Enabled = True
        bscIdAdicional.Focus()
    End Sub

    Private Sub ugvCamas_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ugvCamas.InitializeRow
        ' For example, a checked row with ModificaImporte True and ModificaCantidad False gets an
        ' editable Monto and a locked Cantidad. An unchecked row gets both locked.
        If CType(e.Row.Cells("Check").Value, Boolean) Then
            If CType(e.Row.Cells(Brivitia.CysaBex.Entidades.AdicionalLiquidacion.Columnas.ModificaImporte.ToString).Value, Boolean) Then
                e.Row.Cells(Brivitia.CysaBex.Entidades.AdicionalCama.Columnas.Monto.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            Else
                e.Row.Cells(Brivitia.CysaBex.Entidades.AdicionalCama.Columnas.Monto.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End If
            If CType(e.Row.Cells(Brivitia.CysaBex.Entidades.AdicionalLiquidacion.Columnas.ModificaCantidad.ToString).Value, Boolean) Then
                e.Row.Cells(Brivitia.CysaBex.Entidades.AdicionalCama.Columnas.Cantidad.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            Else
                e.Row.Cells(Brivitia.CysaBex.Entidades.AdicionalCama.Columnas.Cantidad.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End If
        Else
            e.Row.Cells(Brivitia.CysaBex.Entidades.AdicionalCama.Columnas.Monto.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells(Brivitia.CysaBex.Entidades.AdicionalCama.Columnas.Cantidad.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        End If
    End Sub

    Private Sub ugvCamas_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles ugvCamas.CellChange
        If e.Cell.Column.Key = "Check" Then
            ' The cell's Text is read because its Value may not yet hold the edit in progress.
            ' Only AllowEdit is granted here: when a flag is False, InitializeRow or an earlier
            ' uncheck has already left that cell locked.
            If CType(e.Cell.Text, Boolean) Then
                If CType(e.Cell.Row.Cells(Brivitia.CysaBex.Entidades.AdicionalLiquidacion.Columnas.ModificaImporte.ToString).Value, Boolean) Then
                    e.Cell.Row.Cells(Brivitia.CysaBex.Entidades.AdicionalCama.Columnas.Monto.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                End If
                If CType(e.Cell.Row.Cells(Brivitia.CysaBex.Entidades.AdicionalLiquidacion.Columnas.ModificaCantidad.ToString).Value, Boolean) Then
                    e.Cell.Row.Cells(Brivitia.CysaBex.Entidades.AdicionalCama.Columnas.Cantidad.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                End If
            Else
                ' Unchecking locks both cells, so only checked rows can be edited before saving.
                e.Cell.Row.Cells(Brivitia.CysaBex.Entidades.AdicionalCama.Columnas.Monto.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                e.Cell.Row.Cells(Brivitia.CysaBex.Entidades.AdicionalCama.Columnas.Cantidad.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End If
        End If
    End Sub

#End Region

End Class

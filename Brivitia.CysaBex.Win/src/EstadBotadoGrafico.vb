' Loads a DataTable from GetBotadasPorNave for a date range and an optional vessel, keeps only the
' hour columns inside the chosen hours, and binds the result to the ucGrafico chart. OnLoad fills
' the vessel combo and then clicks the refresh button, which resets the filters to today
' 07:00–21:59:59 before calling CargarDatosGrafico. The Consultar button calls the same method
' with whatever filters the user has set. Most handlers catch exceptions and show them in a
' message box. The chart can also be previewed for printing or saved as a JPEG.
Imports Brivitia.CysaBex.Win.Helper
Imports Infragistics.UltraChart.Shared.Styles

Public Class EstadBotadoGrafico
    Private _publicos As Publicos
    Private _cargandoPantalla As Boolean = True

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Try
            ' The combo must be filled before the refresh click below, because CargarDatosGrafico
            ' reads cmbNaves.SelectedValue.
            _publicos = New Publicos()
            _publicos.CargaComboNaves(Me.cmbNaves, False)
            _cargandoPantalla = False
            Me.tsbRefrescar.PerformClick()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub EmbarcacionesEstadosGrafico_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Try
            If e.KeyCode = Keys.F5 Then
                Me.tsbRefrescar.PerformClick()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    Private Sub tsbRefrescar_Click(sender As Object, e As EventArgs) Handles tsbRefrescar.Click
        Try
            Cursor = Cursors.WaitCursor
            Me.chbNave.Checked = False
            Me.cmbNaves.Enabled = False
            Me.cmbNaves.SelectedValue = -1
            Me.chkMesCompleto.Checked = False
            ' Defaults to 07:00 through 21:59:59 today, so the hour filter in CargarDatosGrafico
            ' keeps only columns 7 to 21.
            Me.dtpDesde.Value = Date.Today.Date.AddHours(7)
            Me.dtpHasta.Value = Date.Today.Date.AddHours(21).AddMinutes(59).AddSeconds(59)

            CargarDatosGrafico()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbImprimir_Click(sender As Object, e As EventArgs) Handles tsbImprimir.Click
        Try
            Dim filtros As String = String.Empty
            filtros = "Filtros: " &
                                "Rango de Fechas: desde el " & Me.dtpDesde.Text & " hasta el " & Me.dtpHasta.Text & ", "
            If Me.chbNave.Checked Then
                filtros = filtros & " / Nave: " & Me.cmbNaves.Text
            End If

            Dim encabezado As String = Publicos.NombreEmpresa & Environment.NewLine & Environment.NewLine &
                            Me.Text & Environment.NewLine & Environment.NewLine & filtros

            ' PageSettings margins are in hundredths of an inch, so this gives 0.2 inch on three
            ' sides and 0.4 inch at the bottom, on a landscape page.
            Me.ucGrafico.PrintDocument.DefaultPageSettings.Margins.Left = 20
            Me.ucGrafico.PrintDocument.DefaultPageSettings.Margins.Right = 20
            Me.ucGrafico.PrintDocument.DefaultPageSettings.Margins.Top = 20
            Me.ucGrafico.PrintDocument.DefaultPageSettings.Margins.Bottom = 40
            Me.ucGrafico.PrintDocument.DefaultPageSettings.Landscape = True
            Me.UltraPrintPreviewDialog1.Document = Me.ucGrafico.PrintDocument
            Me.UltraPrintPreviewDialog1.ShowDialog(Me)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbCerrar_Click(sender As Object, e As EventArgs) Handles tsbCerrar.Click
        Me.Close()
    End Sub

    Private Sub chkMesCompleto_CheckedChanged(sender As Object, e As EventArgs) Handles chkMesCompleto.CheckedChanged
        Try
            If Me.chkMesCompleto.Checked Then
                ' For example, 15 March becomes 1 March 00:00, and the end becomes 31 March
                ' 23:59:59. Their hours are 0 and 23, so every hour column survives the filter.
                Me.dtpDesde.Value = New DateTime(Me.dtpDesde.Value.Year, Me.dtpDesde.Value.Month, 1)
                Me.dtpHasta.Value = Me.dtpDesde.Value.AddMonths(1).AddSeconds(-1)
            End If
            Me.dtpDesde.Enabled = Not Me.chkMesCompleto.Checked
            Me.dtpHasta.Enabled = Not Me.chkMesCompleto.Checked
        Catch ex As Exception
            ' Unchecking also runs this handler again, which re-enables both date pickers.
            Me.chkMesCompleto.Checked = False
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub chbNave_CheckedChanged(sender As Object, e As EventArgs) Handles chbNave.CheckedChanged
        Try
            Me.cmbNaves.Enabled = Me.chbNave.Checked

            If Me.chbNave.Checked Then
                If Me.cmbNaves.Items.Count > 0 Then
                    ' Preselects the first vessel so the query never runs with the filter on and
                    ' no selection.
                    Me.cmbNaves.SelectedIndex = 0
                End If
                Me.cmbNaves.Focus()
            Else
                Me.cmbNaves.SelectedIndex = -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Try
            CargarDatosGrafico()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CargarDatosGrafico()
        Dim _botados As New Cliente.Embarcaciones()
        ' The query uses whole days, from midnight of the start date to 23:59:59 of the end date.
        ' The picker times are applied afterwards by removing hour columns.
        Dim tablaRecorridos As DataTable = _botados.GetBotadasPorNave(Me.dtpDesde.Value.Date,
                                                            Me.dtpHasta.Value.Date.AddHours(23).AddMinutes(59).AddSeconds(59),
                                                            CInt(Me.cmbNaves.SelectedValue))

        If tablaRecorridos.Rows.Count > 0 Then
            Dim lstColumnasBorrar As New List(Of DataColumn)
            For Each row As DataRow In tablaRecorridos.Rows
                For Each col As DataColumn In tablaRecorridos.Columns
                    ' If any hour cell is above 10, the Y axis is switched to an automatic range.
                    ' Otherwise the axis keeps its current range settings.
                    If col.ColumnName.EndsWith(":00") AndAlso CType(row.Item(col.ColumnName), Integer) > 10 Then
                        ucGrafico.Axis.Y.RangeType = AxisRangeType.Automatic
                    End If
                    ' The hour is read from the text before the first space and colon. With a
                    ' start at 07:00 and an end at 21:59, a column named "06:00" (6 < 7) and one
                    ' named "22:00" (22 > 21) are both queued for removal.
                    If col.ColumnName.EndsWith(":00") AndAlso (CInt(col.ColumnName.Split(" "c)(0).Split(":"c)(0)) < Me.dtpDesde.Value.Hour Or
                                                               CInt(col.ColumnName.Split(" "c)(0).Split(":"c)(0)) > Me.dtpHasta.Value.Hour) Then
                        lstColumnasBorrar.Add(col)
                    End If
                Next
            Next
            For Each colBorrar As DataColumn In lstColumnasBorrar
                ' The same column is queued once per row, so this check stops it from being
                ' removed a second time.
                If tablaRecorridos.Columns.Contains(colBorrar.ColumnName) Then
                    tablaRecorridos.Columns.Remove(colBorrar.ColumnName)
                End If
            Next

            ucGrafico.Visible = True
            ucGrafico.PieChart3D.Labels.Format = Infragistics.UltraChart.Shared.Styles.PieLabelFormat.LabelAndPercent
            ' Binding happens only after the columns are pruned, so the chart shows just the hours
            ' that remain.
            ucGrafico.Data.DataSource = tablaRecorridos
            ucGrafico.Data.DataBind()
        Else
            ucGrafico.Visible = False
            MessageBox.Show("No hay Botados disponibles!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Moves focus to the control that sets the range, so the user can widen the dates.
            If Me.chkMesCompleto.Checked Then
                Me.chkMesCompleto.Focus()
            Else
                Me.dtpDesde.Focus()
            End If
        End If
    End Sub

    Private Sub tsmiAJpg_Click(sender As Object, e As EventArgs) Handles tsmiAJpg.Click
        If Me.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The bitmap has the control's size, and Using disposes of it after saving. The file
            ' is always written as JPEG, whatever extension was chosen in the dialog.
            Using imagenGenerada As Bitmap = New Bitmap(ucGrafico.Width, ucGrafico.Height)
                ucGrafico.DrawToBitmap(imagenGenerada, ucGrafico.ClientRectangle)

                imagenGenerada.Save(Me.SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
            End Using
        End If
    End Sub

End Class

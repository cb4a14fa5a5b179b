Imports Brivitia.Entidades
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Data.Series
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.CysaBex.Cliente


Public Class CamasEstadosGrafico

    Private _publicos As Publicos
    ''' <summary>
    ''' Stays True until OnLoad has filled and positioned the combo; while True,
    ''' cmbEstados_SelectedIndexChanged skips reloading.
    ''' </summary>
    Private _cargandoPantalla As Boolean = True


#Region "Formulario"

    Protected Overloads Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try

            _publicos = New Publicos

            _publicos.CargaComboEstadoCama(cmbEstados)

            Dim tabla As New DataTable
            ' The combo's own bound table is reused, so the new DataTable created above is
            ' discarded.
            tabla = cmbEstados.DataSource

            Dim fila As DataRow = tabla.NewRow
            fila(Cama.Columnas.Estado.ToString) = "TODOS"
            tabla.Rows.Add(fila)

            cmbEstados.DataSource = tabla
            cmbEstados.SelectedIndex = cmbEstados.Items.Count - 1

            ' Cleared only after the selection is set, so the PerformClick below does the first
            ' load.
            _cargandoPantalla = False

            tsbRefrescar.PerformClick()


        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#End Region

#Region "Botonera de la planilla"

    Private Sub CamasEstadosGrafico_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyUp
        Try
            If e.KeyCode = Keys.F5 Then tsbRefrescar.PerformClick()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Cursor = Cursors.WaitCursor

            chbEstado.Checked = False
            cmbEstados.Enabled = False
            cmbEstados.SelectedIndex = cmbEstados.Items.Count - 1
            CargarDatosGrafico()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            ucGrafico.PrintChart()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCerrar.Click
        Me.Close()
    End Sub

#End Region

#Region "Filtros"

    Private Sub chbEstado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbEstado.CheckedChanged
        cmbEstados.Enabled = chbEstado.Checked
        If cmbEstados.Enabled Then
            ' Changing the value raises SelectedIndexChanged, which reloads the chart filtered to
            ' this state.
            cmbEstados.SelectedValue = Cama.Estados.ALTA.ToString
            cmbEstados.Focus()
        Else
            cmbEstados.SelectedIndex = -1
        End If
    End Sub

    Private Sub cmbEstados_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEstados.SelectedIndexChanged
        Try
            If Not _cargandoPantalla Then CargarDatosGrafico()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Grafico"

    Private Sub CargarDatosGrafico()

        ' The combo value is used only when the checkbox is checked.
        Dim situacion As String = "TODOS"
        If chbEstado.Checked Then situacion = cmbEstados.SelectedValue.ToString()

        Dim datos As DataTable = New Cliente.Camas().GetPorEstados(situacion)
        ' An empty result hides the chart and warns instead of binding an empty table.
        If datos.Rows.Count > 0 Then

            ucGrafico.Visible = True
            ucGrafico.PieChart3D.Labels.Format = Infragistics.UltraChart.Shared.Styles.PieLabelFormat.LabelData_Percent
            ucGrafico.Data.DataSource = datos
            ucGrafico.Data.DataBind()

        Else

            ucGrafico.Visible = False
            MessageBox.Show("No hay Camas en la situación seleccionada!!", Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            cmbEstados.Focus()

        End If

    End Sub

#End Region

End Class

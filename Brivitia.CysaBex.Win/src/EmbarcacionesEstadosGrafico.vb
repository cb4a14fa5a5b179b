Imports Brivitia.Win
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Controles

Public Class EmbarcacionesEstadosGrafico

#Region "Propiedades"
    Private _publicos As Publicos
    ''' <summary>
    ''' Starts True so that loading the combo in OnLoad does not fire a chart load through
    ''' SelectedIndexChanged before the form is ready.
    ''' </summary>
    Private _cargandoPantalla As Boolean = True
#End Region

#Region "Eventos Form"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            ' _publicos must exist before the combo is filled, and the fill runs while
            ' _cargandoPantalla is still True.
            _publicos = New Publicos
            _publicos.CargaComboSituacionEmbarcacion(cmbSituaciones)

            ' Cleared before the refresh so that later combo changes reload the chart.
            _cargandoPantalla = False
            ' Reusing the Refresh handler makes the first chart load use the ALTA filter.
            Me.tsbRefrescar.PerformClick()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' This gets F5 whichever control has focus because KeyPreview is True.
    ''' </summary>
    Private Sub EmbarcacionesEstadosGrafico_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Me.KeyUp
        Try
            If e.KeyCode = Keys.F5 Then
                Me.tsbRefrescar.PerformClick()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
#End Region

#Region "Eventos Controles"
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Refresh always resets the filter to the ALTA situation.
            chbSituacion.Checked = True
            cmbSituaciones.Enabled = True
            ' When the value really changes, this fires SelectedIndexChanged and loads the chart.
            ' The explicit call below still loads the chart when ALTA was already selected and no
            ' change event fires.
            cmbSituaciones.SelectedValue = Entidades.Embarcacion.Situaciones.ALTA.ToString

            CargarDatosGrafico()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Finally
            ' Placed in Finally so the wait cursor is cleared even when loading throws.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles tsbImprimir.Click
        Try
            ucGrafico.PrintChart()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    Private Sub tsbCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles tsbCerrar.Click
        Me.Close()
    End Sub

    Private Sub chbSituacion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles chbSituacion.CheckedChanged
        Me.cmbSituaciones.Enabled = chbSituacion.Checked
        If cmbSituaciones.Enabled Then
            Me.cmbSituaciones.SelectedValue = Entidades.Embarcacion.Situaciones.ALTA.ToString
            Me.cmbSituaciones.Focus()
        Else
            Me.cmbSituaciones.SelectedIndex = -1
        End If
    End Sub

    Private Sub cmbSituaciones_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles cmbSituaciones.SelectedIndexChanged
        Try
            If Not _cargandoPantalla Then
                CargarDatosGrafico()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

#End Region

#Region "Metodos"
    Private Sub CargarDatosGrafico()
        ' The default applies when the filter is off. When it is on, the combo's SelectedValue
        ' string, for example ALTA, is sent instead.
        Dim valor As String = "TODOS"
        If chbSituacion.Checked Then
            valor = cmbSituaciones.SelectedValue.ToString()
        End If
        Dim dt As DataTable = New Cliente.Embarcaciones().GetPorEstados(valor)

        If dt.Rows.Count > 0 Then
            ucGrafico.Visible = True

            ' The label format is set before binding so each slice shows its name, value and
            ' percentage.
            ucGrafico.PieChart3D.Labels.Format = Infragistics.UltraChart.Shared.Styles.PieLabelFormat.NameValueAndPercent

            ucGrafico.Data.DataSource = dt
            ucGrafico.Data.DataBind()
        Else
            ' The chart is hidden so that data from an earlier filter is not left on screen.
            ucGrafico.Visible = False

            MessageBox.Show("No hay Embarcaciones en la situación seleccionada!!", Me.Text, _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Focus goes back to the combo so another situation can be picked straight away.
            Me.cmbSituaciones.Focus()
        End If
    End Sub
#End Region

End Class

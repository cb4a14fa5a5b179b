' A Windows Forms screen that filters records by locality, letter type, date range, vehicle state
' and vehicle type. It lists the matching rows in a grid with a debt total, prints them through a
' report viewer, and opens a detail form for a row. OnLoad fills the combo boxes with nothing
' selected. The search button checks that every filter is chosen before RecargarDatosGrilla
' queries Reglas.Datos.GetPorCartaEnviada and binds the result. The locality of the last load is
' kept so the double-click lookup matches the rows actually shown.
Imports Microsoft.Reporting.WinForms
Imports Brivitia.Entidades
Imports Brivitia.Win

Namespace Brivitia.Dominios.Win
Public Class InformePorCartaEnviada

    ''' <summary>
    ''' Locality id passed to the last successful query, 0 until the grid is first loaded; written
    ''' by RecargarDatosGrilla and read by the double-click handler.
    ''' </summary>
    Private _idLocalidadCargada As Integer = 0

    ''' <summary>
    ''' Display and value members are set before DataSource so SelectedValue yields the id. Setting
    ''' SelectedIndex to -1 afterwards clears the item picked on binding, which lets the search
    ''' checks force a real choice. Any failure is shown as a message and leaves the combos filled
    ''' so far.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        MyBase.OnLoad(e)
        Try
            Dim rDatos As New Reglas.Datos

            cmbLocalidades.DisplayMember = "NombreLocalidad"
            cmbLocalidades.ValueMember = "IdLocalidad"
            cmbLocalidades.DataSource = rDatos.GetLocalidadesImplicadas
            cmbLocalidades.SelectedIndex = -1

            Dim arrTiposCarta As New ArrayList

            ' Position matters: RecargarDatosGrilla turns the selected index into a letter code,
            ' so inserting or reordering items changes the code sent to the query.
            arrTiposCarta.Insert(0, "Carta 1 / 1 b")
            arrTiposCarta.Insert(1, "Carta 2")
            arrTiposCarta.Insert(2, "Carta 3")
            arrTiposCarta.Insert(3, "Carta Liquidación Parcial")
            arrTiposCarta.Insert(4, "Liquidación")

            cmbTipoCarta.DataSource = arrTiposCarta
            cmbTipoCarta.SelectedIndex = -1

            Dim rEstados As New Reglas.EstadosRegistros

            cmbEstadoVehiculo.DisplayMember = "DescripcionEstadoRegistro"
            cmbEstadoVehiculo.ValueMember = "IdEstadoRegistro"
            cmbEstadoVehiculo.DataSource = rEstados.GetAll
            cmbEstadoVehiculo.SelectedIndex = -1

            Dim rTiposVehiculos As New Reglas.TiposVehiculos

            cmbTipoDeVehiculo.DisplayMember = "NombreTipoVehiculo"
            cmbTipoDeVehiculo.ValueMember = "IdTipoVehiculo"
            cmbTipoDeVehiculo.DataSource = rTiposVehiculos.GetAll
            cmbTipoDeVehiculo.SelectedIndex = -1

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Filters are cleared before the reload, so the query runs with 0 for locality, letter type
    ''' and vehicle type. Errors rethrown by RecargarDatosGrilla are shown by this catch.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            CargarValoresIniciales()
            RecargarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F5 goes through the refresh handler so it behaves exactly like the toolbar button.
    ''' </summary>
    Private Sub InformeIntimados_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New System.EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failing filter, focusing that control. Equal dates
    ''' pass the range check. The grid is reloaded only when every check passes.
    ''' </summary>
    Private Sub btnBuscar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar2.Click
        Try

            If cmbLocalidades.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar una Localidad", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cmbLocalidades.Focus()
                Exit Sub
            End If

            If cmbTipoCarta.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar el Tipo de Carta", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cmbTipoCarta.Focus()
                Exit Sub
            End If

            If Me.dtpFechaDesde.Value > Me.dtpFechaHasta.Value Then
                MessageBox.Show("ATENCION: la fecha DESDE no puede ser MAYOR a la fecha HASTA", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                dtpFechaDesde.Focus()
                Exit Sub
            End If

            If cmbEstadoVehiculo.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar el Estado del Vehiculo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cmbEstadoVehiculo.Focus()
                Exit Sub
            End If

            If cmbTipoDeVehiculo.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar el Tipo de Vehiculo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cmbTipoDeVehiculo.Focus()
                Exit Sub
            End If


            RecargarDatosGrilla()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            ' An empty grid leaves nothing to print, so no viewer is opened.
            If dgvDatos.RowCount = 0 Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            ' The grid's source is cast directly to DataTable; anything else throws, and the catch
            ' shows the message.
            Dim informe As DataTable = DirectCast(dgvDatos.DataSource, DataTable)

            Dim rpParams As New List(Of ReportParameter)
            rpParams.Add(New ReportParameter("NombreEmpresa", Publicos.NombreEmpresa))
            rpParams.Add(New ReportParameter("Fecha", DateTime.Now.ToString))

            ' The filter texts are read from the controls at print time, not from the values used
            ' for the last load.
            Dim filtros As String
            filtros = "Localidad: " + cmbLocalidades.Text
            filtros = filtros + " - Tipo Carta: " + cmbTipoCarta.Text
            filtros = filtros + " - Fechas : " + dtpFechaDesde.Text
            filtros = filtros + " Hasta " + dtpFechaHasta.Text
            filtros = filtros + " - Estado Vehiculo: " + cmbEstadoVehiculo.Text
            filtros = filtros + " - Tipo de Vehiculo: " + cmbTipoDeVehiculo.Text

            rpParams.Add(New ReportParameter("Filtros", filtros))

            ' Show is modeless, so this form stays usable while the report window is open.
            Dim visor As New Brivitia.Win.VisorReportes("Brivitia.Dominios.Win.InformePorCartaEnviada.rdlc", "DominiosDS_PorCartaEnviada", informe, rpParams)
            visor.Text = Me.Text
            visor.WindowState = FormWindowState.Maximized
            visor.Show()

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The row comes from the grid selection, not from e.RowIndex; with no selected row,
    ''' SelectedRows(0) throws and the catch reports it.
    ''' </summary>
    Private Sub dgvDatos_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDatos.CellDoubleClick
        Try

            Me.Cursor = Cursors.WaitCursor

            Dim rDatos As New Reglas.Datos
            Dim idDatos As Long
            Dim datos As Entidades.Dato
            Dim rPagos As New Reglas.Pagos
            Dim rGestiones As New Reglas.Gestiones
            Dim rAlertas As New Reglas.Alertas

            ' The record is looked up by plate plus the locality the grid was loaded with.
            idDatos = rDatos.Existe(dgvDatos.SelectedRows(0).Cells("gPatenteVehiculo").Value.ToString, _idLocalidadCargada)
            ' The record is loaded first, then its payments, actions and alerts are attached for
            ' the same id. The detail form is then opened in edit mode as a child of this form's
            ' MDI parent.
            datos = rDatos.GetUno(idDatos)
            datos.Pagos = rPagos.GetDeUnDato(idDatos)
            datos.Gestiones = rGestiones.GetDeUnDato(idDatos)
            datos.Alertas = rAlertas.GetDeUnDato(idDatos)

            ' The cursor is restored before the detail form appears; Finally restores it again on
            ' error paths.
            Me.Cursor = Cursors.Default

            Dim dtsDetalle As New DatosDetalle(datos)
            dtsDetalle.StateForm = Brivitia.Win.StateForm.ModoEdicion
            dtsDetalle.MdiParent = MdiParent
            dtsDetalle.Show()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Resets locality, letter type, vehicle type and both dates to now; the vehicle state
    ''' selection is left as it was.
    ''' </summary>
    Private Sub CargarValoresIniciales()
        cmbLocalidades.SelectedIndex = -1
        cmbTipoCarta.SelectedIndex = -1
        dtpFechaDesde.Value = Now
        dtpFechaHasta.Value = Now
        cmbTipoDeVehiculo.SelectedIndex = -1
    End Sub

    Private Sub RecargarDatosGrilla()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim localidad As Integer = 0
            Dim tipoCarta As Integer = 0
            Dim estado As Integer = 0
            Dim tipoDeVehiculo As Integer = 0

            Dim total As Decimal = 0
            Dim rDatos As New Reglas.Datos

            ' An unselected combo leaves 0 in its query argument.
            If cmbLocalidades.SelectedIndex >= 0 Then
                localidad = Int32.Parse(cmbLocalidades.SelectedValue.ToString)
            End If

            ' Index to code mapping: 0 gives 1, 1 gives 2, 2 gives 3, 3 gives 5 (3 + 2), and 4 or
            ' no selection gives 0, so code 4 is never sent.
            If cmbTipoCarta.SelectedIndex = 0 Then
                tipoCarta = 1
            Else
                If cmbTipoCarta.SelectedIndex = 1 Or cmbTipoCarta.SelectedIndex = 2 Then
                    tipoCarta = cmbTipoCarta.SelectedIndex + 1
                Else
                    If cmbTipoCarta.SelectedIndex = 3 Then
                        tipoCarta = cmbTipoCarta.SelectedIndex + 2
                    Else
                        tipoCarta = 0
                    End If
                End If
            End If


            If cmbEstadoVehiculo.SelectedIndex >= 0 Then
                estado = Int32.Parse(cmbEstadoVehiculo.SelectedValue.ToString)
            End If

            If cmbTipoDeVehiculo.SelectedIndex >= 0 Then
                tipoDeVehiculo = Int32.Parse(cmbTipoDeVehiculo.SelectedValue.ToString)
            End If

            dgvDatos.DataSource = rDatos.GetPorCartaEnviada(localidad, tipoCarta, dtpFechaDesde.Value, dtpFechaHasta.Value, estado, tipoDeVehiculo)
            ' Updated only after the query returns, so a failed query keeps the previously loaded
            ' locality.
            _idLocalidadCargada = localidad

            Dim r As DataGridViewRow
            ' Sums gDeuda over every grid row; for example 100.5 and 20 give 120.5, shown as "
            ' Total $ 120.50", and 1234.5 shows with a group separator as 1,234.50.
            For Each r In dgvDatos.Rows
                total = total + Decimal.Parse(r.Cells("gDeuda").Value.ToString)
            Next

            tssTotal.Text = " Total $ " + total.ToString("##,##0.00")
            tssPie.Text = dgvDatos.Rows.Count.ToString + " Registros"
        Catch ex As Exception
            ' Rethrows with the original stack so the calling handler shows the message; Finally
            ' still restores the cursor.
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
End Namespace

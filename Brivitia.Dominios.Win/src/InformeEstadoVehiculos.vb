' Windows form that lists vehicles filtered by locality, vehicle status, vehicle type and a period
' comparison, shows their total debt, prints the grid as a report and opens a read-only detail on
' double-click. OnLoad binds the combos and resets the filters. The search button validates the
' filters and then calls RecargarDatosGrilla, which queries the data layer, fills the grid,
' remembers the locality used and totals the debt column. Double-click relies on that remembered
' locality to find the row's record again. Event handlers show errors in message boxes, while the
' private loader rethrows them to its caller.
Imports Brivitia.Entidades
Imports Brivitia.Dominios.Reglas.Funciones
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Reglas
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Win

Namespace Brivitia.Dominios.Win
Public Class InformeEstadoVehiculos
    Inherits BaseForm

    ''' <summary>
    ''' Locality id the grid's current rows were loaded with, or 0 before any load or when no
    ''' locality was selected. It is kept apart from the combo because the user can change the combo
    ''' without searching again.
    ''' </summary>
    Private _idLocalidadCargada As Integer = 0

#Region "Inicializacion"

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Try
            Dim objDatos As New Dominios.Reglas.Datos

            'Localidades
            cmbLocalidades.DisplayMember = "NombreLocalidad"
            cmbLocalidades.ValueMember = "IdLocalidad"
            ' Display and value members are set before the data source, so the binding uses them
            ' as soon as the list is attached.
            cmbLocalidades.DataSource = objDatos.GetLocalidadesImplicadas

            'Estado de vehiculos
            Dim estados As New EstadosRegistros
            cmbEstadoVehiculo.DisplayMember = "DescripcionEstadoRegistro"
            cmbEstadoVehiculo.ValueMember = "IdEstadoRegistro"
            cmbEstadoVehiculo.DataSource = estados.GetAll

            'Tipos de vehiculos
            Dim tiposVehiculos As New TiposVehiculos
            cmbTipoDeVehiculo.DisplayMember = "NombreTipoVehiculo"
            cmbTipoDeVehiculo.ValueMember = "IdTipoVehiculo"
            cmbTipoDeVehiculo.DataSource = tiposVehiculos.GetAll


            'Lleno el control con los periodos
            Dim arlFiltrosPeriodos As New ArrayList
            ' Comparison operators for the period. Their order matters because
            ' CargarValoresIniciales picks index 1 ("<="), and the chosen text is passed as-is to
            ' GetEstadoVehiculos.
            arlFiltrosPeriodos.Insert(0, "<")
            arlFiltrosPeriodos.Insert(1, "<=")
            arlFiltrosPeriodos.Insert(2, "=")
            arlFiltrosPeriodos.Insert(3, ">=")
            arlFiltrosPeriodos.Insert(4, ">")

            cmbFiltrosPeriodos.DataSource = arlFiltrosPeriodos

            ' Binding a data source selects the first item of each combo, so the initial values
            ' are reset afterwards.
            CargarValoresIniciales()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Eventos"

    Private Sub tsbRefrescar_Click(sender As Object, e As EventArgs) Handles tsbRefrescar.Click
        Try
            ' The filters are reset first, so the reload runs with 0 for locality, status and type
            ' and with the default period, without the search validation.
            CargarValoresIniciales()
            RecargarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(sender As Object, e As EventArgs) Handles tsbSalir.Click
        Close()
    End Sub

    Private Sub InformeIntimados_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            ' F5 takes the same path as the Refresh button.
            tsbRefrescar_Click(tsbRefrescar, New EventArgs)
        End If
    End Sub

    Private Sub tsbImprimir_Click(sender As Object, e As EventArgs) Handles tsbImprimir.Click
        Try
            ' An empty grid has nothing to print, so the handler returns before changing the
            ' cursor.
            If dgvDatos.RowCount = 0 Then Exit Sub
            Cursor = Cursors.WaitCursor

            'Busco los datos para el informe
            Dim dt As DataTable = CType(dgvDatos.DataSource, DataTable)

            'Parametros del informe
            Dim filtros As String
            ' The parameter names must match those declared in the embedded report.
            Dim params As New Generic.List(Of Microsoft.Reporting.WinForms.ReportParameter)()
            params.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Publicos.NombreEmpresa))
            params.Add(New Microsoft.Reporting.WinForms.ReportParameter("Fecha", Date.Now.ToString))

            'Determino los filtros seleccionados
            filtros = "Localidad: " & cmbLocalidades.Text
            filtros = filtros & " - Estado Vehiculo: " & cmbEstadoVehiculo.Text
            filtros = filtros & " - Tipo de Vehiculo: " & cmbTipoDeVehiculo.Text

            ' Built from the controls' current text, for example "Periodo: <= 2024-U", so it
            ' describes what is on screen at print time.
            filtros = filtros & " - Periodo: " & cmbFiltrosPeriodos.Text & " " & txtPeriodo.Text & "-" & txtLetra.Text

            params.Add(New Microsoft.Reporting.WinForms.ReportParameter("Filtros", filtros))

            'Lo instancio
            Dim informe As New VisorReportes("Brivitia.Dominios.Win.InformeEstadoVehiculos.rdlc", "DominiosDS_EstadoVehiculos", dt, params)

            ' The report window reuses this form's title and opens maximized, without blocking
            ' this form.
            informe.Text = Me.Text
            informe.WindowState = FormWindowState.Maximized
            informe.Show()

            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the full record behind the selected row, together with its payments, actions and
    ''' alerts, and shows it read-only.
    ''' </summary>
    Private Sub dgvDatos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDatos.CellDoubleClick
        Try
            Cursor = Cursors.WaitCursor
            Dim objDato As New Dato
            Dim objDatos As New Dominios.Reglas.Datos
            Dim nroDato As Long
            Dim Forma As DatosDetalle

            ' The row is found by plate plus the locality the grid was loaded with.
            nroDato = objDatos.Existe(dgvDatos.SelectedRows(0).Cells("gPatenteVehiculo").Value.ToString, _idLocalidadCargada)
            objDato = objDatos.GetUno(nroDato)


            Dim objPagos As New Pagos
            Dim objGestiones As New Gestiones
            Dim objAlertas As New Reglas.Alertas

            ' The child collections are fetched separately by record number and attached before
            ' the detail form is built.
            objDato.Pagos = objPagos.GetDeUnDato(nroDato)
            objDato.Gestiones = objGestiones.GetDeUnDato(nroDato)
            objDato.Alertas = objAlertas.GetDeUnDato(nroDato)

            Cursor = Cursors.Default

            Forma = New DatosDetalle(objDato)
            Forma.StateForm = Brivitia.Win.StateForm.Only_Read
            ' The detail form shares this form's MDI parent, so it opens as a sibling window.
            Forma.MdiParent = Me.MdiParent
            Forma.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' The cursor is reset here as well, because an exception can occur before the earlier
            ' reset runs.
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Checks the filters in screen order, focuses the first one that is missing and stops. The
    ''' period letter is optional.
    ''' </summary>
    Private Sub btnBuscar2_Click(sender As Object, e As EventArgs) Handles btnBuscar2.Click
        Try
            If cmbLocalidades.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar una Localidad", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cmbLocalidades.Focus()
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

            If cmbFiltrosPeriodos.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar el Filtro del Periodo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cmbFiltrosPeriodos.Focus()
                Exit Sub
            End If
            If txtPeriodo.Text = "" Then
                MessageBox.Show("ATENCION: debe ingresar el Periodo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtPeriodo.Focus()
                Exit Sub
            End If

            RecargarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Metodos Privados"

    Private Sub CargarValoresIniciales()
        cmbLocalidades.SelectedIndex = -1

        cmbEstadoVehiculo.SelectedIndex = -1
        cmbTipoDeVehiculo.SelectedIndex = -1

        ' Index 1 is "<=", so the default query is the chosen period or earlier.
        cmbFiltrosPeriodos.SelectedIndex = 1
        ' The default period is the year before the current one, as four digits.
        txtPeriodo.Text = Date.Today.AddYears(-1).ToString("yyyy")
        txtLetra.Text = "U"
    End Sub

    Private Sub RecargarDatosGrilla()
        Try
            Cursor = Cursors.WaitCursor

            Dim localidad As Integer = 0
            Dim estado As Integer = 0
            Dim tipoVehiculo As Integer = 0
            Dim total As Decimal = 0
            Dim txtPeriodoLimpio As String = String.Empty
            Dim objDatos As New Dominios.Reglas.Datos

            ' Builds the period key. For example, period "2024" with letter "U" gives "2024-U",
            ' and an empty letter gives just "2024".
            If txtLetra.Text = "" Then
                txtPeriodoLimpio = txtPeriodo.Text
            Else
                txtPeriodoLimpio = txtPeriodo.Text & "-" & txtLetra.Text
            End If

            ' A combo with no selection sends 0 for that filter.
            If cmbLocalidades.SelectedIndex >= 0 Then localidad = Integer.Parse(cmbLocalidades.SelectedValue.ToString)
            If cmbEstadoVehiculo.SelectedIndex >= 0 Then estado = Integer.Parse(cmbEstadoVehiculo.SelectedValue.ToString)
            If cmbTipoDeVehiculo.SelectedIndex >= 0 Then tipoVehiculo = Integer.Parse(cmbTipoDeVehiculo.SelectedValue.ToString)

            dgvDatos.DataSource = objDatos.GetEstadoVehiculos(localidad, estado, tipoVehiculo, cmbFiltrosPeriodos.Text, txtPeriodoLimpio)
            ' This is assigned only after the grid is bound, so a failed query keeps the previous
            ' locality.
            _idLocalidadCargada = localidad

            'Calculo el total
            For Each myRow As DataGridViewRow In dgvDatos.Rows
                ' The debt is read back from each grid cell as text and parsed with the current
                ' culture. A null cell makes ToString fail, which aborts the total.
                total += Decimal.Parse(myRow.Cells("gDeuda").Value.ToString)
            Next

            'Actualizo la barra de estado
            tssTotal.Text = " Total $ " & total.ToString("##,##0.00")
            ' The row count comes from the grid itself, so it matches the rows that were summed.
            tssPie.Text = dgvDatos.Rows.Count.ToString & " Registros"

        Catch ex As Exception
            ' The exception is rethrown so the calling handler shows the message, and Finally
            ' still restores the cursor.
            Throw
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region

End Class
End Namespace

' Shows a filterable list of settlements per vehicle and lets the user print it or open one record
' in detail. OnLoad fills the locality, vehicle-type and paid-filter combos. Searching validates
' the filters, then CargarDatosGrilla queries the data layer and copies the result into a typed
' table that feeds the grid and the status-bar totals. Printing hands that same grid table to a
' report viewer along with a text summary of the filters. CargarDatosGrilla stores the loaded
' locality in _idLocalidadCargada, and the double-click handler reads it, so opening a record
' depends on a prior load.
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Win
Imports Brivitia.Win.Publicos
Imports Microsoft.Reporting.WinForms
Namespace Brivitia.Dominios.Win

Public Class InformeLiquidaciones

    ''' <summary>
    ''' Locality id used by the last successful grid load. It stays 0 until a load runs, and a load
    ''' with no locality selected also stores 0. It is read instead of the combo so a record lookup
    ''' matches the rows on screen even if the user has since picked another locality.
    ''' </summary>
    Private _idLocalidadCargada As Integer = 0

#Region "Eventos de Form"

    ''' <summary>
    ''' SelectedIndex -1 leaves both data-bound combos empty, so a search is refused until the user
    ''' picks a locality and a vehicle type. A load failure is shown in a message box, and the form
    ''' still opens.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            Dim reglas As New Dominios.Reglas.Datos
            With cmbLocalidades
                .DisplayMember = "NombreLocalidad"
                .ValueMember = "IdLocalidad"
                .DataSource = reglas.GetLocalidadesImplicadas()
                .SelectedIndex = -1
            End With

            Dim reglasTV As New TiposVehiculos
            With cmbTipoDeVehiculo
                .DisplayMember = "NombreTipoVehiculo"
                .ValueMember = "IdTipoVehiculo"
                .DataSource = reglasTV.GetAll()
                .SelectedIndex = -1
            End With

            ' The chosen item's text is sent unchanged as the paid filter to GetPorLiquidaciones.
            ' These strings are therefore the values the query receives, with "SI" as the default.
            cmbPaga.Items.Insert(0, "SI")
            cmbPaga.Items.Insert(1, "NO")
            cmbPaga.Items.Insert(2, "TODOS")
            cmbPaga.SelectedIndex = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub InformeLiquidaciones_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New System.EventArgs)
        End If
    End Sub
#End Region

#Region "Fin carga campos del Form"

    ''' <summary>
    ''' Clears the filters and then reloads. After the reset, locality and type are unselected, so
    ''' CargarDatosGrilla sends 0 for both and uses today as the start and end date.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            CargarValoresIniciales()
            CargarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the DataTable that CargarDatosGrilla bound to the grid. The filter summary is built
    ''' from the controls' current text, so it can differ from the filters used for the load if the
    ''' user edited them after searching.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            If dgvDatos.RowCount = 0 Then
                Exit Sub
            End If
            Cursor = Cursors.WaitCursor

            Dim dt As DataTable = dgvDatos.DataSource
            Dim rpParams As New List(Of ReportParameter)

            rpParams.Add(New ReportParameter("NombreEmpresa", NombreEmpresa))
            rpParams.Add(New ReportParameter("Fecha", Date.Now.ToString))

            Dim filtros As String

            filtros = "Localidad: " & cmbLocalidades.Text
            filtros += " - Fechas : " & dtpFechaDesde.Text & " Hasta " & dtpFechaHasta.Text
            filtros += " - Tipo de Vehiculo: " & cmbTipoDeVehiculo.Text
            If txtPatente.Text.Trim() <> "" Then
                filtros += " - Patente: " & txtPatente.Text
            End If
            filtros += " - Paga: " & cmbPaga.Text

            rpParams.Add(New ReportParameter("Filtros", filtros))

            ' The viewer receives the embedded report name, the dataset name the report binds to,
            ' the grid table and the three parameters built above.
            Dim visor As New VisorReportes("Brivitia.Dominios.Win.InformeLiquidaciones.rdlc", _
                                               "DominiosDS_Liquidaciones", _
                                               dt, rpParams)

            visor.Text = Me.Text
            visor.WindowState = FormWindowState.Maximized
            visor.Show()

            Cursor = Cursors.Default

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Close()
    End Sub

#End Region

#Region "Eventos del Grid"

    ''' <summary>
    ''' The plate comes from the first selected row rather than from e.RowIndex, so a row must be
    ''' selected. Existe maps the plate and the loaded locality to an id. Payments, procedures and
    ''' alerts are attached to the entity before the detail form opens in edit mode, as a child of
    ''' the same MDI parent. Finally restores the cursor if any lookup fails.
    ''' </summary>
    Private Sub dgvDatos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDatos.CellDoubleClick
        Try
            Cursor = Cursors.WaitCursor
            Dim reglas As New Dominios.Reglas.Datos
            ' The record is looked up by the row's plate together with the locality the grid was
            ' loaded with.
            Dim id As Long = reglas.Existe(dgvDatos.SelectedRows(0).Cells("gPatenteVehiculo").Value.ToString, _idLocalidadCargada)
            Dim ent As Dato = reglas.GetUno(id)
            ' cargamos los pagos
            Dim reglasPagos As New Pagos
            ent.Pagos = reglasPagos.GetDeUnDato(id)
            ' cargamos las gestiones
            Dim reglasGestiones As New Gestiones
            ent.Gestiones = reglasGestiones.GetDeUnDato(id)
            'cargamos las alertas
            Dim reglasAlertas As New Alertas
            ent.Alertas = reglasAlertas.GetDeUnDato(id)
            Cursor = Cursors.Default
            Dim frm As New DatosDetalle(ent)
            frm.StateForm = StateForm.Modificar
            frm.MdiParent = Me.MdiParent
            frm.Show()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "Funciones y Procedimientos Auxiliares"
    ''' <summary>
    ''' Checks run in a fixed order (locality, then dates, then vehicle type). The first failure
    ''' focuses its control and stops the search.
    ''' </summary>
    Private Sub btnBuscar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar2.Click
        Try
            If cmbLocalidades.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar una Localidad", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cmbLocalidades.Focus()
                Exit Sub
            End If
            ' Only the date parts are compared. For example, a start of today 18:00 and an end of
            ' today 09:00 still passes.
            If dtpFechaDesde.Value.Date() > dtpFechaHasta.Value.Date() Then
                MessageBox.Show("ATENCION: la fecha DESDE no puede ser MAYOR a la fecha HASTA", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                dtpFechaDesde.Focus()
                Exit Sub
            End If
            If cmbTipoDeVehiculo.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar el Tipo de Vehiculo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cmbTipoDeVehiculo.Focus()
                Exit Sub
            End If
            CargarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub CargarValoresIniciales()

        cmbLocalidades.SelectedIndex = -1
        dtpFechaDesde.Value = Now
        dtpFechaHasta.Value = Now
        cmbTipoDeVehiculo.SelectedIndex = -1
        txtPatente.Text = ""
        cmbPaga.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' An unselected combo is sent as 0. Each source value is turned into a string and parsed back
    ''' into the typed column, so a value that fails to parse aborts the whole load. The exception
    ''' is rethrown to the calling handler, which shows it, and Finally restores the cursor.
    ''' </summary>
    Private Sub CargarDatosGrilla()
        Try
            Cursor = Cursors.WaitCursor
            Dim paramLocalidad As Integer = 0
            Dim paramTipoVehiculo As Integer = 0
            Dim Total As Decimal = 0

            Dim reglas As New Dominios.Reglas.Datos
            If cmbLocalidades.SelectedIndex >= 0 Then
                paramLocalidad = Integer.Parse(cmbLocalidades.SelectedValue.ToString)
            End If
            If cmbTipoDeVehiculo.SelectedIndex >= 0 Then
                paramTipoVehiculo = Integer.Parse(cmbTipoDeVehiculo.SelectedValue.ToString)
            End If

            Dim dtOrigen As DataTable = reglas.GetPorLiquidaciones(paramLocalidad, dtpFechaDesde.Value, dtpFechaHasta.Value, paramTipoVehiculo, txtPatente.Text, cmbPaga.Text)
            Dim dtDestino = CrearDT()
            Dim dRow As DataRow

            For Each drRow As DataRow In dtOrigen.Rows
                dRow = dtDestino.NewRow()
                dRow("PatenteVehiculo") = drRow("PatenteVehiculo").ToString()
                dRow("Titular") = drRow("Titular").ToString()
                dRow("Periodo") = drRow("Periodo").ToString()
                dRow("FechaLiquidacion") = Date.Parse(drRow("FechaLiquidacion").ToString())
                dRow("ImporteAproximado") = Decimal.Parse(drRow("ImporteAproximado").ToString())
                ' Pagar is the inverse of DarDeBaja. For example, "True" in the source gives False
                ' in the grid.
                dRow("Pagar") = Not Boolean.Parse(drRow("DarDeBaja").ToString())
                dtDestino.Rows.Add(dRow)
                ' The total adds up every returned row, whether or not Pagar is set.
                Total += Decimal.Parse(drRow("ImporteAproximado").ToString())
            Next

            dgvDatos.DataSource = dtDestino
            ' This is reached only after the grid is bound, so a failed load leaves the previous
            ' locality in place.
            _idLocalidadCargada = paramLocalidad
            ' The format uses the current culture's separators. For example, a total of 1234.5
            ' shows as "1,234.50" under a culture that groups with commas.
            tssTotal.Text = " Total $ " & Total.ToString("##,##0.00")
            tssPie.Text = dgvDatos.Rows.Count.ToString & " Registros"

        Catch ex As Exception
            Throw
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Typed columns let the grid and the report treat dates, amounts and flags as values rather
    ''' than text. The column names must match the ones CargarDatosGrilla assigns.
    ''' </summary>
    Private Function CrearDT() As DataTable

        Dim dtResumen As New DataTable

        dtResumen.Columns.Add("PatenteVehiculo", Type.GetType("System.String"))
        dtResumen.Columns.Add("Titular", Type.GetType("System.String"))
        dtResumen.Columns.Add("Periodo", Type.GetType("System.String"))
        dtResumen.Columns.Add("FechaLiquidacion", Type.GetType("System.DateTime"))
        dtResumen.Columns.Add("ImporteAproximado", Type.GetType("System.Decimal"))
        dtResumen.Columns.Add("Pagar", Type.GetType("System.Boolean"))
        Return dtResumen

    End Function


#End Region


End Class


End Namespace

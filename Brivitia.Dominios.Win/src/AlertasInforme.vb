' A Windows Forms screen that reports active alerts filtered by vehicle type, date range,
' locality, notification type, holder phone and priority. OnLoad fills the lookup combos and calls
' CargarValoresIniciales to reset the filters. The search button and refresh both go through
' RecargarDatosGrilla, which reads the filters, asks the Alertas rules object for matching rows
' and copies them into a local table built by CrearDT. Double-clicking a grid row loads that
' record with its payments, actions and alerts and opens it in a modal detail form.
Namespace Brivitia.Dominios.Win
Public Class AlertasInforme

#Region " Eventos del formulario"

    ''' <summary>
    ''' The combos are bound before CargarValoresIniciales runs because it sets SelectedIndex on
    ''' them. An empty vehicle-type list makes SelectedIndex = 0 throw, and the message box reports
    ''' it.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            Dim objDato As New Brivitia.Dominios.Reglas.Datos

            With cmbLocalidades
                .DisplayMember = "NombreLocalidad"
                .ValueMember = "IdLocalidad"
                .DataSource = objDato.GetLocalidadesImplicadas()
            End With

            Dim objTiposNotificaciones As New Brivitia.Dominios.Reglas.TiposNotificaciones

            With cmbTipoDeNotificacion
                .DisplayMember = "NombreTipoNotificacion"
                .ValueMember = "IdTipoNotificacion"
                .DataSource = objTiposNotificaciones.GetAll()
            End With

            Dim objTiposVehiculos As New Brivitia.Dominios.Reglas.TiposVehiculos

            With cmbTipoDeVehiculo
                .DisplayMember = "NombreTipoVehiculo"
                .ValueMember = "IdTipoVehiculo"
                .DataSource = objTiposVehiculos.GetAll()
                .SelectedIndex = 0
            End With

            With cmbTelefonoTenedor
                .Items.Insert(0, "TODOS")
                .Items.Insert(1, "CON")
                .Items.Insert(2, "SIN")
                .SelectedIndex = 0
            End With

            ' The selected text is passed as-is to the alerts query, so these strings are the
            ' values the rules layer receives.
            With cboPrioridad
                .Items.Insert(0, "TODAS")
                .Items.Insert(1, "ALTA")
                .Items.Insert(2, "NORMAL")
                .SelectedIndex = 0
            End With

            CargarValoresIniciales()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the filters first, so the reload runs with the defaults, where only the end date is
    ''' checked. That counts as one filter, so the two-filter check shows its warning and the grid
    ''' is left unchanged.
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            CargarValoresIniciales()
            RecargarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets F5 act like the refresh button by calling its handler directly.
    ''' </summary>
    Private Sub AlertasInforme_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New EventArgs())
        End If
    End Sub

    Private Sub chbPorLocalidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbPorLocalidad.CheckedChanged
        Me.cmbLocalidades.Enabled = chbPorLocalidad.Checked
    End Sub

    Private Sub dgvDatos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDatos.CellDoubleClick
        Try
            ' Skips double-clicks on the header row, where RowIndex is -1, and clicks when no row
            ' is selected.
            If dgvDatos.SelectedRows.Count = 0 Then Exit Sub
            If e.RowIndex < 0 Then Exit Sub

            Me.Cursor = Cursors.WaitCursor

            ' The record id comes from the hidden gIdDato grid column and goes through its string
            ' form to a Long.
            Dim objDato As Brivitia.Dominios.Entidades.Dato = New Brivitia.Dominios.Reglas.Datos().GetUno(CLng(dgvDatos.Rows(e.RowIndex).Cells("gIdDato").Value.ToString()))

            ' The related collections are loaded separately and attached to the entity before the
            ' detail form is built, so the form receives a fully populated record.
            objDato.Pagos = (New Brivitia.Dominios.Reglas.Pagos()).GetDeUnDato(objDato.IdDato)
            objDato.Gestiones = (New Brivitia.Dominios.Reglas.Gestiones()).GetDeUnDato(objDato.IdDato)
            objDato.Alertas = (New Brivitia.Dominios.Reglas.Alertas()).GetDeUnDato(objDato.IdDato)

            Me.Cursor = Cursors.Default

            Dim frm As DatosDetalle = New DatosDetalle(objDato)
            frm.StateForm = Brivitia.Win.StateForm.Dialog
            frm.ShowDialog()


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Restores the cursor even when one of the loads throws before the normal reset above.
            Me.Cursor = Cursors.Default
        End Try
    End Sub


#End Region

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            RecargarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "Funciones varias"

    ''' <summary>
    ''' Errors are rethrown so that the calling handler shows them, while Finally always restores
    ''' the cursor, including on the early Exit Sub.
    ''' </summary>
    Private Sub RecargarDatosGrilla()
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Filters that are not ticked stay at 0, or at the default Date, and are passed in
            ' that form to the query.
            Dim IdTipoVehiculo As Integer = 0
            Dim desde As Date = Nothing
            Dim hasta As Date = Nothing
            Dim IdLocalidad As Integer = 0
            Dim IdTipoNotificacion As Integer = 0

            Dim objAlerta As Brivitia.Dominios.Reglas.Alertas
            objAlerta = New Brivitia.Dominios.Reglas.Alertas

            Dim filtrosSeleccionados As Integer = 0


            Dim txtCondicionHUB As String

            ' Builds a SQL fragment with a leading AND on the Telefono2 column, so the query can
            ' append it to its own conditions.
            Select Case cmbTelefonoTenedor.SelectedItem.ToString
                Case "CON"
                    txtCondicionHUB = "   AND (Telefono2 is not null and Telefono2 <> '' )"
                Case "SIN"
                    txtCondicionHUB = "   AND (Telefono2 is null OR Telefono2 = '' )"
                Case Else
                    txtCondicionHUB = ""
            End Select

            ' Only the ticked filters count toward the minimum. The phone and priority combos
            ' never count. For example, with the defaults the end date gives 1, and ticking
            ' vehicle type raises it to 2, which passes.
            If chbTipoDeVehiculo.Checked Then
                filtrosSeleccionados += 1
                IdTipoVehiculo = Integer.Parse(cmbTipoDeVehiculo.SelectedValue.ToString)
            End If
            If dtpDesde.Checked Then
                filtrosSeleccionados += 1
                desde = dtpDesde.Value
            End If
            If dtpHasta.Checked Then
                filtrosSeleccionados += 1
                hasta = dtpHasta.Value
            End If
            If chbPorLocalidad.Checked Then
                filtrosSeleccionados += 1
                IdLocalidad = Integer.Parse(cmbLocalidades.SelectedValue.ToString)
            End If
            If chbTipoDeNotificacion.Checked Then
                filtrosSeleccionados += 1
                IdTipoNotificacion = Integer.Parse(cmbTipoDeNotificacion.SelectedValue.ToString)
            End If

            If filtrosSeleccionados < 2 Then
                MessageBox.Show("Debe seleccionar al menos dos filtros.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The priority goes in as the combo text, not as an index.
            Dim dt As DataTable = objAlerta.GetTodasLasActivasALaFecha(IdTipoVehiculo, desde, _
                                                                       hasta, IdLocalidad, IdTipoNotificacion, txtCondicionHUB, cboPrioridad.Text)
            Dim dtInforme As DataTable = CrearDT()
            Dim drInforme As DataRow


            Dim totalDeuda As Decimal = 0


            ' Copies each source row into the report table with fixed column types. Deuda is
            ' parsed with the current culture and is also summed for the footer.
            For Each dr As DataRow In dt.Rows
                drInforme = dtInforme.NewRow
                drInforme("NombreLocalidad") = dr("NombreLocalidad").ToString()
                drInforme("Titular") = dr("Titular").ToString()
                drInforme("PatenteVehiculo") = dr("PatenteVehiculo").ToString()
                drInforme("MotivoAlerta") = dr("MotivoAlerta").ToString()
                drInforme("FechaAlerta") = dr("FechaAlerta").ToString()
                ' The lookup is "idDato" while the column was created as "IdDato". DataTable
                ' column lookup falls back to a case-insensitive match, so it resolves to the same
                ' column.
                drInforme("idDato") = Long.Parse(dr("IdDato").ToString())
                drInforme("TipoNotificacion") = dr("NombreTipoNotificacion").ToString()
                drInforme("TotalDeuda") = Decimal.Parse(dr("Deuda").ToString())
                drInforme("PrioridadAlta") = dr("PrioridadAlta").ToString()

                dtInforme.Rows.Add(drInforme)

                totalDeuda = totalDeuda + Decimal.Parse(dr("Deuda").ToString())
            Next

            dgvDatos.DataSource = dtInforme

            ' The footer shows the grid row count and the total formatted as currency for the
            ' current culture, for example "12 Registros - Total Deuda: $1,250.00".
            tssPie.Text = dgvDatos.Rows.Count.ToString() + " Registros - Total Deuda: " + totalDeuda.ToString("C")

        Catch ex As Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Default filters: the start date is 30 days back but not applied, and the end date is today
    ''' and applied.
    ''' </summary>
    Private Sub CargarValoresIniciales()
        cmbTipoDeVehiculo.SelectedIndex = 0
        chbPorLocalidad.Checked = False
        cmbTelefonoTenedor.SelectedIndex = 0
        cboPrioridad.SelectedIndex = 0

        dtpDesde.Value = Date.Now.AddDays(-30)
        dtpDesde.Checked = False
        dtpHasta.Value = Date.Now
        dtpHasta.Checked = True
    End Sub

    ''' <summary>
    ''' Defines the report schema. FechaAlerta is DateTime and receives the source value as text,
    ''' which the DataRow converts on assignment.
    ''' </summary>
    Private Function CrearDT() As DataTable
        Dim dtInforme As New DataTable
        dtInforme.Columns.Add("NombreLocalidad", System.Type.GetType("System.String"))
        dtInforme.Columns.Add("Titular", System.Type.GetType("System.String"))
        dtInforme.Columns.Add("PatenteVehiculo", System.Type.GetType("System.String"))
        dtInforme.Columns.Add("MotivoAlerta", System.Type.GetType("System.String"))
        dtInforme.Columns.Add("FechaAlerta", System.Type.GetType("System.DateTime"))
        dtInforme.Columns.Add("IdDato", System.Type.GetType("System.Int64"))
        dtInforme.Columns.Add("TipoNotificacion", System.Type.GetType("System.String"))
        dtInforme.Columns.Add("TotalDeuda", System.Type.GetType("System.Decimal"))
        dtInforme.Columns.Add("PrioridadAlta", System.Type.GetType("System.String"))
        Return dtInforme
    End Function

#End Region

    ''' <summary>
    ''' Each filter checkbox enables its combo, and its state is what RecargarDatosGrilla checks to
    ''' decide whether the filter applies.
    ''' </summary>
    Private Sub chbTipoDeNotificacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTipoDeNotificacion.CheckedChanged
        Me.cmbTipoDeNotificacion.Enabled = chbTipoDeNotificacion.Checked
    End Sub

    Private Sub chbPorTipoDeVehiculo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTipoDeVehiculo.CheckedChanged
        Me.cmbTipoDeVehiculo.Enabled = chbTipoDeVehiculo.Checked
    End Sub

    ''' <summary>
    ''' The search button wired to the toolbar. It shows any error from the reload in a message box.
    ''' </summary>
    Private Sub btnBuscar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar2.Click
        Try
            RecargarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
End Namespace

' Lists vehicles with debt in a grid, filtered by locality, debt band, vehicle type and a period
' that is either compared with an operator or bounded as a range. OnLoad fills the filter combos
' and then calls CargarValoresIniciales to clear them. The search button checks the filters and
' calls RecargarDatosGrilla, which turns the selections into arguments for GetDeudaVehiculos and
' binds the result to ugDetalle. Refresh and F5 reset the filters before reloading. Print sends
' the bound DataTable and a filter summary to a report viewer, and a double-click opens one row's
' full record.
Imports Brivitia.Dominios.Entidades
Imports Microsoft.Reporting.WinForms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid


Namespace Brivitia.Dominios.Win
Public Class InformeDeudaVehiculos

#Region " Load Form "


    ''' <summary>
    ''' Each combo gets its DisplayMember and ValueMember before its DataSource, so the bound list
    ''' uses those members. Binding selects the first item, so CargarValoresIniciales runs after all
    ''' the lists are bound and clears that selection.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try

            Dim d As New Dominios.Reglas.Datos
            cmbLocalidades.DisplayMember = "NombreLocalidad"
            cmbLocalidades.ValueMember = "IdLocalidad"
            cmbLocalidades.DataSource = d.GetLocalidadesImplicadas
            ' The order of these entries matters: RecargarDatosGrilla maps SelectedIndex 0 to 3
            ' onto debt conditions, so reordering or inserting an entry changes which condition is
            ' sent.
            Dim aDeuda As ArrayList = New ArrayList()
            aDeuda.Insert(0, "Con Deuda Pendiente")
            aDeuda.Insert(1, "Menores a $500")
            aDeuda.Insert(2, "Entre $500 y $1000")
            aDeuda.Insert(3, "Mayores a $1000")
            cmbDeuda.DataSource = aDeuda

            Dim tiposVehiculos As New Brivitia.Dominios.Reglas.TiposVehiculos
            cmbTipoDeVehiculo.DisplayMember = "NombreTipoVehiculo"
            cmbTipoDeVehiculo.ValueMember = "IdTipoVehiculo"
            cmbTipoDeVehiculo.DataSource = tiposVehiculos.GetAll

            ' The chosen operator's text is passed as it is to GetDeudaVehiculos, and
            ' CargarValoresIniciales selects index 1, which is "<=".
            Dim aFiltrosPeriodos As ArrayList = New ArrayList()
            aFiltrosPeriodos.Insert(0, "<")
            aFiltrosPeriodos.Insert(1, "<=")
            aFiltrosPeriodos.Insert(2, "=")
            aFiltrosPeriodos.Insert(3, ">=")
            aFiltrosPeriodos.Insert(4, ">")
            cmbFiltrosPeriodos.DataSource = aFiltrosPeriodos
            CargarValoresIniciales()
            ugDetalle.DisplayLayout.Override.RowSelectorHeaderStyle = RowSelectorHeaderStyle.ColumnChooserButton
            ugDetalle.DisplayLayout.Override.RowSelectors = DefaultableBoolean.True
            ugDetalle.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region " Botonera "

    ''' <summary>
    ''' Resets the filters first, so a refresh reloads with no locality, no debt band and no vehicle
    ''' type (0, an empty string and 0). It uses "&lt;=" against last year's four-digit year
    ''' followed by "-U".
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            CargarValoresIniciales()
            RecargarDatosGrilla()
        Catch ex As System.Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F5 runs the same path as the refresh button, including the reset of all filters.
    ''' </summary>
    Private Sub InformeIntimados_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' The cast means the grid must be bound to a DataTable, otherwise it throws and the message is
    ''' shown. The filter caption reads the controls as they are now, not as they were at the last
    ''' search.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            If ugDetalle.Rows.Count = 0 Then
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            Dim dt As DataTable = CType(Me.ugDetalle.DataSource, DataTable)

            'parameters
            Dim ListaParametros As New System.Collections.Generic.List(Of ReportParameter)
            ListaParametros.Add(New ReportParameter("NombreEmpresa", Brivitia.Win.Publicos.NombreEmpresa))
            ListaParametros.Add(New ReportParameter("Fecha", Date.Now.ToString))
            Dim sfiltros As String = "Localidad: " & cmbLocalidades.Text
            sfiltros = sfiltros & " - Deuda: " & cmbDeuda.Text
            sfiltros = sfiltros & " - Tipo de Vehiculo: " & cmbTipoDeVehiculo.Text
            ' In range mode the caption reads, for example, "Periodo: 2023-U a 2024-U". Otherwise
            ' it reads "Periodo: <= 2024-U".
            If chbHasta.Checked Then
                sfiltros = sfiltros & " - Periodo: " & txtPeriodo.Text & "-" & txtLetra.Text & " a " & txtPeriodoHasta.Text & "-" & txtLetraHasta.Text
            Else
                sfiltros = sfiltros & " - Periodo: " & cmbFiltrosPeriodos.Text & " " & txtPeriodo.Text & "-" & txtLetra.Text
            End If

            ListaParametros.Add(New ReportParameter("Filtros", sfiltros))

            ' The embedded report name and the dataset name must match the ones the .rdlc report
            ' defines, or the viewer cannot bind the table.
            Dim v As New VisorReportes("Brivitia.Dominios.Win.InformeDeudaVehiculos.rdlc", "DominiosDS_DeudaVehiculos", dt, ListaParametros)
            v.Text = Me.Text
            v.WindowState = FormWindowState.Maximized
            v.Show()
            Me.Cursor = Cursors.Default

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Unchecking clears the selection so RecargarDatosGrilla sends locality 0. Checking selects
    ''' the first item so the search check passes, unless the list is empty.
    ''' </summary>
    Private Sub chbLocalidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbLocalidades.CheckedChanged
        cmbLocalidades.Enabled = chbLocalidades.Checked
        If chbLocalidades.Checked = False Then
            cmbLocalidades.SelectedIndex = -1
        Else
            If cmbLocalidades.Items.Count > 0 Then
                cmbLocalidades.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the full record for the clicked row and opens it in a detail form that shares this
    ''' form's MDI parent.
    ''' </summary>
    Private Sub ugDetalle_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles ugDetalle.DoubleClickCell
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim datReglas As New Dominios.Reglas.Datos
            ' The record is looked up by plate together with the locality named in the row.
            Dim item As Object = cmbLocalidades.Items(cmbLocalidades.FindStringExact(ugDetalle.ActiveRow.Cells("NombreLocalidad").Value.ToString()))
            ' The row holds only the locality name, so the id is found by matching that exact text
            ' in the combo and reading the ValueMember property through TypeDescriptor, whatever
            ' the item type is. If no item matches, FindStringExact returns -1, Items(-1) throws
            ' and the message box shows it.
            Dim idLoc As Integer = Integer.Parse(System.ComponentModel.TypeDescriptor.GetProperties(item)(cmbLocalidades.ValueMember).GetValue(item).ToString())
            ' Existe maps plate plus locality to the record id. Payments, actions and alerts are
            ' then loaded separately and attached before the form opens.
            Dim IdDato As Int64 = datReglas.Existe(ugDetalle.ActiveRow.Cells("PatenteVehiculo").Value.ToString(), idLoc)
            Dim datEntidad As Dato = datReglas.GetUno(IdDato)
            datEntidad.Pagos = (New Dominios.Reglas.Pagos()).GetDeUnDato(datEntidad.IdDato)
            datEntidad.Gestiones = (New Dominios.Reglas.Gestiones()).GetDeUnDato(datEntidad.IdDato)
            datEntidad.Alertas = (New Dominios.Reglas.Alertas()).GetDeUnDato(datEntidad.IdDato)
            Me.Cursor = Cursors.Default
            With New Dominios.Win.DatosDetalle(datEntidad)
                .StateForm = Brivitia.Win.StateForm.Detail
                .MdiParent = Me.MdiParent
                .Show()
            End With
        Catch ex As System.Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' The checks run in this order and stop at the first failure, focusing the offending control.
    ''' A locality is only required when its checkbox is ticked, and the letter field is never
    ''' checked.
    ''' </summary>
    Private Sub btnBuscar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar2.Click
        Try

            If chbLocalidades.Checked = True And cmbLocalidades.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar una Localidad", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cmbLocalidades.Focus()
                Exit Sub
            End If
            If cmbDeuda.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar el Tipo de Deuda", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cmbDeuda.Focus()
                Exit Sub
            End If
            If cmbTipoDeVehiculo.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar el Tipo de Vehiculo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cmbTipoDeVehiculo.Focus()
                Exit Sub
            End If
            If cmbFiltrosPeriodos.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar el Filtro del Periodo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cmbFiltrosPeriodos.Focus()
                Exit Sub
            End If
            If txtPeriodo.Text = "" Then
                MessageBox.Show("ATENCION: debe ingresar el Periodo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtPeriodo.Focus()
                Exit Sub
            End If


            RecargarDatosGrilla()

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Index 1 of the operator combo is "&lt;=". The default period is last year with letter "U",
    ''' for example "2024" and "U", which the reload joins as "2024-U".
    ''' </summary>
    Private Sub CargarValoresIniciales()
        cmbLocalidades.SelectedIndex = -1
        cmbDeuda.SelectedIndex = -1
        cmbTipoDeVehiculo.SelectedIndex = -1
        cmbFiltrosPeriodos.SelectedIndex = 1
        txtPeriodo.Text = Date.Today.AddYears(-1).ToString("yyyy")
        txtLetra.Text = "U"
        txtPeriodoHasta.Text = ""
        txtLetraHasta.Text = ""
        chbHasta.Checked = False
        ugDetalle.DisplayLayout.Bands(0).Columns("NombreLocalidad").Hidden = True
        btnBuscar2.Focus()
    End Sub

    ''' <summary>
    ''' Exceptions are rethrown so each caller shows its own message, and Finally restores the
    ''' cursor either way.
    ''' </summary>
    Private Sub RecargarDatosGrilla()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim idlocalidad As Integer = 0
            Dim strDeuda As String = String.Empty
            Dim idtipovehiculo As Integer = 0
            Dim periodo As String = String.Empty
            Dim periodohasta As String = String.Empty
            Dim d As New Dominios.Reglas.Datos

            ' With a letter the period becomes "year-letter", for example "2024-U". Without one it
            ' is just the year text.
            If txtLetra.Text = "" Then
                periodo = txtPeriodo.Text
            Else
                periodo = txtPeriodo.Text & "-" & txtLetra.Text
            End If
            ' periodohasta stays empty unless range mode is on.
            If (chbHasta.Checked) Then
                If txtLetraHasta.Text = "" Then
                    periodohasta = txtPeriodoHasta.Text
                Else
                    periodohasta = txtPeriodoHasta.Text & "-" & txtLetraHasta.Text
                End If
            End If
            ' Locality and vehicle type fall back to 0 when nothing is selected, and the debt
            ' condition stays empty when no band is chosen.
            If cmbLocalidades.SelectedIndex >= 0 Then
                idlocalidad = Integer.Parse(cmbLocalidades.SelectedValue.ToString())
            End If
            Select Case cmbDeuda.SelectedIndex
                Case 0
                    strDeuda = "> 0"
                Case 1
                    strDeuda = "> 0 y < 500"
                Case 2
                    strDeuda = ">= 500 y <= 1000"
                Case 3
                    strDeuda = "> 1000"
            End Select
            If cmbTipoDeVehiculo.SelectedIndex >= 0 Then
                idtipovehiculo = Integer.Parse(cmbTipoDeVehiculo.SelectedValue.ToString())
            End If

            ' When one locality is filtered every row shares it, so its column is hidden.
            ugDetalle.DisplayLayout.Bands(0).Columns("NombreLocalidad").Hidden = chbLocalidades.Checked
            ' The operator text is sent even in range mode, where the combo is disabled but still
            ' holds its value.
            ugDetalle.DataSource = d.GetDeudaVehiculos(idlocalidad, strDeuda, idtipovehiculo, cmbFiltrosPeriodos.Text, periodo, periodohasta)
            tssPie.Text = ugDetalle.Rows.Count.ToString() + " Registros"
            ' Range mode shows DeudaPeriodo and hides Deuda; otherwise the reverse.
            ugDetalle.DisplayLayout.Bands(0).Columns("DeudaPeriodo").Hidden = Not (chbHasta.Checked)
            ugDetalle.DisplayLayout.Bands(0).Columns("Deuda").Hidden = (chbHasta.Checked)
            CargarColumnasASumar()

        Catch ex As System.Exception
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The count check adds the two sum summaries only on the first load. Later reloads reuse them
    ''' instead of adding duplicates to the band.
    ''' </summary>
    Private Sub CargarColumnasASumar()
        ugDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

        If ugDetalle.DisplayLayout.Bands(0).Summaries.Count = 0 Then
            ugDetalle.DisplayLayout.Override.SummaryDisplayArea = SummaryDisplayAreas.BottomFixed
            Dim columna As UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("Deuda")
            Dim sumar As UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("Deuda", SummaryType.Sum, columna)
            sumar.DisplayFormat = "{0:N2}"
            sumar.Appearance.TextHAlign = HAlign.Right

            Dim columna1 As UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("DeudaPeriodo")
            Dim sumar1 As UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("DeudaPeriodo", SummaryType.Sum, columna1)
            sumar1.DisplayFormat = "{0:N2}"
            sumar1.Appearance.TextHAlign = HAlign.Right

            ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
        End If
    End Sub

    ''' <summary>
    ''' Turning on range mode disables the operator combo and copies the start period and letter
    ''' into the end fields as a default. Turning it off clears the end fields.
    ''' </summary>
    Private Sub chbHasta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbHasta.CheckedChanged
        Try
            txtPeriodoHasta.Enabled = chbHasta.Checked
            txtLetraHasta.Enabled = chbHasta.Checked
            cmbFiltrosPeriodos.Enabled = Not (chbHasta.Checked)
            If Not (chbHasta.Checked) Then
                txtPeriodoHasta.Text = ""
                txtLetraHasta.Text = ""
            Else
                txtPeriodoHasta.Text = txtPeriodo.Text
                txtLetraHasta.Text = txtLetra.Text
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
End Namespace

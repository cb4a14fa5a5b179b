' Queries recorded accesses within a date range and shows them in a grid, which can then be
' printed through a report viewer. The query can be narrowed by vehicle plate, visitor, owner,
' gate and access type. Each filter is a checkbox whose CheckedChanged handler enables and clears
' its inputs. The search controls fill a lookup grid on BuscadorClick, and on BuscadorSeleccion
' they copy the chosen row into the inputs and lock them. btnConsultar_Click checks that each
' checked search filter has a selection, then CargaGrillaDetalle reads the checked filters, gets
' the rows from Accesos and copies them into the typed table built by CrearDT; printing and the F5
' refresh both work on the table currently bound to the grid.
Imports Brivitia.Entidades
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.Win

Namespace Brivitia.SiCAP.Win
Public Class ConsultarAccesos
    Inherits BaseForm

#Region "Atributos"

    ''' <summary>
    ''' Helper that loads the combos and prepares the lookup grids. It is created in OnLoad, so
    ''' every handler that uses it relies on the form having loaded first.
    ''' </summary>
    Dim _publicos As Publicos

#End Region

    'Carga / Descarga Formulario
#Region "Carga Formulario"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicos = New Publicos

            dtpDesde.Value = DateTime.Today                         'Fecha Desde-Hasta se llena con fecha actual
            ' The default range covers the whole current day, from midnight to 23:59:59, the same
            ' values RefrescarDatosGrilla restores.
            dtpHasta.Value = DateTime.Today.Date.AddHours(23).AddMinutes(59).AddSeconds(59)

            _publicos.CargaComboTipoDocumento(cmbTipoDocVisita)     'Carga los combos
            _publicos.CargaComboPorterias(cmbPorteria)
            ' No gate or access type is preselected here; their CheckedChanged handlers pick the
            ' first item only when the checkbox is checked.
            cmbPorteria.SelectedIndex = -1
            _publicos.CargaComboTiposAccesos(cmbTipoAcceso)  'Carga Tipos de Acceso
            cmbTipoAcceso.SelectedIndex = -1

        Catch ex As Exception
            ' A load failure is only reported, and the form stays open with whatever was filled
            ' before the error.
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


#End Region

    'Barra de Herramientas y Menu
#Region "Eventos de las Opciones de la Barra de Tareas"

    Private Sub ConsultarAccesos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            ' F5 reuses the toolbar refresh handler, passing the button as sender.
            tsbRefrescar_Click(tsbRefrescar, New EventArgs)
        End If
    End Sub

    'Refrescar
    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbRefrescar.Click
        ' Resets every filter and empties the bound table, then shows the resulting row count.
        ' Finally restores the cursor even when the reset throws.
        Try
            Cursor = Cursors.WaitCursor  'Cambio el cursor

            'Reinicia los Filtros (Grilla sin Datos)
            RefrescarDatosGrilla()

            'Indica Estado del Formulario
            tssRegistros.Text = dgvDetalle.Rows.Count.ToString + " Registros"

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default 'Restuaura el cursor del mouse
        End Try
    End Sub

    'Imprimir
    Private Sub tsbImprimir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbImprimir.Click
        ' There is nothing to print with an empty grid; this check runs before the cursor changes,
        ' so there is nothing to restore.
        If (dgvDetalle.RowCount = 0) Then
            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor

            ' The filter text is rebuilt from the controls as they are now, not from the values of
            ' the last query, so a filter changed after querying alters the text but not the
            ' printed rows.
            Dim filtros As String = "Filtros: Fechas: desde el " + dtpDesde.Text + " hasta el " + dtpHasta.Text
            If chbPatente.Checked Then
                filtros = filtros + "  /  Patente: " + bscPatente.Text.Trim
            End If

            If chbVisitante.Checked Then
                filtros = filtros + "  /  Visitante: " + cmbTipoDocVisita.Text + " " + bscNroDocVisitante.Text.Trim + " - " + bscVisitaNombre.Text.Trim
            End If

            If chbPropietario.Checked Then
                filtros = filtros + "  /  Propietario: " + bscCodigoPropietario.Text.Trim + " - " + bscPropietarioNombre.Text.Trim
            End If

            ' Gate and access type are tested by Enabled instead of by their checkboxes; their
            ' CheckedChanged handlers keep Enabled equal to Checked, so the result is the same.
            ' Each part is appended after "  /  ", e.g. with only a gate checked the text ends in
            ' "  /  Porteria: " plus the combo's shown text.
            If cmbPorteria.Enabled Then
                filtros = filtros + "  /  Porteria: " + cmbPorteria.Text
            End If

            If cmbTipoAcceso.Enabled Then
                filtros = filtros + "  /  Tipo Acceso: " + cmbTipoAcceso.Text
            End If

            ' A copy keeps the extra report column out of the table bound to the grid. The added
            ' column is an expression column that always equals the row's NombreCliente, so
            ' renaming that column in CrearDT breaks this expression.
            Dim dt As DataTable = CType(dgvDetalle.DataSource, DataTable).Copy()
            dt.Columns.Add("NombrePropietario", GetType(String), "NombreCliente")

            Dim parameters As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

            '' parametros comunes para todos los informes
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Publicos.NombreEmpresa))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Filtros", filtros))

            '// instanciamos el formulario del visor
            Dim formulario = New VisorReportes("Brivitia.SiCAP.Win.ConsultarAccesos.rdlc", "SistemaDataSet_Accesos", dt, parameters, True)
            ' The viewer receives the embedded report name, the report data set name, the copied
            ' table and the parameters. ShowDialog blocks, so Finally restores this form's cursor
            ' only after the viewer closes.
            formulario.Text = Text
            formulario.WindowState = FormWindowState.Maximized


            formulario.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    'Salir - Cierra el Formulario
    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbSalir.Click
        Close()
    End Sub

#End Region

    Private Sub chkMesCompleto_CheckedChanged(sender As Object, e As EventArgs) Handles chkMesCompleto.CheckedChanged
        Try
            ' Checking snaps the range to the whole month of the current start date. E.g. a start
            ' on the 17th becomes the 1st at 00:00; adding one month gives the 1st of the next
            ' month, and subtracting one second gives the last day at 23:59:59, whether that month
            ' has 28, 29, 30 or 31 days.
            If (chkMesCompleto.Checked = True) Then
                ' Si elijo el mes completo. esta linea me seleecciona sólo el mes actual
                Dim datedos As New Date((dtpDesde.Value.Year), (dtpDesde.Value.Month), 1)
                dtpDesde.Value = datedos

                Dim datetres As Date = dtpDesde.Value
                datetres = datetres.AddMonths(1)
                datedos = datetres.AddSeconds(-1)
                dtpHasta.Value = datedos
            End If
            ' Si la fecha está selecciionada en el mes
            dtpDesde.Enabled = (chkMesCompleto.Checked = False)
            ' With the line above, this locks both pickers while the whole month is selected;
            ' unchecking unlocks them but leaves the month range in place.
            dtpHasta.Enabled = (chkMesCompleto.Checked = False)

        Catch ex As Exception
            ' Unchecking here raises this handler again, which re-enables the pickers.
            chkMesCompleto.Checked = False
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the search filters before querying: a checked filter needs a selection in its search
    ''' control, and for visitor or owner a selection in either of its two controls is enough. On
    ''' failure, it focuses the filter's first control and returns without touching the grid.
    ''' </summary>
    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click

        Try
            'Verifica Filtros Requeridos
            If chbPatente.Checked And Not bscPatente.Selecciono Then
                MessageBox.Show("ATENCION: NO seleccionó un Vehiculo aunque activó ese Filtro", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscPatente.Focus()
                Exit Sub
            End If

            If chbVisitante.Checked And Not bscNroDocVisitante.Selecciono And Not bscVisitaNombre.Selecciono Then
                MessageBox.Show("ATENCION: NO seleccionó un Visitante aunque activó ese Filtro", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscNroDocVisitante.Focus()
                Exit Sub
            End If

            If chbPropietario.Checked And Not bscCodigoPropietario.Selecciono And Not bscPropietarioNombre.Selecciono Then
                MessageBox.Show("ATENCION: NO seleccionó un Propietario aunque activó ese Filtro", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscCodigoPropietario.Focus()
                Exit Sub
            End If

            Cursor = Cursors.WaitCursor

            'Carga Grilla de la Consulta
            CargaGrillaDetalle()


            If (dgvDetalle.Rows.Count > 0) Then

                'si hay registros
                btnConsultar.Focus()
            Else
                ' The cursor is restored before the message box so the dialog does not appear with
                ' the wait cursor; Finally sets it again anyway.
                Cursor = Cursors.Default 'Restuaura el cursor del mouse

                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default 'Restuaura el cursor del mouse
        End Try

    End Sub

    'Eventos - Chequeos de Filtros
#Region "Carga Filtros"

    Private Sub dgvDetalle_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDetalle.CellClick
        Dim seleccionada As Boolean = e.ColumnIndex = 0 And Not e.RowIndex = -1

    End Sub

#Region "Patente"

    ''' <summary>
    ''' Toggling the plate filter either way clears the plate, brand and model, so an earlier
    ''' selection never survives a re-check. Checking also re-enables the search control that
    ''' CargarDatosVehiculo locked.
    ''' </summary>
    Private Sub chbPatente_CheckedChanged(sender As Object, e As EventArgs) Handles chbPatente.CheckedChanged
        bscPatente.Enabled = chbPatente.Checked

        bscPatente.Text = String.Empty
        txtMarcaVehiculo.Text = String.Empty
        txtModeloVehiculo.Text = String.Empty

        bscPatente.Focus()
    End Sub

    Private Sub bscPatente_BuscadorClick() Handles bscPatente.BuscadorClick
        Try
            ' The lookup grid is prepared before every search, then filled with the vehicles
            ' returned for the trimmed plate text.
            _publicos.PreparaGrillaVehiculos(bscPatente)

            Dim dele As New Vehiculos
            bscPatente.Datos = dele.GetPorPatente(bscPatente.Text.Trim) 'Carga la grilla con las Patentes que coinciden con la busqueda
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bsPatente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPatente.BuscadorSeleccion
        ' A FilaDevuelta of Nothing leaves the inputs as they were.
        Try
            'Carga Patente, Marca, Modelo del DataGrid Elegido
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosVehiculo(e.FilaDevuelta)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Porteria"
    Private Sub chbPorteria_CheckedChanged(sender As Object, e As EventArgs) Handles chbPorteria.CheckedChanged
        ' Enabled follows the checkbox and is what the print filter text tests. Unchecking clears
        ' the selection, and checking picks the first gate when the list has any items.
        cmbPorteria.Enabled = chbPorteria.Checked
        If Not chbPorteria.Checked Then
            cmbPorteria.SelectedIndex = -1
        ElseIf cmbPorteria.Items.Count > 0 Then
            cmbPorteria.SelectedIndex = 0
        End If

        cmbPorteria.Focus()
    End Sub
#End Region

#Region "Tipo Acceso"
    Private Sub chbTipoAcceso_CheckedChanged(sender As Object, e As EventArgs) Handles chbTipoAcceso.CheckedChanged
        ' Same pattern as the gate filter: Enabled follows the checkbox, and the first item is
        ' selected only when checked and the list is not empty.
        cmbTipoAcceso.Enabled = chbTipoAcceso.Checked

        If Not chbTipoAcceso.Checked Then
            cmbTipoAcceso.SelectedIndex = -1
        ElseIf cmbTipoAcceso.Items.Count > 0 Then
            cmbTipoAcceso.SelectedIndex = 0
        End If
        cmbTipoAcceso.Focus()
    End Sub
#End Region

#Region "Visitante"
    Private Sub chbVisitante_CheckedChanged(sender As Object, e As EventArgs) Handles chbVisitante.CheckedChanged
        ' Checking sets the document type by its shown text to Publicos.TipoDocumentoPersona, and
        ' unchecking clears it. Both paths clear number and name and unlock the controls that
        ' CargarDatosVisitante locked.
        cmbTipoDocVisita.Enabled = chbVisitante.Checked
        bscNroDocVisitante.Enabled = chbVisitante.Checked
        bscVisitaNombre.Enabled = chbVisitante.Checked

        If (chbVisitante.Checked = True) Then
            cmbTipoDocVisita.Text = Publicos.TipoDocumentoPersona
        Else
            cmbTipoDocVisita.SelectedIndex = -1
        End If
        bscNroDocVisitante.Text = String.Empty
        bscVisitaNombre.Text = String.Empty
        bscNroDocVisitante.Focus()
    End Sub

    'Eventos Buscador Documento Visitante
    Private Sub bscNroDocVisitante_BuscadorClick() Handles bscNroDocVisitante.BuscadorClick
        ' Searches only when there is both a number and a document type. Dashes are removed before
        ' parsing, e.g. "20-1234-5" becomes 2012345; any other non-digit text makes Int64.Parse
        ' throw, and the error is shown below.
        Try
            'Carga grilla con los Documentos que coinciden con la busqueda

            If (bscNroDocVisitante.Text.Trim <> "" And (cmbTipoDocVisita.SelectedValue IsNot Nothing)) Then

                Dim vis As New Visitantes

                _publicos.PreparaGrillaVisitantes(bscNroDocVisitante)
                bscNroDocVisitante.Datos = vis.GetFiltradoPorTipoYNroDocumento(cmbTipoDocVisita.SelectedValue.ToString, Int64.Parse(bscNroDocVisitante.Text.Replace("-", "")), True)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The number and name search controls both hand their selection to CargarDatosVisitante, so
    ''' choosing by either fills the same three inputs.
    ''' </summary>
    Private Sub bscNroDocVisita_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDocVisitante.BuscadorSeleccion
        Try
            'Carga Datos del Visitante del DataGrid Elegido
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosVisitante(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    'Eventos Buscador Nombre Visitante
    Private Sub bscVisitaNombre_BuscadorClick() Handles bscVisitaNombre.BuscadorClick
        Try
            ' The lookup grid is prepared, then filled with visitors found for the trimmed name
            ' text.
            _publicos.PreparaGrillaVisitantes(bscVisitaNombre)

            Dim dele As New Visitantes
            bscVisitaNombre.Datos = dele.GetPorNombre(bscVisitaNombre.Text.Trim) 'Carga la grilla con los Nombres que coinciden con la busqueda
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscVisitaNombre_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscVisitaNombre.BuscadorSeleccion
        Try
            'Carga Datos del Visitante del DataGrid Elegido
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosVisitante(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Propietario"
    ''' <summary>
    ''' Same as the plate filter: both owner inputs are cleared on every toggle and re-enabled when
    ''' checked.
    ''' </summary>
    Private Sub chbPropietario_CheckedChanged(sender As Object, e As EventArgs) Handles chbPropietario.CheckedChanged
        bscCodigoPropietario.Enabled = chbPropietario.Checked
        bscPropietarioNombre.Enabled = chbPropietario.Checked

        bscCodigoPropietario.Text = String.Empty
        bscPropietarioNombre.Text = String.Empty

        bscCodigoPropietario.Focus()
    End Sub

    Private Sub bscNroDocPropietario_BuscadorClick() Handles bscCodigoPropietario.BuscadorClick
        Try
            'Carga grilla con los Codigos que coinciden con la busqueda
            Dim ele As New Brivitia.Reglas.Clientes
            _publicos.PreparaGrillaPropietarios(bscCodigoPropietario)
            ' Text that is not numeric searches with code 0. Text that IsNumeric accepts but
            ' Int64.Parse rejects, such as a decimal, throws and is shown in the message box.
            bscCodigoPropietario.Datos = ele.GetFiltradoPorCodigo(If(IsNumeric(bscCodigoPropietario.Text), Int64.Parse(bscCodigoPropietario.Text), 0), True, False)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNroDocPropietario_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoPropietario.BuscadorSeleccion
        Try
            'Carga Datos del Propietario del DataGrid Elegido
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosPropietario(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPropietarioNombre_BuscadorClick() Handles bscPropietarioNombre.BuscadorClick
        Try
            ' The lookup grid is prepared, then filled with owners found for the trimmed name
            ' text.
            _publicos.PreparaGrillaPropietarios(bscPropietarioNombre)

            Dim dele As New Brivitia.Reglas.Clientes
            bscPropietarioNombre.Datos = dele.GetFiltradoPorNombre(bscPropietarioNombre.Text.Trim, False) 'Carga la grilla con los Nombres que coinciden con la busqueda
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPropietarioNombre_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPropietarioNombre.BuscadorSeleccion
        Try
            'Carga Datos del Propietario del DataGrid Elegido
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosPropietario(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Carga Campos Buscadores"
    ''' <summary>
    ''' Copies the chosen owner's code and name and locks both controls, so the query later parses
    ''' exactly the code taken from the grid. These cell names must exist in the row returned by the
    ''' lookup grid.
    ''' </summary>
    Private Sub CargarDatosPropietario(ByVal dr As DataGridViewRow)
        bscCodigoPropietario.Text = dr.Cells("CodigoCliente").Value.ToString
        bscCodigoPropietario.Enabled = False

        bscPropietarioNombre.Text = dr.Cells("NombreCliente").Value.ToString
        bscPropietarioNombre.Enabled = False
    End Sub

    ''' <summary>
    ''' Fills type, number and name from the chosen row and locks all three controls.
    ''' CargaGrillaDetalle later parses the number text as it is, without removing dashes.
    ''' </summary>
    Private Sub CargarDatosVisitante(ByVal dr As DataGridViewRow)
        cmbTipoDocVisita.Text = dr.Cells("TipoDocVisitante").Value.ToString
        cmbTipoDocVisita.Enabled = False

        bscNroDocVisitante.Text = dr.Cells("NroDocVisitante").Value.ToString
        bscNroDocVisitante.Enabled = False

        bscVisitaNombre.Text = dr.Cells("NombreVisitante").Value.ToString
        bscVisitaNombre.Enabled = False

    End Sub

    ''' <summary>
    ''' Only the plate control is locked; brand and model are plain text boxes filled for display,
    ''' and the query does not read them.
    ''' </summary>
    Private Sub CargarDatosVehiculo(ByVal dr As DataGridViewRow)
        bscPatente.Text = dr.Cells("PatenteVehiculo").Value.ToString
        bscPatente.Enabled = False

        txtMarcaVehiculo.Text = dr.Cells("NombreMarcaVehiculo").Value.ToString
        txtModeloVehiculo.Text = dr.Cells("NombreModeloVehiculo").Value.ToString

    End Sub
#End Region

#End Region

#Region "Funciones y Procedimientos Auxiliares"

    ''' <summary>
    ''' Unchecking a filter raises its CheckedChanged handler, which clears and disables its inputs;
    ''' only filters that were checked raise it, since the event fires on a change. The month box is
    ''' unchecked first so the pickers are enabled again before their dates are reset. The bound
    ''' table is emptied, not replaced, so the grid keeps its columns.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()

        'Reinicia Fechas y Filtros
        chkMesCompleto.Checked = False
        dtpDesde.Value = DateTime.Today
        dtpHasta.Value = DateTime.Today.AddHours(23).AddMinutes(59).AddSeconds(59)

        chbPatente.Checked = False
        chbVisitante.Checked = False
        chbPropietario.Checked = False
        chbPorteria.Checked = False
        chbTipoAcceso.Checked = False

        If dgvDetalle.DataSource IsNot Nothing Then
            CType(dgvDetalle.DataSource, DataTable).Rows.Clear()
        End If

    End Sub

    'Carga Grilla con Datos
    Private Sub CargaGrillaDetalle()

        ' Unchecked filters are passed to the query as an empty string or 0.
        Dim ts As New Accesos
        Dim patente As String = String.Empty
        Dim idPorteria As String = String.Empty
        Dim CodigoTipoAcceso As String = String.Empty
        Dim TipoDocVisita As String = String.Empty
        Dim NroDocVisita As Int64 = 0
        Dim CodigoPropietario As Long = 0
        Dim NombreDelPropietario As String = String.Empty

        Try

            If chbPatente.Checked Then
                patente = bscPatente.Text
            End If

            If chbVisitante.Checked Then
                TipoDocVisita = cmbTipoDocVisita.Text
                ' Parsed without removing dashes, so the number text must contain only digits or
                ' the load fails.
                NroDocVisita = Int64.Parse(bscNroDocVisitante.Text)
            End If

            If chbPropietario.Checked Then
                CodigoPropietario = Int64.Parse(bscCodigoPropietario.Text)
                NombreDelPropietario = bscPropietarioNombre.Text
            End If

            If chbPorteria.Checked Then
                ' With a checked gate filter and an empty list, SelectedValue is Nothing and
                ' ToString throws, which ends in the Catch below.
                idPorteria = cmbPorteria.SelectedValue.ToString
            End If

            If chbTipoAcceso.Checked Then
                CodigoTipoAcceso = cmbTipoAcceso.SelectedValue.ToString
            End If

            ' The pickers' values are passed with their times, so the default end of 23:59:59
            ' includes the whole last day.
            Dim dt As DataTable = ts.GetPorRangoFechas(dtpDesde.Value, dtpHasta.Value, patente, idPorteria, CodigoTipoAcceso, TipoDocVisita, NroDocVisita, CodigoPropietario, txtNombrePropietarioLike.Text)
            Dim dtSalida As DataTable
            Dim drSalida As DataRow

            dtSalida = CrearDT()

            ' Each source row is copied into the typed table by parsing its text. FechaEgreso
            ' stays DBNull when the source is empty, while FechaIngreso and CantidadPersonas must
            ' parse or the whole load fails.
            For Each dr As DataRow In dt.Rows

                drSalida = dtSalida.NewRow

                drSalida.Item("PatenteVehiculo") = dr.Item("PatenteVehiculo").ToString
                drSalida.Item("FechaIngreso") = DateTime.Parse(dr.Item("FechaIngreso").ToString)
                If (Not String.IsNullOrEmpty(dr.Item("FechaEgreso").ToString)) Then
                    drSalida.Item("FechaEgreso") = DateTime.Parse(dr.Item("FechaEgreso").ToString)
                End If
                drSalida.Item("NombrePorteriaIngreso") = dr.Item("NombrePorteriaIngreso").ToString
                drSalida.Item("NombreTipoAcceso") = dr.Item("NombreTipoAcceso").ToString
                drSalida.Item("NombreVisitante") = dr.Item("NombreVisitante").ToString
                drSalida.Item("NombreCliente") = dr.Item("NombreCliente").ToString
                drSalida.Item("CantidadPersonas") = Int32.Parse(dr.Item("CantidadPersonas").ToString)
                drSalida.Item("Comentarios") = dr.Item("Comentarios").ToString
                drSalida.Item("NombreMarcaVehiculo") = dr.Item("NombreMarcaVehiculo").ToString
                drSalida.Item("NombreModeloVehiculo") = dr.Item("NombreModeloVehiculo").ToString


                dtSalida.Rows.Add(drSalida)
            Next

            ' This line is never reached when anything above throws. In that case the Catch
            ' below empties the grid.
            dgvDetalle.DataSource = dtSalida

            ' The count is read after binding, so it reflects the new table.
            tssRegistros.Text = dgvDetalle.RowCount.ToString + " Registros"

        Catch ex As Exception
            ' Errors are rethrown, so the Catch in btnConsultar_Click shows them and resets the
            ' record count. The grid is emptied first so rows from an earlier query are not left
            ' shown.
            If dgvDetalle.DataSource IsNot Nothing Then
                CType(dgvDetalle.DataSource, DataTable).Rows.Clear()
            End If
            Throw
        Finally
            ' Runs even when the error is rethrown; btnConsultar_Click restores the cursor again
            ' in its own Finally.
            Cursor = Cursors.Default  'Restuaura el cursor del mouse
        End Try
    End Sub

    ''' <summary>
    ''' Builds the empty typed table that the grid shows and the print copy reads.
    ''' CargaGrillaDetalle fills it by column name, and tsbImprimir_Click reads NombreCliente, so
    ''' renaming a column here means renaming it in both places.
    ''' </summary>
    Private Function CrearDT() As DataTable
        Dim dt As New DataTable

        With dt.Columns
            .Add("PatenteVehiculo", Type.GetType("System.String"))
            .Add("FechaIngreso", Type.GetType("System.DateTime"))
            .Add("FechaEgreso", Type.GetType("System.DateTime"))
            .Add("NombrePorteriaIngreso", Type.GetType("System.String"))
            .Add("NombreTipoAcceso", Type.GetType("System.String"))
            .Add("NombreVisitante", Type.GetType("System.String"))
            .Add("NombreCliente", Type.GetType("System.String"))
            .Add("CantidadPersonas", Type.GetType("System.Int32"))
            .Add("Comentarios", Type.GetType("System.String"))
            .Add("NombreMarcaVehiculo", Type.GetType("System.String"))
            .Add("NombreModeloVehiculo", Type.GetType("System.String"))
        End With

        Return dt
    End Function

#End Region

End Class
End Namespace

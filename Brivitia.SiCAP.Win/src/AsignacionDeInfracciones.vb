' Records an infraction movement. The user picks a vehicle, an owner and optional visitors through
' search controls, adds one or more infractions with quantity and unit price to an Infragistics
' grid, and saves everything through MovimientosInfracciones. Each search control is filled by its
' BuscadorClick handler, which asks a rules class for a table, and its BuscadorSeleccion handler
' copies the chosen row into text boxes and locks the control. The detail grid is backed by a
' DataTable built in InicializarGrilla; InsertarServicio and Leerinfraccion depend on that table's
' column names. Saving validates the form, builds the entity from the form and both grids, inserts
' it, then resets the form through the New button.
Imports Brivitia.SiCAP.Win
Imports Brivitia.Win
Imports Brivitia.Controles
Imports Brivitia.Entidades
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas
Imports Infragistics.Win.UltraWinGrid

Namespace Brivitia.SiCAP.Win
Public Class AsignacionDeInfracciones
    Private _estado As Estados
    ''' <summary>
    ''' Shared helper that prepares search grids and loads the document type combo; it is only
    ''' assigned in OnLoad, so every search handler relies on OnLoad having run first.
    ''' </summary>
    Private _publicos As Publicos

    Private Enum Estados
        Insercion
        Modificacion
    End Enum

    ''' <summary>
    ''' MyBase.OnLoad raises the Load event before this setup, so Load handlers run before _publicos
    ''' exists. The helper is created before the combo is loaded and before any search can use it,
    ''' then the empty detail table is built; a failure is shown as a message and the form still
    ''' opens.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicos = New Publicos
            _publicos.CargaComboTipoDocumento(cmbTipoDocVisita)
            InicializarGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Searches persons by the name-and-surname column using the typed text. The grid layout is
    ''' prepared before Datos is assigned so the results appear with the helper's columns.
    ''' </summary>
    Private Sub bscVisitanteNombre_BuscadorClick() Handles bscVisitanteNombre.BuscadorClick
        Try
            Dim visiReglas As New Reglas.Personas

            _publicos.PreparaGrillaPersonas(bscVisitanteNombre)

            Dim data As New Entidades.Buscar
            data.Columna = Brivitia.SiCAP.Entidades.Persona.Columnas.NOMBRE_APELLIDO.ToString()
            data.Valor = bscVisitanteNombre.Text

            bscVisitanteNombre.Datos = visiReglas.BuscarDT(data)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' A Nothing row means no selection was made, and the visitor fields are left as they are.
    ''' </summary>
    Private Sub bscVisitanteNombre_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscVisitanteNombre.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarVisitante(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Ticking enables and focuses the plate search. Unticking clears the plate text, which matters
    ''' because the visitor search and Leerinfraccion both treat a non-empty plate as "vehicle
    ''' assigned".
    ''' </summary>
    Private Sub chbAsignarPatente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAsignarPatente.CheckedChanged
        bscPatente.Enabled = chbAsignarPatente.Checked
        If Not chbAsignarPatente.Checked Then
            bscPatente.Text = ""
        Else
            bscPatente.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Looks up vehicles by the trimmed plate and unlocks the infraction group as soon as any
    ''' search runs, even before a vehicle is picked.
    ''' </summary>
    Private Sub bscPatente_BuscadorClick() Handles bscPatente.BuscadorClick
        Try
            _publicos.PreparaGrillaVehiculos(bscPatente)
            Dim vehiReglas As New Reglas.Vehiculos
            bscPatente.Datos = vehiReglas.GetPorPatente(bscPatente.Text.Trim)
            grbInfraccion.Enabled = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Owner and visitor data are loaded from the vehicle's last access first; focus then moves to
    ''' the quantity with its text selected so typing overwrites it.
    ''' </summary>
    Private Sub bscPatente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPatente.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosVehiculo(e.FilaDevuelta)
                txtCantidad.Focus()
                txtCantidad.SelectAll()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' All visitor inputs follow the checkbox together. Unchecking resets the document type and
    ''' clears the typed number and name, but rows already added stay in dgvVisitantes, and
    ''' Leerinfraccion's visitor loop still sends them.
    ''' </summary>
    Private Sub chbAsignarVisitante_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAsignarVisitante.CheckedChanged
        bscVisitanteNroDocumento.Enabled = chbAsignarVisitante.Checked
        bscVisitanteNombre.Enabled = chbAsignarVisitante.Checked
        btnInsertarVisitante.Enabled = chbAsignarVisitante.Checked
        btnEliminarVisitante.Enabled = chbAsignarVisitante.Checked
        dgvVisitantes.Enabled = chbAsignarVisitante.Checked
        bscVisitanteNroDocumento.Focus()

        If Not chbAsignarVisitante.Checked Then
            cmbTipoDocVisita.SelectedValue = Publicos.TipoDocumentoPersona
            bscVisitanteNroDocumento.Text = ""
            bscVisitanteNombre.Text = ""
        Else
            bscVisitanteNroDocumento.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Chooses which visitors to offer. With a plate set and a last access whose client id is
    ''' non-zero, the search is narrowed to visitors of that access number. In every other case,
    ''' including an empty plate or no recorded access, all visitors matching the typed document are
    ''' listed. Example: plate "ABC123" whose last access has IdCliente 0 shows the warning, then
    ''' runs the full search.
    ''' </summary>
    Private Sub bscVisitanteNumeroDocumento_BuscadorClick() Handles bscVisitanteNroDocumento.BuscadorClick
        Try
            Dim visiReglas As New Reglas.Personas
            _publicos.PreparaGrillaPersonas(bscVisitanteNroDocumento)

            ' Starts True so that the general search below runs when no plate is set or no access
            ' is found.
            Dim mostrantTodosVisitantes As Boolean = True

            If bscPatente.Text.Length > 0 Then
                Dim accReglas As New Reglas.Accesos
                Dim accesoVehiculo As Entidades.Acceso = accReglas.GetUltimoAccesoVehiculo(bscPatente.Text)

                ' A client id of 0 is taken to mean no access is recorded for this vehicle;
                ' CargarDatosVehiculo uses the same test.
                If accesoVehiculo.IdCliente = 0 Then
                    MessageBox.Show("Atencion: No se registran ingresos del vehiculo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    mostrantTodosVisitantes = False

                    Dim data As New Entidades.Buscar
                    data.Columna = Brivitia.SiCAP.Entidades.Visitante.Columnas.ID_VISITANTE.ToString()
                    data.Valor = bscVisitanteNroDocumento.Text

                    'Aca hay que mostrar solo los visitantes cargados en el ingreso
                    bscVisitanteNroDocumento.Datos = visiReglas.BuscarDT(data, accesoVehiculo.NumeroAcceso)
                End If
            End If


            If mostrantTodosVisitantes Then
                Dim data As New Entidades.Buscar
                data.Columna = Brivitia.SiCAP.Entidades.Visitante.Columnas.ID_VISITANTE.ToString()
                data.Valor = bscVisitanteNroDocumento.Text
                'Aca se muestran todos los visitantes
                bscVisitanteNroDocumento.Datos = visiReglas.BuscarDT(data)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscVisitanteNumeroDocumento_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscVisitanteNroDocumento.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarVisitante(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the whole form. GrabarComprobante also reaches this handler through PerformClick
    ''' after a successful save.
    ''' </summary>
    Private Sub tsbNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbNuevo.Click
        Try
            RefrescarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' An empty quantity defaults to 1.00. A unit price of just "-" becomes 0.00 so that
    ''' Decimal.Parse in CalcularImporteTotal can read it, but that check only runs when the
    ''' quantity is not empty. Non-numeric text makes the parse throw; the error is shown and the
    ''' total is left unchanged.
    ''' </summary>
    Private Sub txtCantidad_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantidad.LostFocus
        Try
            If txtCantidad.Text.Trim.Length = 0 Then
                txtCantidad.Text = "1.00"
            Else
                If txtImporteUnitario.Text = "-" Then
                    txtImporteUnitario.Text = "0.00"
                End If
            End If

            CalcularImporteTotal()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' When a row is selected, the active row is deleted without a confirmation prompt
    ''' (Delete(False)). Because InitializeLayout sets single-row selection and makes a cell click
    ''' select its row, the active and selected rows normally match. Save is disabled once the grid
    ''' is empty.
    ''' </summary>
    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEliminar.Click
        If ugDetalle.Selected.Rows.Count > 0 Then
            ugDetalle.Rows(ugDetalle.ActiveRow.Index).Delete(False)
        End If
        If ugDetalle.Rows.Count = 0 Then
            tsbGrabar.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Restricts the grid to one selected row at a time and makes a cell click select the whole
    ''' row, which btnEliminar_Click depends on.
    ''' </summary>
    Private Sub ugDetalle_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        ugDetalle.DisplayLayout.Override.SelectTypeRow = SelectType.Single
        ugDetalle.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
    End Sub

    Private Sub tbsSalir_Click(ByVal sender As System.Object, ByVal [e] As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub btnLimpiarInfraccion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpiarInfraccion.Click
        LimpiarCamposInfracciones()
        bscCodigoInfraccion.Focus()
    End Sub

    Private Sub btnInsertar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertar.Click
        Try
            ' At least one infraction search must hold a returned row. LimpiarCamposInfracciones
            ' sets both FilaDevuelta to Nothing after each insert, so the same infraction cannot
            ' be added again without a new selection. Or evaluates both operands here; neither has
            ' side effects.
            If bscNombreInfraccion.FilaDevuelta IsNot Nothing Or bscCodigoInfraccion.FilaDevuelta IsNot Nothing Then
                InsertarServicio()
                bscCodigoInfraccion.Focus()
                tsbGrabar.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Owner search by name, using the general client rules and the general Buscar entity rather
    ''' than the SiCAP one.
    ''' </summary>
    Private Sub bscNombre_BuscadorClick() Handles bscNombre.BuscadorClick
        Try
            Dim clieReglas As New Brivitia.Reglas.Clientes
            _publicos.PreparaGrillaPropietarios(bscNombre)
            Dim data As New Brivitia.Entidades.Buscar
            data.Columna = Brivitia.Entidades.Cliente.Columnas.NomYApe.ToString()
            data.Valor = bscNombre.Text
            bscNombre.Datos = clieReglas.Buscar(data)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombre_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombre.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarPropietario(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Searches by infraction code, offering only the infractions that BuscarActivosDT returns.
    ''' Both infraction search controls send their selection to CargarInfraccion.
    ''' </summary>
    Private Sub bscCodigoInfraccion_BuscadorClick() Handles bscCodigoInfraccion.BuscadorClick
        Try
            Dim repInfracciones As New Reglas.Infracciones
            _publicos.PreparaGrillaInfracciones(bscCodigoInfraccion)
            Dim data As New Brivitia.SiCAP.Entidades.Buscar
            data.Columna = Brivitia.SiCAP.Entidades.Infraccion.Columnas.IdInfraccion.ToString()
            data.Valor = bscCodigoInfraccion.Text
            bscCodigoInfraccion.Datos = repInfracciones.BuscarActivosDT(data)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoInfraccion_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoInfraccion.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarInfraccion(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreInfraccion_BuscadorClick() Handles bscNombreInfraccion.BuscadorClick
        Try
            Dim repInfraccion As New Reglas.Infracciones
            _publicos.PreparaGrillaInfracciones(bscNombreInfraccion)
            Dim data As New Brivitia.SiCAP.Entidades.Buscar
            data.Columna = Brivitia.SiCAP.Entidades.Infraccion.Columnas.NombreInfraccion.ToString()
            data.Valor = bscNombreInfraccion.Text
            bscNombreInfraccion.Datos = repInfraccion.BuscarActivosDT(data)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreInfraccion_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreInfraccion.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarInfraccion(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the owner-code control: it searches clients by IdCliente using the typed text.
    ''' </summary>
    Private Sub bscNumeroDocumento_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Try
            Dim clieReglas As New Brivitia.Reglas.Clientes
            _publicos.PreparaGrillaPropietarios(bscCodigoCliente)
            Dim data As New Brivitia.Entidades.Buscar
            data.Columna = Brivitia.Entidades.Cliente.Columnas.IdCliente.ToString()
            data.Valor = bscCodigoCliente.Text
            bscCodigoCliente.Datos = clieReglas.Buscar(data)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNumeroDocumento_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarPropietario(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' F4 saves through the toolbar handler, so the wait cursor and error message apply the same
    ''' way. Whether keys typed in child controls reach this form-level event depends on the form's
    ''' KeyPreview setting.
    ''' </summary>
    Private Sub AsignacionDeInfracciones_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            tsbGrabar_Click(tsbGrabar, New System.EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus forward as Tab would.
    ''' </summary>
    Private Sub dtpFecha_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFecha.KeyDown
        PresionarTab(e)
    End Sub


    ''' <summary>
    ''' Copies the plate and locks its search. If the row has no last-entry date, or the last access
    ''' has client id 0, a warning is shown, the visitor fields are cleared and the owner controls
    ''' are re-enabled for manual entry. Otherwise the owner comes from the last access and is
    ''' locked. If that access has visitors, the first visitor's document is prefilled and
    ''' PresionarBoton is called on the control; that visitor is not added to dgvVisitantes until
    ''' btnInsertarVisitante is used.
    ''' </summary>
    Private Sub CargarDatosVehiculo(ByVal dr As DataGridViewRow)

        bscPatente.Text = dr.Cells("PatenteVehiculo").Value.ToString()
        bscPatente.Enabled = False

        If dr.Cells("FechaUltimoIngreso").Value IsNot DBNull.Value Then
            Dim accReglas As New Reglas.Accesos
            Dim accesoVehiculo As Entidades.Acceso = accReglas.GetUltimoAccesoVehiculo(bscPatente.Text)

            If accesoVehiculo.IdCliente = 0 Then
                MessageBox.Show("Atencion: No se registran ingresos del vehiculo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                clearVisitante()
                clearPropietario()
                Exit Sub
            End If

            'Propietario
            bscCodigoCliente.Text = accesoVehiculo.IdCliente.ToString()
            bscNombre.Text = accesoVehiculo.NombreCliente

            bscCodigoCliente.Enabled = False
            bscNombre.Enabled = False

            If accesoVehiculo.Visitantes.Count > 0 Then
                ' Checking the box first matters: its CheckedChanged handler enables the visitor
                ' inputs, and the lines below then disable them. In the reverse order the handler
                ' would re-enable them.
                chbAsignarVisitante.Checked = True

                'Visitante
                cmbTipoDocVisita.SelectedValue = accesoVehiculo.Visitantes(0).TipoDocumento
                bscVisitanteNroDocumento.Text = accesoVehiculo.Visitantes(0).NroDocVisitante.ToString()
                bscVisitanteNroDocumento.PresionarBoton()

                cmbTipoDocVisita.Enabled = False
                bscVisitanteNroDocumento.Enabled = False
                bscVisitanteNombre.Enabled = False

            Else
                MessageBox.Show("Atencion: No hay visitantes registrados en el ultimo ingreso del vehiculo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                clearVisitante()
            End If


        Else
            MessageBox.Show("Atencion: No se registran ingresos del vehiculo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            'Limpiar controles visitante
            clearVisitante()

            'Propietario
            clearPropietario()

        End If

    End Sub

    ''' <summary>
    ''' Unchecking raises chbAsignarVisitante_CheckedChanged only if the box was checked. The
    ''' explicit resets below also cover the case where it was already unchecked and no event fires.
    ''' </summary>
    Private Sub clearVisitante()
        chbAsignarVisitante.Checked = False
        cmbTipoDocVisita.SelectedValue = Publicos.TipoDocumentoPersona
        bscVisitanteNroDocumento.Text = ""
        bscVisitanteNombre.Text = ""
    End Sub

    ''' <summary>
    ''' Clears the owner and re-enables both owner searches so the user can choose one by hand.
    ''' </summary>
    Private Sub clearPropietario()
        bscCodigoCliente.Text = ""
        bscNombre.Text = ""

        bscCodigoCliente.Enabled = True
        bscNombre.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads the CodigoCliente and NombreCliente cells of the client search row, locks both owner
    ''' searches and unlocks the infraction group.
    ''' </summary>
    Private Sub CargarPropietario(ByVal dr As DataGridViewRow)
        bscCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString
        bscNombre.Text = dr.Cells("NombreCliente").Value.ToString
        bscCodigoCliente.Enabled = False
        bscNombre.Enabled = False

        grbInfraccion.Enabled = True
    End Sub

    ''' <summary>
    ''' Quantity starts at 1.00, so the total is set equal to the unit price without calling
    ''' CalcularImporteTotal. Example: Precio 150.00 gives a total of "150.00". InsertarServicio
    ''' later parses these texts, so the Precio text must be a decimal the current culture can read.
    ''' </summary>
    Private Sub CargarInfraccion(ByVal dr As DataGridViewRow)
        bscCodigoInfraccion.Text = dr.Cells("IdInfraccion").Value.ToString
        bscNombreInfraccion.Text = dr.Cells("NombreInfraccion").Value.ToString
        txtCantidad.Text = "1.00"
        txtImporteUnitario.Text = dr.Cells("Precio").Value.ToString
        txtTotalInfraccion.Text = txtImporteUnitario.Text

        txtTipoInfraccion.Text = dr.Cells("NombreTipoInfraccion").Value.ToString()

        bscCodigoInfraccion.Enabled = False
        bscNombreInfraccion.Enabled = False
    End Sub

    ''' <summary>
    ''' Clearing FilaDevuelta is what makes btnInsertar_Click ignore clicks until a new infraction
    ''' is selected. Quantity resets to 0.00 here, while CargarInfraccion sets it to 1.00 on
    ''' selection.
    ''' </summary>
    Private Sub LimpiarCamposInfracciones()
        bscCodigoInfraccion.Enabled = True
        bscCodigoInfraccion.Text = ""
        bscCodigoInfraccion.FilaDevuelta = Nothing
        bscNombreInfraccion.Enabled = True
        bscNombreInfraccion.Text = ""
        bscNombreInfraccion.FilaDevuelta = Nothing
        txtImporteUnitario.Text = "0.00"
        txtCantidad.Text = "0.00"
        txtTotalInfraccion.Text = "0.00"
        txtTipoInfraccion.Text = ""
    End Sub

    ''' <summary>
    ''' Builds the table if the grid has none, then copies the entry fields into a new row.
    ''' Integer.Parse and Decimal.Parse throw on bad text; btnInsertar_Click catches the error, and
    ''' the row is not added. The total is copied from txtTotalInfraccion and not recomputed, so it
    ''' reflects the last CalcularImporteTotal or CargarInfraccion. Example: unit 150.00 and
    ''' quantity 2.00 after LostFocus give 300.00. Observacion is left as DBNull.
    ''' </summary>
    Private Sub InsertarServicio()
        If ugDetalle.DataSource Is Nothing Then
            InicializarGrilla()
        End If
        Dim dr As DataRow = CType(ugDetalle.DataSource, DataTable).NewRow()

        dr("IdInfraccion") = Integer.Parse(bscCodigoInfraccion.Text)
        dr("NombreInfraccion") = bscNombreInfraccion.Text
        dr("NombreTipoInfraccion") = txtTipoInfraccion.Text
        dr("ImporteUnitario") = Decimal.Parse(txtImporteUnitario.Text.Trim)
        dr("Cantidad") = Decimal.Parse(txtCantidad.Text.Trim)
        dr("ImporteTotal") = Decimal.Parse(txtTotalInfraccion.Text.Trim)

        CType(ugDetalle.DataSource, DataTable).Rows.Add(dr)
        LimpiarCamposInfracciones()
        bscCodigoInfraccion.Focus()
        tsbGrabar.Enabled = True
    End Sub

    ''' <summary>
    ''' Creates a new DataTable whose seven column names are the keys that InsertarServicio and
    ''' Leerinfraccion use. Binding it creates the band 0 columns, which are then captioned, aligned
    ''' and sized. The method also fetches the next movement number into txtNumero.
    ''' </summary>
    Private Sub InicializarGrilla()

        Dim nuevoDt As New DataTable
        With nuevoDt
            .Columns.Add("IdInfraccion", GetType(Integer))
            .Columns.Add("NombreInfraccion", GetType(String))
            .Columns.Add("NombreTipoInfraccion", GetType(String))
            .Columns.Add("ImporteUnitario", GetType(Decimal))
            .Columns.Add("Cantidad", GetType(Decimal))
            .Columns.Add("ImporteTotal", GetType(Decimal))
            .Columns.Add("Observacion", GetType(String))
        End With

        ugDetalle.DataSource = nuevoDt
        ugDetalle.DisplayLayout.Bands(0).Columns("IdInfraccion").Header.Caption = "Código"
        ugDetalle.DisplayLayout.Bands(0).Columns("IdInfraccion").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ugDetalle.DisplayLayout.Bands(0).Columns("IdInfraccion").Width = 80

        ugDetalle.DisplayLayout.Bands(0).Columns("NombreInfraccion").Header.Caption = "Infraccion"
        ugDetalle.DisplayLayout.Bands(0).Columns("NombreInfraccion").Width = 200

        ugDetalle.DisplayLayout.Bands(0).Columns("NombreTipoInfraccion").Header.Caption = "Tipo"
        ugDetalle.DisplayLayout.Bands(0).Columns("NombreTipoInfraccion").Width = 200

        ugDetalle.DisplayLayout.Bands(0).Columns("ImporteUnitario").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ugDetalle.DisplayLayout.Bands(0).Columns("ImporteUnitario").Width = 80
        ugDetalle.DisplayLayout.Bands(0).Columns("Cantidad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ugDetalle.DisplayLayout.Bands(0).Columns("Cantidad").Width = 80
        ugDetalle.DisplayLayout.Bands(0).Columns("ImporteTotal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ugDetalle.DisplayLayout.Bands(0).Columns("ImporteTotal").Width = 80
        ugDetalle.DisplayLayout.Bands(0).Columns("Observacion").Width = 80

        ' The Count check keeps a later call from adding a second summary to the band.
        If ugDetalle.DisplayLayout.Bands(0).Summaries.Count = 0 Then
            Dim Column As UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteTotal")
            ' The summary key "ImporteTotal" is the one Leerinfraccion reads through SummaryValues
            ' to get the movement total, so the two must match. {0:c} formats the footer as
            ' currency in the current culture.
            Dim summary As Infragistics.Win.UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteTotal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Column)
            summary.DisplayFormat = "{0:c}"
            summary.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
        End If

        Dim infReglas As New MovimientosInfracciones
        txtNumero.Text = infReglas.GetProximoCodigoMovimientoInfraccion.ToString()

    End Sub

    ''' <summary>
    ''' Runs the checks in order, stops at the first failure and focuses the offending control. The
    ''' number must be accepted by ValidarCodigoMovimientoInfraccion (False shows the "already
    ''' exists" message), the location must not be blank, visitor rows must exist when the visitor
    ''' box is ticked, and at least one infraction row must exist. A non-numeric txtNumero makes
    ''' Integer.Parse throw, and tsbGrabar_Click shows that error.
    ''' </summary>
    Private Function ValidarComprobante() As Boolean
        Dim infraReglas As New MovimientosInfracciones
        If Not infraReglas.ValidarCodigoMovimientoInfraccion(Integer.Parse(txtNumero.Text.ToString)) Then
            MessageBox.Show("El numero de infraccion seleccionado ya existe. Debe elegir otro.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtNumero.Focus()
            Return False
        ElseIf txtUbicacion.Text.Trim.Length = 0 Then
            MessageBox.Show("Debe Informar la Ubicación.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtUbicacion.Focus()
            Return False
        ElseIf chbAsignarVisitante.Checked And dgvVisitantes.Rows.Count = 0 Then
            MessageBox.Show("Selecciono la asignacion de un Visitante. Debe agregar un Visitante antes de guardar.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            bscVisitanteNroDocumento.Focus()
            Return False
        ElseIf ugDetalle.Rows.Count = 0 Then 'Si no hay Infracciones -> Error
            MessageBox.Show("Debe cargar como minimo una Infracción.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            bscCodigoInfraccion.Focus()
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' "N2" gives two decimals with group separators. Example: 1250.5 × 2 gives "2,501.00" where
    ''' the comma is the group separator. Decimal.Parse reads that text back because its default
    ''' style allows thousands separators.
    ''' </summary>
    Private Sub CalcularImporteTotal()
        txtTotalInfraccion.Text = (Decimal.Parse(txtImporteUnitario.Text) * Decimal.Parse(txtCantidad.Text)).ToString("N2")
    End Sub

    ''' <summary>
    ''' Recomputes the total when the price field loses focus; parse errors are shown and the total
    ''' keeps its previous text.
    ''' </summary>
    Private Sub txtImporteUnitario_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtImporteUnitario.LostFocus
        Try
            CalcularImporteTotal()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' ProcessTabKey(True) moves focus to the next control in tab order.
    ''' </summary>
    Private Sub PresionarTab(ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then ProcessTabKey(True)
    End Sub

    Private Sub txtCantidad_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCantidad.KeyDown
        PresionarTab(e)
    End Sub

    Private Sub txtImporteUnitario_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtImporteUnitario.KeyDown
        PresionarTab(e)
    End Sub

    ''' <summary>
    ''' The cursor is restored on both the success and the failure path, so a failed save does not
    ''' leave the wait cursor showing.
    ''' </summary>
    Private Sub tsbGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGrabar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            GrabarComprobante()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Exceptions from Insertar propagate to tsbGrabar_Click, which skips the success message and
    ''' the reset, so the entered data stays on screen. After success, clicking New clears the form
    ''' and fetches a fresh number.
    ''' </summary>
    Private Sub GrabarComprobante()
        If ValidarComprobante() Then
            Dim infraccion As MovimientoInfraccion
            infraccion = Leerinfraccion()
            Dim infReglas As New MovimientosInfracciones
            infReglas.Insertar(infraccion)

            MessageBox.Show("Los datos han sido Grabados!!", Me.Name, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            tsbNuevo.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' The client id is parsed as Integer and then widened to Long, so a code outside the Integer
    ''' range throws. When the box is ticked, the header's visitor fields come from the first row of
    ''' dgvVisitantes; otherwise they are set to Nothing and -1. An empty plate is stored as
    ''' Nothing.
    ''' </summary>
    Private Function Leerinfraccion() As MovimientoInfraccion
        Dim movimiento As New Entidades.MovimientoInfraccion

        movimiento.IdMovimientoInfraccion = Integer.Parse(txtNumero.Text)
        movimiento.Fecha = dtpFecha.Value
        movimiento.idCliente = CLng(Integer.Parse(bscCodigoCliente.Text))
        ' The summary value is converted to text and parsed back, which depends on the current
        ' culture reading its own decimal format.
        movimiento.ImporteTotal = Decimal.Parse(ugDetalle.Rows.SummaryValues("ImporteTotal").Value.ToString)

        If chbAsignarVisitante.Checked And dgvVisitantes.Rows.Count > 0 Then
            movimiento.TipoDocVisitante = dgvVisitantes.Rows(0).Cells("colTipoDoc").Value.ToString
            movimiento.NroDocVisitante = CInt(dgvVisitantes.Rows(0).Cells("colNroDoc").Value.ToString)
        Else
            movimiento.TipoDocVisitante = Nothing
            movimiento.NroDocVisitante = -1
        End If

        If bscPatente.Text.Length > 0 Then
            movimiento.PatenteVehiculo = bscPatente.Text
        Else
            movimiento.PatenteVehiculo = Nothing
        End If

        movimiento.Ubicacion = txtUbicacion.Text
        movimiento.Observacion = txtObservacion.Text

        ' Each detail row becomes a detail entity. The full infraction is reloaded by its code
        ' with one rules call per row, while quantity and amounts are taken from the grid cells.
        Dim rowEnumerator As Infragistics.Win.UltraWinGrid.RowEnumerator = ugDetalle.Rows.GetEnumerator()
        Dim currentRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        While (rowEnumerator.MoveNext())
            currentRow = rowEnumerator.Current

            Dim detalle As New Entidades.MovimientoInfraccionDetalle
            detalle.Infraccion = New Reglas.Infracciones().GetUno(Integer.Parse(currentRow.Cells("idinfraccion").Value.ToString))
            detalle.Cantidad = Decimal.Parse(currentRow.Cells("Cantidad").Value.ToString)
            detalle.ImporteUnitario = Decimal.Parse(currentRow.Cells("ImporteUnitario").Value.ToString)
            detalle.ImporteTotal = Decimal.Parse(currentRow.Cells("ImporteTotal").Value.ToString)

            movimiento.MovimientosInfraccionesDetalles.Add(detalle)
        End While

        ' Every visitor row is added to the movement's visitor list, whatever the state of the
        ' checkbox.
        For Each dgvRow As DataGridViewRow In dgvVisitantes.Rows
            Dim visiIng As New Entidades.MovimientoInfraccionVisitante
            visiIng.TipoDocVisitante = dgvRow.Cells("colTipoDoc").Value.ToString
            visiIng.NroDocVisitante = Integer.Parse(dgvRow.Cells("colNroDoc").Value.ToString)

            movimiento.MovimientosInfraccionesVisitantes.Add(visiIng)
        Next

        Return movimiento
    End Function

    ''' <summary>
    ''' Reads the NroDocPersona, NombrePersona and TipoDocPersona cells, then locks the two visitor
    ''' searches. The visitor reaches dgvVisitantes only through btnInsertarVisitante.
    ''' </summary>
    Private Sub CargarVisitante(ByVal dr As DataGridViewRow)
        bscVisitanteNroDocumento.Text = dr.Cells("NroDocPersona").Value.ToString
        bscVisitanteNombre.Text = dr.Cells("NombrePersona").Value.ToString
        cmbTipoDocVisita.SelectedValue = dr.Cells("TipoDocPersona").Value.ToString
        bscVisitanteNroDocumento.Enabled = False
        bscVisitanteNombre.Enabled = False
    End Sub

    ''' <summary>
    ''' Fills the infraction entry fields from a row that has IdServicioEmbarcacion,
    ''' NombreServicioEmbarcacion and ImporteUnitario cells. It trims the code and defaults the
    ''' quantity to 1.00, and unlike CargarInfraccion it sets no total and no type.
    ''' </summary>
    Private Sub CargarServicio(ByVal dr As DataGridViewRow)
        bscCodigoInfraccion.Text = dr.Cells("IdServicioEmbarcacion").Value.ToString.Trim
        bscCodigoInfraccion.Enabled = False
        bscNombreInfraccion.Text = dr.Cells("NombreServicioEmbarcacion").Value.ToString
        bscNombreInfraccion.Enabled = False
        txtCantidad.Text = "1.00"
        txtImporteUnitario.Text = dr.Cells("ImporteUnitario").Value.ToString
    End Sub

    ''' <summary>
    ''' Clears the rows of the existing table instead of rebinding, so the grid layout and the
    ''' summary built in InicializarGrilla stay in place. Unchecking the plate box clears the plate
    ''' through its handler if it was checked. A fresh movement number is fetched, and focus returns
    ''' to the owner code.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        dtpFecha.Value = DateTime.Now
        bscCodigoCliente.Text = ""
        bscCodigoCliente.Enabled = True
        bscNombre.Text = ""
        bscNombre.Enabled = True
        LimpiarCamposInfracciones()

        If ugDetalle.DataSource IsNot Nothing Then
            CType(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

        tsbGrabar.Enabled = False
        grbInfraccion.Enabled = False
        chbAsignarPatente.Checked = False
        txtUbicacion.Text = ""
        txtObservacion.Text = ""

        chbAsignarVisitante.Checked = False
        cmbTipoDocVisita.SelectedValue = Publicos.TipoDocumentoPersona
        cmbTipoDocVisita.Enabled = False
        bscVisitanteNroDocumento.Text = ""
        bscVisitanteNroDocumento.Enabled = False
        bscVisitanteNombre.Text = ""
        bscVisitanteNombre.Enabled = False

        Dim infReglas As New MovimientosInfracciones
        txtNumero.Text = infReglas.GetProximoCodigoMovimientoInfraccion.ToString()

        dgvVisitantes.Rows.Clear()
        bscCodigoCliente.Focus()

    End Sub

    ''' <summary>
    ''' Errors from removing the row are shown as a message box.
    ''' </summary>
    Private Sub btnEliminarVisitante_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEliminarVisitante.Click
        Try
            EliminarVisitanteDeGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnInsertarVisitante_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnInsertarVisitante.Click
        Try
            CargarVisitanteAGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Removes only the first selected visitor row and does nothing when none is selected.
    ''' </summary>
    Private Sub EliminarVisitanteDeGrilla()
        If dgvVisitantes.SelectedRows.Count > 0 Then
            dgvVisitantes.Rows.Remove(dgvVisitantes.SelectedRows(0))
        End If
    End Sub

    ''' <summary>
    ''' Both number and name must be present. Long.Parse throws on a non-numeric number, and
    ''' btnInsertarVisitante_Click shows that error. Duplicates are detected by document number
    ''' alone. The grid cells are filled from the record reloaded by type and number (visitanteBd),
    ''' not from the typed fields. Afterwards the combo is set to "DNI" and the inputs are cleared
    ''' and unlocked for the next visitor.
    ''' </summary>
    Private Sub CargarVisitanteAGrilla()
        If Not (String.IsNullOrEmpty(bscVisitanteNroDocumento.Text) Or String.IsNullOrEmpty(bscVisitanteNombre.Text)) Then
            Dim visitante As New Entidades.Visitante
            visitante.TipoDocVisitante.TipoDocumento = cmbTipoDocVisita.Text
            visitante.NroDocVisitante = Long.Parse(bscVisitanteNroDocumento.Text)
            visitante.NombreVisitante = bscVisitanteNombre.Text

            If ExisteVisitante(visitante) Then
                MessageBox.Show("El Visitante ya fue ingresado.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscVisitanteNroDocumento.Text = String.Empty
                bscVisitanteNombre.Text = String.Empty
                bscVisitanteNroDocumento.Enabled = True
                bscVisitanteNombre.Enabled = True
                bscVisitanteNroDocumento.Focus()
                Exit Sub
            End If

            Dim visiReglas As New Reglas.Visitantes
            Dim visitanteBd As Entidades.Visitante = visiReglas.GetUno(cmbTipoDocVisita.Text, Long.Parse(bscVisitanteNroDocumento.Text))
            visitante.Celular = visitanteBd.Celular
            visitante.Telefono = visitanteBd.Telefono

            Dim filaAgregada As Integer = dgvVisitantes.Rows.Add()
            Dim row As DataGridViewRow = dgvVisitantes.Rows(filaAgregada)
            row.Cells("colTipoDoc").Value = visitanteBd.TipoDocumento
            row.Cells("colNroDoc").Value = visitanteBd.NroDocVisitante
            row.Cells("colNombre").Value = visitanteBd.NombreVisitante
            row.Cells("colCelular").Value = visitanteBd.Celular
            row.Cells("colTelefono").Value = visitanteBd.Telefono

            cmbTipoDocVisita.SelectedItem = "DNI"
            bscVisitanteNroDocumento.Text = String.Empty
            bscVisitanteNombre.Text = String.Empty
            bscVisitanteNroDocumento.Enabled = True
            bscVisitanteNombre.Enabled = True
            cmbTipoDocVisita.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Scans the rows in order and compares each colNroDoc, parsed as Long, with the given number;
    ''' the document type is not compared, so the same number under another type counts as present.
    ''' An empty grid returns False.
    ''' </summary>
    Private Function ExisteVisitante(ByVal visi As Entidades.Visitante) As Boolean
        For Each dgvRow As DataGridViewRow In dgvVisitantes.Rows
            If Long.Parse(dgvRow.Cells("colNroDoc").Value.ToString()) = visi.NroDocVisitante Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Runs when MyBase.OnLoad raises Load, before the setup in OnLoad; its body is empty.
    ''' </summary>
    Private Sub AsignacionDeInfracciones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
End Namespace

' Drives a detail window that records a person's or vehicle's entry through a gate and, for an
' existing record, registers the exit. OnLoad creates the shared helpers (_publicos,
' _PublicosBrivitia), fills the combos, binds _entidad to the controls and then sets up the form
' for a new entry or for an exit. The search boxes (Buscador controls) each use a click handler
' that fills their Datos from a rules class and a selection handler that passes the chosen row to
' the form's CargarDatos helpers. The access type chosen in cmbTipoAcceso enables or disables the
' authorizer, interviewer and cargo groups, and ValidarDetalle checks those groups only when they
' are enabled. The exit is written by tsbRegistrarSalida through IngresosEgresos.IndicarSalida.
Imports Brivitia.SiCAP.Entidades
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports Brivitia.SiCAP.Reglas

Namespace Brivitia.SiCAP.Win
Partial Public Class ControlAccesosPersonasDetalle
    Inherits BaseDetalle

    ''' <summary>
    ''' Setup order matters: the helpers must exist before any search handler runs, because every
    ''' BuscadorClick handler calls their PreparaGrilla methods. The bind sources are registered
    ''' before BindearControles is called. StateForm then decides whether the window records a new
    ''' entry or only an exit.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            ' Both helpers are kept in fields because the search handlers further down reuse them.
            _publicos = New Publicos
            _PublicosBrivitia = New Brivitia.Win.Publicos


            ' The four document-type combos are filled from the same list. Their values are set by
            ' hand below, not through the bind sources.
            _publicos.CargaComboPorterias(cmbPorteria)
            _publicos.CargaComboTiposAccesos(cmbTipoAcceso)
            _publicos.CargaComboTipoDocumento(cmbTipoDocPropietario)
            _publicos.CargaComboTipoDocumento(cmbTipoDocPersona)
            _publicos.CargaComboTipoDocumento(cmbTipoDocEntrevistante)
            _publicos.CargaComboTipoDocumento(cmbTipoDocAutorizante)

            '' ATENCION!!!
            '' Los sources de combos se cargan para el bindeo declarativo automatico de controles.
            '' NO CARGAR SOURCES PARA COMBOS QUE SIRVEN PARA ASIGNAR VALORES MANUALMENTE, COMO LOS
            '' DE TIPO DOCUMENTO
            _liSources.Add("PorteriaIngreso", _entidad.PorteriaIngreso)
            ' Each key is a property path on _entidad, paired with the object that the matching
            ' bound control should show.
            _liSources.Add("TipoAcceso", _entidad.TipoAcceso)
            _liSources.Add("Autorizante.TipoDocPersona", _entidad.Autorizante.TipoDocPersona)
            _liSources.Add("Autorizante", _entidad.Autorizante)
            _liSources.Add("Entrevistante.TipoDocPersona", _entidad.Entrevistante.TipoDocPersona)
            _liSources.Add("Entrevistante", _entidad.Entrevistante)



            ' Binding happens only after every source has been added, so the bound controls can
            ' find the lists that back them.
            Me.BindearControles(_entidad, _liSources)


            ' New entry: entry time, area and current user are stamped on the entity. The three
            ' document-type combos get the default type, and the gate defaults to the one linked
            ' to this computer's name. If that lookup fails, the outer catch reports it.
            If StateForm = StateForm.Insertar Then
                btnAceptar.Enabled = True
                tsbRegistrarSalida.Visible = False
                _entidad.FechaIngreso = DateTime.Now
                _entidad.IdAreaComun = "CASA"
                _entidad.IdUsuario = Brivitia.Entidades.Usuario.Actual.Nombre
                ' These combos have no bind source, so they are set by their Text property.
                cmbTipoDocPropietario.Text = Publicos.TipoDocumentoPersona
                cmbTipoDocAutorizante.Text = Publicos.TipoDocumentoPersona
                cmbTipoDocEntrevistante.Text = Publicos.TipoDocumentoPersona
                Dim pc As Brivitia.SiCAP.Reglas.PCs = New Brivitia.SiCAP.Reglas.PCs
                cmbPorteria.SelectedValue = pc.GetUna(My.Computer.Name).Porteria.IdPorteria
            Else
                ' Existing record: the window is used only to register the exit. Accept and the
                ' entry, new-vehicle and new-visitor tools are turned off or hidden.
                btnAceptar.Enabled = False
                tsbRegistrarSalida.Enabled = True
                tsbGrabarEntrada.Visible = False
                tsbNuevoVehiculo.Visible = False
                tsbNuevoVisitante.Visible = False
                ToolStripSeparator1.Visible = False

                ' Presses the person-number search button from code, then resets that box to "0"
                ' and clears the name box so the person search fields start empty.
                Me.bscNroDocPersona.PresionarBoton()
                Me.bscNroDocPersona.Text = "0"
                Me.bscPersonaNombre.Text = ""
                ' A non-empty plate means the entry was made by vehicle. The insurance colour and
                ' the exit check for that plate are applied, and "walking" is cleared. An empty
                ' plate marks the person as walking, which exempts the plate check in
                ' ValidarDetalle and the plate copy in tsbRegistrarSalida.
                If bscPatente.Text <> "" Then
                    ColorSeguro(dtpFechaVencimientoSeguro.Value)
                    Me.ValidarSalidaVehiculo(bscPatente.Text)
                    chbCaminando.Checked = False
                Else
                    chbCaminando.Checked = True
                End If
                ' The owner is rebuilt from IdCliente, loading the client without attachments. Its
                ' document type and number fill the owner search, and pressing its button runs
                ' bscNroDocPropietario_BuscadorClick with those values.
                If _entidad.IdCliente > 0 Then
                    Dim c As Brivitia.Entidades.Cliente = New Brivitia.Reglas.Clientes().GetUno(_entidad.IdCliente, False, Brivitia.Entidades.ModoCargaAdjunto.NoCargar)
                    cmbTipoDocPropietario.Text = c.TipoDocCliente.ToString
                    bscCodigoPropietario.Text = c.NroDocCliente.ToString
                    bscCodigoPropietario.PresionarBoton()
                End If
                ' The authorizer's document type is copied into the combo only when the stored
                ' value is non-empty. Otherwise the combo keeps whatever it already shows.
                If Not String.IsNullOrEmpty(_entidad.Autorizante.TipoDocPersona.TipoDocumento) Then
                    cmbTipoDocAutorizante.Text = _entidad.Autorizante.TipoDocPersona.TipoDocumento
                End If

                ' ToArray gives the grid its own array, so later changes to _entidad.Personas do
                ' not appear in it. The insert and delete buttons are then disabled, so the
                ' visitor list cannot be edited on an exit.
                dgvVisitantes.DataSource = _entidad.Personas.ToArray


                Me.btnInsertarVisitante.Enabled = False
                Me.btnEliminarVisitante.Enabled = False

            End If


        Catch ex As Exception
            ' Any load error is shown as a message, and the form stays open with whatever setup
            ' finished before the failure.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Supplies the rules object that the base detail form uses for this entity.
    ''' </summary>
    Protected Overrides Function GetReglas() As Reglas.Base
        Return New Brivitia.SiCAP.Reglas.IngresosEgresos
    End Function

    ''' <summary>
    ''' Returns the message for the first failing check, or an empty string when all checks pass.
    ''' Each failure moves focus to the control to fix, so the order of the branches decides which
    ''' single message the user sees.
    ''' </summary>
    Protected Overrides Function ValidarDetalle() As String
        Dim sMensaje As String = ""
        Dim lNroRemito As Long
        Dim dKilos As Decimal

        If cmbPorteria.SelectedIndex = -1 Then
            cmbPorteria.Focus()
            Return "Debe elegir una Porteria."
        ElseIf dgvVisitantes.Rows.Count = 0 Then
            bscPersonaNombre.Focus()
            Return "Debe elegir al menos una Persona."
        ElseIf Not bscPatente.Selecciono And Not chbCaminando.Checked Then
            bscPatente.Focus()
            Return "Debe ingresar una Patente."
        ElseIf Not bscCodigoPropietario.Selecciono AndAlso Not bscPropietarioNombre.Selecciono Then
            bscPropietarioNombre.Focus()
            Return "Debe elegir el Propietario."
        ElseIf grbEntrevistado.Enabled AndAlso (cmbTipoDocEntrevistante.SelectedIndex = -1 Or Not (bscNroDocEntrevistante.Selecciono Or bscNombreEntrevistante.Selecciono)) Then
            bscNroDocEntrevistante.Focus()
            Return "Debe ingresar un Entrevistante."
        ElseIf grbAutorizado.Enabled AndAlso (cmbTipoDocAutorizante.SelectedIndex = -1 Or Not (bscNroDocAutorizante.Selecciono Or bscNombreAutorizante.Selecciono)) Then
            bscNroDocAutorizante.Focus()
            Return "Debe ingresar un Autorizante."
        ElseIf grbSolicitaDatosCarga.Enabled Then
            If Not Long.TryParse(txtNroRemito.Text.Trim, lNroRemito) OrElse lNroRemito <= 0 Then
                txtNroRemito.Focus()
                Return "Debe ingresar un Numero de Remito."
            ElseIf txtCarga.Text.Trim = "" Then
                txtCarga.Focus()
                Return "Debe ingresar el detalle de la Carga."
            ElseIf Not Decimal.TryParse(txtKilos.Text.Trim, dKilos) OrElse dKilos <= 0 Then
                txtKilos.Focus()
                Return "Debe ingresar Kilos de la Carga."
            End If
        End If
        Return sMensaje

    End Function

    ''' <summary>
    ''' Shortcut keys move focus: F9 to the person name, F10 to the plate, F11 to the owner name.
    ''' The form receives keys typed in child controls only when KeyPreview is on.
    ''' </summary>
    Private Sub ControlAccesosPersonasDetalle_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode

            Case Keys.F9
                bscPersonaNombre.Focus()
            Case Keys.F10
                bscPatente.Focus()
            Case Keys.F11
                bscPropietarioNombre.Focus()

        End Select
    End Sub


    ''' <summary>
    ''' Stamps the exit gate from the selected porteria and the exit time as now, plus the exit
    ''' plate unless the person is walking, then asks IngresosEgresos to record it. On success the
    ''' form closes with OK. With no gate selected, SelectedValue is Nothing and ToString throws, so
    ''' the error is shown and the form stays open. The cursor is restored in Finally either way.
    ''' </summary>
    Private Sub tsbRegistrarSalida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRegistrarSalida.Click
        Try
            Cursor = Cursors.WaitCursor

            Dim oIngEgr As Brivitia.SiCAP.Reglas.IngresosEgresos = New Brivitia.SiCAP.Reglas.IngresosEgresos
            _entidad.IdPorteriaEgreso = cmbPorteria.SelectedValue.ToString
            _entidad.FechaEgreso = DateTime.Now
            If Not chbCaminando.Checked Then
                _entidad.PatenteVehiculoEgreso = bscPatente.Text
            End If
            oIngEgr.IndicarSalida(_entidad)

            MessageBox.Show("Salida Registrada Exitosamente", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Closing with Cancel tells the caller that nothing was recorded.
    ''' </summary>
    Private Sub tsbCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCerrar.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' Shows the photo from the ColFoto cell of the current visitor row, or clears the picture when
    ''' there is no row or no photo. A value that is not an Image makes the cast throw, and the
    ''' catch shows the error.
    ''' </summary>
    Private Sub dgvVisitantes_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvVisitantes.SelectionChanged
        Try
            If dgvVisitantes.CurrentRow IsNot Nothing AndAlso dgvVisitantes.CurrentRow.Cells("ColFoto").Value IsNot Nothing Then
                pcbFotoVisitante.Image = CType(dgvVisitantes.CurrentRow.Cells("ColFoto").Value, System.Drawing.Image)
            Else
                pcbFotoVisitante.Image = Nothing
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' The grid add and remove logic lives in CargarVisitanteAGrilla and EliminarVisitanteDeGrilla.
    ''' These handlers only report their errors.
    ''' </summary>
    Private Sub btnInsertarVisitante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertarVisitante.Click
        Try
            Me.CargarVisitanteAGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnEliminarVisitante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarVisitante.Click
        Try
            Me.EliminarVisitanteDeGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the entity's insurance expiry in step with the picker and recolours it on every
    ''' change.
    ''' </summary>
    Private Sub dtpFechaVencimientoSeguro_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFechaVencimientoSeguro.ValueChanged
        Try
            _entidad.VencimientoSeguro = dtpFechaVencimientoSeguro.Value
            ColorSeguro(dtpFechaVencimientoSeguro.Value)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The selected access type decides which of the three groups are enabled, and ValidarDetalle
    ''' follows those flags. While the combo has no value, for example during loading, nothing
    ''' changes.
    ''' </summary>
    Private Sub cmbTipoAcceso_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoAcceso.SelectedIndexChanged
        Try
            If cmbTipoAcceso.SelectedValue IsNot Nothing Then
                Dim tpacc As TipoAcceso = New Brivitia.SiCAP.Reglas.TiposAccesos().GetUno(cmbTipoAcceso.SelectedValue.ToString)
                grbAutorizado.Enabled = tpacc.NecesitaAutorizacion
                grbEntrevistado.Enabled = tpacc.NecesitaEntrevista
                grbSolicitaDatosCarga.Enabled = tpacc.SolicitaDatosCarga
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Opens an empty person form in insert mode as a modal dialog. Its result is not read here.
    ''' </summary>
    Private Sub tsbNuevoVisitante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNuevoVisitante.Click
        Try
            Dim o As PersonasDetalle = New PersonasDetalle(New Persona) With {.StateForm = StateForm.Insertar}

            o.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the visitor button, for a new vehicle.
    ''' </summary>
    Private Sub tsbNuevoVehiculo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNuevoVehiculo.Click
        Try
            Dim o As VehiculosDetalle = New VehiculosDetalle(New Vehiculo) With {.StateForm = StateForm.Insertar}

            o.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the plate search with vehicles matching the trimmed text typed in the box.
    ''' </summary>
    Private Sub bscPatente_BuscadorClick() Handles bscPatente.BuscadorClick
        Try
            _publicos.PreparaGrillaVehiculos(bscPatente)
            Dim oVehiculos As Brivitia.SiCAP.Reglas.Vehiculos = New Brivitia.SiCAP.Reglas.Vehiculos
            bscPatente.Datos = oVehiculos.GetPorPatente(bscPatente.Text.Trim)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' After a vehicle is chosen its data is loaded. It is then checked for entry on a new record
    ''' or for exit on an existing one.
    ''' </summary>
    Private Sub bsPatente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPatente.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarDatosVehiculo(e.FilaDevuelta)
                If Me.StateForm = StateForm.Insertar Then
                    Me.ValidarAccesoVehiculo(bscPatente.Text)
                Else
                    Me.ValidarSalidaVehiculo(bscPatente.Text)
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without setting DialogResult in this handler.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Name searches for the interviewer and the authorizer use the trimmed text. Both go through
    ''' PreparaGrillaPersonas, while the number searches use PreparaGrillaPersonas2.
    ''' </summary>
    Private Sub bscNombreEntrevistante_BuscadorClick() Handles bscNombreEntrevistante.BuscadorClick
        Try
            _publicos.PreparaGrillaPersonas(bscNombreEntrevistante)
            Dim oPersonas As Personas = New Personas
            bscNombreEntrevistante.Datos = oPersonas.GetPorNombre(bscNombreEntrevistante.Text.Trim)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreEntrevistante_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreEntrevistante.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarDatosEntrevistante(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Despite the "Autorizado" in the handler names, these handlers serve the Autorizante
    ''' controls.
    ''' </summary>
    Private Sub bscNombreAutorizado_BuscadorClick() Handles bscNombreAutorizante.BuscadorClick
        Try
            _publicos.PreparaGrillaPersonas(bscNombreAutorizante)
            Dim oPersonas As Personas = New Personas
            bscNombreAutorizante.Datos = oPersonas.GetPorNombre(bscNombreAutorizante.Text.Trim)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreAutorizado_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreAutorizante.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarDatosAutorizante(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Blank, non-numeric or non-positive text sends -1 as the number. For example, " 1234 "
    ''' becomes 1234, while "abc" and "0" both become -1. The document type comes from the combo's
    ''' SelectedValue, so an empty combo throws and the error is shown.
    ''' </summary>
    Private Sub bscNroDocAutorizante_BuscadorClick() Handles bscNroDocAutorizante.BuscadorClick
        Try
            Dim lNroDocumento As Long = -1
            Dim oPers As Personas = New Personas
            _publicos.PreparaGrillaPersonas2(bscNroDocAutorizante)
            Dim lParsed As Long
            If Long.TryParse(bscNroDocAutorizante.Text.Trim, lParsed) AndAlso lParsed > 0 Then
                lNroDocumento = lParsed
            End If
            bscNroDocAutorizante.Datos = oPers.GetFiltradoPorTipoYNroDocumento(cmbTipoDocAutorizante.SelectedValue.ToString, lNroDocumento, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The number and name searches for the authorizer both end in CargarDatosAutorizante, so a
    ''' person picked in either one fills the same fields.
    ''' </summary>
    Private Sub bscNroDocAutorizante_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDocAutorizante.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarDatosAutorizante(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same number rules as the authorizer search: unusable or non-positive text becomes -1.
    ''' </summary>
    Private Sub bscNroDocEntrevistante_BuscadorClick() Handles bscNroDocEntrevistante.BuscadorClick
        Try
            Dim lNroDocumento As Long = -1
            Dim oPers As Personas = New Personas
            _publicos.PreparaGrillaPersonas2(bscNroDocEntrevistante)
            Dim lParsed As Long
            If Long.TryParse(bscNroDocEntrevistante.Text.Trim, lParsed) AndAlso lParsed > 0 Then
                lNroDocumento = lParsed
            End If
            bscNroDocEntrevistante.Datos = oPers.GetFiltradoPorTipoYNroDocumento(cmbTipoDocEntrevistante.SelectedValue.ToString, lNroDocumento, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The number and name searches for the interviewer both lead to CargarDatosEntrevistante.
    ''' </summary>
    Private Sub bscNroDocEntrevistante_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDocEntrevistante.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarDatosEntrevistante(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the authorizer and interviewer searches, an unselected type is sent as an empty
    ''' string and a non-numeric number as 0. Hyphens are removed first, so "12-345-678" is searched
    ''' as 12345678.
    ''' </summary>
    Private Sub bscNroDocPersona_BuscadorClick() Handles bscNroDocPersona.BuscadorClick
        Try
            Dim oPers As Personas = New Personas
            _publicos.PreparaGrillaPersonas2(bscNroDocPersona)
            Dim tp As String
            Dim nu As String
            Dim lnumero As Long
            tp = If(cmbTipoDocPersona.SelectedIndex = -1, "", cmbTipoDocPersona.SelectedValue.ToString)
            nu = bscNroDocPersona.Text.Replace("-", "").Trim
            If IsNumeric(nu) Then
                lnumero = Long.Parse(nu)
            Else
                lnumero = 0
            End If
            bscNroDocPersona.Datos = oPers.GetFiltradoPorTipoYNroDocumento(tp, lnumero, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Both person searches pass the chosen row to CargarDatosPersona.
    ''' </summary>
    Private Sub bscNroDocPersona_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDocPersona.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarDatosPersona(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPersonaNombre_BuscadorClick() Handles bscPersonaNombre.BuscadorClick
        Try
            _publicos.PreparaGrillaPersonas(bscPersonaNombre)
            Dim oPersonas As Personas = New Personas
            bscPersonaNombre.Datos = oPersonas.GetPorNombre(bscPersonaNombre.Text.Trim)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPersonaNombre_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPersonaNombre.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarDatosPersona(e.FilaDevuelta)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Saving the entry goes through the base form's Aceptar, and any error it raises is shown
    ''' here.
    ''' </summary>
    Private Sub tsbGrabarEntrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGrabarEntrada.Click
        Try
            Aceptar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The client search takes the document type from the combo's Text rather than its
    ''' SelectedValue. A number that does not parse is left as 0 by TryParse. OnLoad runs this
    ''' handler when it restores the owner of an existing record.
    ''' </summary>
    Private Sub bscNroDocPropietario_BuscadorClick() Handles bscCodigoPropietario.BuscadorClick
        Dim sTipoDoc As String = ""
        Dim lNroDocumento As Long = 0
        Try
            _PublicosBrivitia.PreparaGrillaClientes(bscCodigoPropietario)
            Dim oClientes As Brivitia.Reglas.Clientes = New Brivitia.Reglas.Clientes
            sTipoDoc = cmbTipoDocPropietario.Text
            Long.TryParse(bscCodigoPropietario.Text.Trim, lNroDocumento)
            bscCodigoPropietario.Datos = oClientes.GetFiltradoPorTipoYNroDocumento(sTipoDoc, lNroDocumento)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The chosen client row fills the owner fields through CargarDatosPropietario.
    ''' </summary>
    Private Sub bscNroDocPropietario_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoPropietario.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosPropietario(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
End Namespace

' Records a person's entry through a gate and, for an existing record, registers the exit, working
' on one IngresoEgreso entity held in _entidad. A constructor supplies the entity, and OnLoad
' binds it to the controls, then branches on StateForm. In insert mode it prepares a fresh entry.
' In any other mode it locks the person data and enables the exit controls. Each finder pair works
' the same way: its click handler fills the finder's Datos from a Reglas query, and its selection
' handler passes the chosen row to a loader. On accept, ValidarDetalle returns the first blocking
' message, and the exit button writes the exit fields before calling IndicarSalida.
Imports Brivitia.Entidades

Namespace Brivitia.SiCAP.Win
Partial Public Class AdminIngresoEgreso
    Inherits BaseDetalle

    ''' <summary>
    ''' Gives the form an empty IngresoEgreso so BindearControles in OnLoad always has an object to
    ''' bind. Whether it is handled as a new entry is decided by StateForm, which OnLoad reads.
    ''' </summary>
    Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Opened from the menu it records a new entry.
        _entidad = New SiCAP.Entidades.IngresoEgreso
    End Sub

    ''' <summary>
    ''' Keeps the given record as the bound entity. When StateForm is not Insertar, OnLoad shows its
    ''' LogIngreso and access result and opens the exit group.
    ''' </summary>
    Public Sub New(ByVal entidad As SiCAP.Entidades.IngresoEgreso)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        _entidad = entidad

    End Sub

    Private _estaCargando As Boolean = True
    Private _tipoAcceso As String = ""
    Private _buscarVehiculoPorPersona As Boolean = False

#Region " Métodos de la Clase "

    ''' <summary>
    ''' Runs the base load first, then fills the document-type and common-area combos before
    ''' binding, so their lists exist when the bound values are applied.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            _publicos = New Publicos()
            _publicos.CargaComboTipoDocumento(cmbTipoDocEmpleado)
            _publicos.CargaComboTipoDocumento(cmbTipoDocPersona)
            _publicos.CargaComboTipoDocumento(cmbTipoDocProv)
            _publicos.CargaComboAreasComunes(cmbAreasComunes)

            dtpFechaHoraIngreso.Enabled = Publicos.ModificarFechaHoraIngreso

            ' Registers the responsible person and its document type under these keys so binding
            ' can reach nested properties. A Nothing PersonaResponsable throws here and ends the
            ' load in the message box.
            _liSources.Add("PersonaResponsable.TipoDocPersona", CType(_entidad, SiCAP.Entidades.IngresoEgreso).PersonaResponsable.TipoDocPersona)
            _liSources.Add("PersonaResponsable", CType(_entidad, SiCAP.Entidades.IngresoEgreso).PersonaResponsable)


            BindearControles(_entidad, _liSources)

            ' Set after binding, so it replaces any bound value. In exit mode this picker holds
            ' the exit time that tsbRegistrarSalida copies into FechaEgreso.
            dtpFechaHoraIngreso.Value = DateTime.Now()

            ' A new entry starts on foot, with accept enabled and the exit button hidden. The
            ' person type defaults to Publicos.TipoDocumentoPersona, and the entry time is taken
            ' now.
            If Me.StateForm = StateForm.Insertar Then
                chbCaminando.Checked = True
                btnAceptar.Enabled = True
                tsbRegistrarSalida.Visible = False
                cmbTipoDocPersona.Text = Publicos.TipoDocumentoPersona
                CType(_entidad, SiCAP.Entidades.IngresoEgreso).FechaIngreso = DateTime.Now
                ' The entry gate is fixed to "PRINCIPAL", and the exit in tsbRegistrarSalida uses
                ' the same value.
                CType(_entidad, SiCAP.Entidades.IngresoEgreso).PorteriaIngreso.IdPorteria = "PRINCIPAL"
            Else
                ' The existing record is shown read-only. The person is looked up again from the
                ' bound document fields, and a non-numeric number makes Long.Parse throw, which
                ' skips the rest of this setup.
                grbDatosVehiculo.Enabled = False
                tsbIngreso.Visible = False
                Dim persona As New SiCAP.Entidades.Persona
                persona = New SiCAP.Reglas.Personas().GetUno(cmbTipoDocPersona.Text, Long.Parse(bscNroDocPersona.Text.ToString()))
                Dim tipoAcceso As New SiCAP.Entidades.TipoAcceso
                tipoAcceso = New SiCAP.Reglas.TiposAccesos().GetUno(persona.IdTipoAcceso)

                rtbDatos.Text = CType(_entidad, SiCAP.Entidades.IngresoEgreso).LogIngreso

                ' Only one of the two result buttons is shown, matching the stored
                ' AccesoPermitido.
                If CType(_entidad, SiCAP.Entidades.IngresoEgreso).AccesoPermitido Then
                    btnAccesoPermitido.Visible = True
                    btnAccesoPermitido.Enabled = True
                Else
                    btnAccesoDenegado.Visible = True
                    btnAccesoDenegado.Enabled = True
                End If

                cmbTipoDocPersona.Enabled = False
                bscNroDocPersona.Enabled = False
                bscPersonaNombre.Enabled = False
                txtTipoAcceso.Enabled = False
                cmbAreasComunes.Enabled = False
                btnRefrescar.Enabled = False
                txtTipoAcceso.Text = tipoAcceso.NombreTipoAcceso
                cmbTipoDocProv.Text = persona.Proveedor.TipoDocProveedor
                bscNroDocProv.Text = persona.Proveedor.NroDocProveedor.ToString
                bscProveedor.Text = persona.Proveedor.NombreProveedor

                ' The exit checkbox starts from how the person entered. The user can still change
                ' it, and its final state is saved as CaminandoEgreso.
                If CType(_entidad, SiCAP.Entidades.IngresoEgreso).CaminandoIngreso Then
                    chbCaminandoEgreso.Checked = True
                End If
                bscPatenteEgreso.Enabled = True

                dtpFechaVencimientoSeguro.Enabled = False
                ' The insurance date is coloured only when a plate was bound, so people on foot
                ' skip the check.
                If bscPatente.Text <> "" Then
                    ColorSeguro(dtpFechaVencimientoSeguro.Value)
                End If

                ' The label is renamed so the shared date picker reads as the exit time.
                lblFechaIngreso.Text = "Salida"
                grbSalida.Enabled = True
                tsbNuevaPersona.Visible = False
                tsbNuevoVehiculo.Visible = False
            End If

        Catch ex As Exception
            ' Any failure during load is shown as an information message, and the form stays open
            ' in whatever state it reached.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region " Metodos Generador "

    ''' <summary>
    ''' Returns the IngresosEgresos rules object for the IngresoEgreso records this form edits.
    ''' </summary>
    Protected Overrides Function GetReglas() As SiCAP.Reglas.Base
        Return New SiCAP.Reglas.IngresosEgresos()
    End Function

#End Region

#Region " Validaciones de la Pantalla "

    ''' <summary>
    ''' Runs the checks in order and stops at the first one that fails, returning its text and
    ''' sometimes focusing the field. An empty string means the entry may be saved.
    ''' </summary>
    Protected Overrides Function ValidarDetalle() As String
        Dim mensaje As String = ""

        ' A person counts as chosen if either finder, by number or by name, made a selection.
        If bscNroDocPersona.Selecciono = False And bscPersonaNombre.Selecciono = False Then
            bscPersonaNombre.Focus()
            Return "Debe elegir una Persona."
        End If

        If grbResponsable.Enabled Then
            ' And binds tighter than Or, so this fails when no employee document type is selected,
            ' or when neither responsible finder has a selection.
            If cmbTipoDocEmpleado.SelectedIndex = -1 Or bscNroDocResponsable.Selecciono = False And bscResponsableNombre.Selecciono = False Then
                bscNroDocResponsable.Focus()
                Return "Debe ingresar un Responsable."
            End If
        End If

        ' Either the on-foot box is ticked or a plate is entered. An unticked box with an empty
        ' plate is rejected.
        If chbCaminando.Checked = False And bscPatente.Text = "" Then
            Return "Debe ingresar un Vehículo."
        End If

        ' Looks for an entry of this person at the picker's date that has no exit yet. Any
        ' returned row blocks a second entry, for example a person who came in earlier and never
        ' left.
        Dim dt As DataTable = New Reglas.IngresosEgresos().GetIngresoPorPersona(dtpFechaHoraIngreso.Value, cmbTipoDocPersona.SelectedValue.ToString, Long.Parse(bscNroDocPersona.Text.ToString()))
        If dt.Rows.Count <> 0 Then
            Return "La persona ya ingresó y aun no egresó "
        End If

        Return mensaje
    End Function

#End Region

#Region " Buscadores Seleccion"

#Region "Buscador Por NumeroDocumento Persona"
    ''' <summary>
    ''' Fills the person grid by document. A missing type becomes "", and the number has dashes
    ''' removed, so "20-123-4" becomes 201234. Text that is not numeric searches with 0.
    ''' </summary>
    Private Sub bscNroDocPersona_BuscadorClick() Handles bscNroDocPersona.BuscadorClick
        Try
            Dim reglas As New Reglas.Personas

            _publicos.PreparaGrillaPersonas2(bscNroDocPersona)


            Dim _cmbTipoDocumentoValue As String = ""
            _cmbTipoDocumentoValue = If(cmbTipoDocPersona.SelectedIndex = -1, "", cmbTipoDocPersona.SelectedValue.ToString)

            Dim numDoc As String = bscNroDocPersona.Text.Replace("-", "").Trim()
            Dim _NroDocumentoValue As Long = If(IsNumeric(numDoc), Long.Parse(numDoc), 0)

            bscNroDocPersona.Datos = reglas.GetFiltradoPorTipoYNroDocumento(_cmbTipoDocumentoValue, _NroDocumentoValue, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' A Nothing row means nothing was chosen. Otherwise the person's data is loaded and focus
    ''' moves to the common-area combo.
    ''' </summary>
    Private Sub bscNroDocPersona_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDocPersona.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosPersona(e.FilaDevuelta)
                cmbAreasComunes.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Buscador Por Nombre Persona"
    ''' <summary>
    ''' Searches people by the trimmed name text, using a different grid layout than the search by
    ''' number.
    ''' </summary>
    Private Sub bscPersonaNombre_BuscadorClick() Handles bscPersonaNombre.BuscadorClick
        Try
            _publicos.PreparaGrillaPersonas(bscPersonaNombre)
            Dim reglas As New Reglas.Personas
            bscPersonaNombre.Datos = reglas.GetPorNombre(bscPersonaNombre.Text.Trim())
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPersonaNombre_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPersonaNombre.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosPersona(e.FilaDevuelta)
                cmbAreasComunes.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Buscadores Por Numero Documento Empleado - (Responsable)"
    ''' <summary>
    ''' Follows the person search by number, but uses the employee combo and the employee query, so
    ''' only responsible candidates are listed.
    ''' </summary>
    Private Sub bscNroDocEmpleado_BuscadorClick() Handles bscNroDocResponsable.BuscadorClick
        Try
            Dim reglas As New Reglas.Personas

            _publicos.PreparaGrillaPersonas2(bscNroDocResponsable)


            Dim _cmbTipoDocumentoValue As String = ""
            _cmbTipoDocumentoValue = If(cmbTipoDocEmpleado.SelectedIndex = -1, "", cmbTipoDocEmpleado.SelectedValue.ToString)

            Dim numDoc As String = bscNroDocResponsable.Text.Replace("-", "").Trim()
            Dim _NroDocumentoValue As Long = If(IsNumeric(numDoc), Long.Parse(numDoc), 0)

            bscNroDocResponsable.Datos = reglas.GetFiltradoPorTipoYNroDocumentoEmpleado(_cmbTipoDocumentoValue, _NroDocumentoValue, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the responsible person from the chosen row. Unlike the person selection, focus is not
    ''' moved.
    ''' </summary>
    Private Sub bscNroDocEmpleado_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDocResponsable.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosEmpleado(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Buscadores Por Nombre Empleado(Responsable)"
    ''' <summary>
    ''' Searches employees by the trimmed name to choose the responsible person.
    ''' </summary>
    Private Sub bscEmpleadoNombre_BuscadorClick() Handles bscResponsableNombre.BuscadorClick
        Try
            _publicos.PreparaGrillaPersonas(bscResponsableNombre)
            Dim reglas As New Reglas.Personas
            bscResponsableNombre.Datos = reglas.GetPorNombreEmpleado(bscResponsableNombre.Text.Trim())
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscEmpleadoNombre_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscResponsableNombre.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosEmpleado(e.FilaDevuelta)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region


#End Region

#Region "Accion Botones"

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes with OK only when the base class reports no error through HayError. Otherwise the
    ''' form stays open.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If HayError = False Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Opens an empty person form in insert mode as a modal dialog. Nothing is reloaded here when
    ''' it closes, so the new person must be searched for afterwards.
    ''' </summary>
    Private Sub tsbNuevoVisitante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNuevaPersona.Click
        Try

            Dim obj As New PersonasDetalle(New SiCAP.Entidades.Persona())

            obj.StateForm = StateForm.Insertar

            obj.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the vehicle form in the same way. The new plate is picked up only by a later search.
    ''' </summary>
    Private Sub tsbNuevoVehiculo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNuevoVehiculo.Click
        Try

            Dim obj As New VehiculosDetalle(New SiCAP.Entidades.Vehiculo())

            obj.StateForm = StateForm.Insertar

            obj.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Busqueda de Vehiculo"

    ''' <summary>
    ''' While _buscarVehiculoPorPersona is set, the plate search is limited to the selected person's
    ''' document. Otherwise it passes "" and 0, since Nothing for a Long is 0.
    ''' </summary>
    Private Sub bscPatente_BuscadorClick() Handles bscPatente.BuscadorClick
        Try
            _publicos.PreparaGrillaVehiculos(bscPatente)
            Dim reglas As New Reglas.Vehiculos
            Dim _tipoDocumentoPersona As String = If(_buscarVehiculoPorPersona = True, cmbTipoDocPersona.SelectedValue.ToString, "")
            Dim _nroDocumentoPersona As Long = If(_buscarVehiculoPorPersona = True, Long.Parse(bscNroDocPersona.Text.ToString()), Nothing)
            bscPatente.Datos = reglas.GetPorPatente(bscPatente.Text.Trim(), _tipoDocumentoPersona, _nroDocumentoPersona)
            ' The flag is cleared after every successful search, so a person-limited search
            ' applies to one search only.
            _buscarVehiculoPorPersona = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Loads the chosen vehicle, then validates its entry using the plate text the selection left
    ''' in the finder.
    ''' </summary>
    Private Sub bsPatente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPatente.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosVehiculo(e.FilaDevuelta)
                ValidarIngresoVehiculo(bscPatente.Text)
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Busqueda de Vehiculo Egreso"

    ''' <summary>
    ''' The exit side uses its own query, GetPorPatenteAdentro, on the trimmed plate text.
    ''' </summary>
    Private Sub bscPatenteEgreso_BuscadorClick() Handles bscPatenteEgreso.BuscadorClick
        Try
            _publicos.PreparaGrillaVehiculos(bscPatenteEgreso)
            Dim reglas As New Reglas.Vehiculos
            bscPatenteEgreso.Datos = reglas.GetPorPatenteAdentro(bscPatenteEgreso.Text.Trim())
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the chosen exit vehicle, then runs ValidarEgresoVehiculo on the plate now in the exit
    ''' finder.
    ''' </summary>
    Private Sub bsPatenteEgreso_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPatenteEgreso.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosVehiculoEgreso(e.FilaDevuelta)
                ValidarEgresoVehiculo(bscPatenteEgreso.Text)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


#End Region


    ''' <summary>
    ''' Copies the exit fields into the entity before IndicarSalida, so the call gets the current
    ''' checkbox, plate and picker time. The form closes only if the call succeeds. DialogResult is
    ''' not set here.
    ''' </summary>
    Private Sub tsbRegistrarSalida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRegistrarSalida.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim reglas As New Reglas.IngresosEgresos

            CType(_entidad, SiCAP.Entidades.IngresoEgreso).CaminandoEgreso = chbCaminandoEgreso.Checked
            CType(_entidad, SiCAP.Entidades.IngresoEgreso).PatenteVehiculoEgreso = bscPatenteEgreso.Text
            CType(_entidad, SiCAP.Entidades.IngresoEgreso).FechaEgreso = dtpFechaHoraIngreso.Value
            CType(_entidad, SiCAP.Entidades.IngresoEgreso).IdPorteriaEgreso = "PRINCIPAL"

            reglas.IndicarSalida(_entidad)

            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Restores the cursor whether the exit was registered or failed.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
End Namespace

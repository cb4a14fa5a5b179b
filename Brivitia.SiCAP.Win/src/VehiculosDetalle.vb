' A Windows Forms detail form for creating or editing a vehicle, built on BaseDetalle. OnLoad
' fills the combos, registers nested parts of the entity as binding sources and binds the
' controls. When editing, it then refills the model combo and re-runs the driver lookup. The
' shared flag Publicos.ConductorVehiculoPersona switches between a client-or-visitor driver search
' and a person search, and within the first mode _esPropietario, taken from the access-type combo,
' picks clients or visitors. Each lookup control queries on BuscadorClick and copies the picked
' row into the entity on BuscadorSeleccion. _estaCargando keeps the combo change handlers quiet
' until binding is done.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Win
Imports Brivitia.Entidades
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.Reglas
Imports Brivitia.Controles

Namespace Brivitia.SiCAP.Win
Public Class VehiculosDetalle
    Inherits BaseDetalle

    ''' <summary>
    ''' Created in OnLoad and used to fill combos and prepare lookup grids, so the handlers that use
    ''' it depend on the form having loaded.
    ''' </summary>
    Private _publicos As Publicos
    Private _PublicosSicap As New Publicos
    ''' <summary>
    ''' Created in OnLoad; prepares the client grids used by the code, name and document lookups.
    ''' </summary>
    Private _PublicosBrivitia As Brivitia.Win.Publicos
    ''' <summary>
    ''' Starts True so that SelectedIndexChanged events raised while OnLoad fills and binds the
    ''' combos neither reload the models nor clear the driver fields; OnLoad clears it right after
    ''' BindearControles.
    ''' </summary>
    Private _estaCargando As Boolean = True
    ''' <summary>
    ''' True makes the lookups and CargarDatosCliente work with clients, False with visitors. OnLoad
    ''' resets it to False and then derives it from the access type.
    ''' </summary>
    Private _esPropietario As Boolean = True
    Private _idPatente As String

    ''' <summary>
    ''' Filled from the plate text box in Aceptar, so it holds the plate last accepted on this form.
    ''' </summary>
    Public Property IdPatente() As String
        Get
            Return _idPatente
        End Get
        Set(ByVal Value As String)
            _idPatente = Value
        End Set
    End Property

    Public Sub New()
        ' Llamada requerida por el diseñador.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' OnLoad reads nested members of _entidad (model, brand, access type, owner), so the entity
    ''' must be set before the form loads.
    ''' </summary>
    Public Sub New(ByVal entidad As Vehiculo)
        ' Llamada requerida por el diseñador.
        InitializeComponent()
        _entidad = entidad
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        _publicos = New Publicos
        _PublicosBrivitia = New Brivitia.Win.Publicos
        _publicos.CargaComboMarcasVehiculos(Me.cmbMarcaVehiculo)
        ' Leaves no brand chosen after the list is filled.
        Me.cmbMarcaVehiculo.SelectedIndex = -1
        _publicos.CargaComboTiposAccesos(cmbTipoAcceso)
        cmbTipoAcceso.SelectedIndex = 0
        ' Each key names a member path of _entidad and is paired with the object at that path;
        ' BindearControles receives this list alongside the entity.
        _liSources.Add("ModeloVehiculo.MarcaVehiculo", _entidad.ModeloVehiculo.MarcaVehiculo)
        _liSources.Add("ModeloVehiculo", _entidad.ModeloVehiculo)
        _liSources.Add("TipoAcceso", _entidad.TipoAcceso)
        _liSources.Add("Propietario", _entidad.Propietario) 'cargo datos del cliente como entidad para los datos del propietario
        _esPropietario = False 'carga por defecto el buscador de cliente en la seleccion del chofer

        _publicos.CargaComboMarcasVehiculos(cmbMarcaVehiculo)
        _publicos.CargaComboTipoDocumento(cmbPropietarioTipoDoc)

        ' Client/visitor mode shows the client name, code and document label and hides the
        ' person-name lookup. Person mode hides the client name lookup and shows the person
        ' lookup.
        If Not Brivitia.SiCAP.Win.Publicos.ConductorVehiculoPersona Then
         bscCliente.Visible = True
         bscCodigoCliente.Visible = True
         lblNroDocPropietario.Visible = True
         bscPersonaNombre.Visible = False
        Else
         bscCliente.Visible = False
         bscPersonaNombre.Visible = True
        End If
        ' Binding happens while _estaCargando is still True, so the change events it raises are
        ' ignored.
        BindearControles(_entidad, _liSources)
        _estaCargando = False

        If Me.StateForm = StateForm.Insertar Then
            CargarValoresIniciales()
            ' A new record starts with the bound access type: "PROPIETARIO" means client search,
            ' anything else means visitor search.
            If Not cmbTipoAcceso.SelectedValue Is Nothing Then _esPropietario = (cmbTipoAcceso.SelectedValue.ToString = "PROPIETARIO")
            Me.txtPatenteVehiculo.Focus()
        Else
            ' The bound model id is kept because the model combo is refilled for the bound brand
            ' at the end of this branch, and the id is then reapplied as its selection.
            Dim idModeloVehiculo As Integer = _entidad.ModeloVehiculo.IdModeloVehiculo 'para despues recargar el combo de modelos

            If Not Brivitia.SiCAP.Win.Publicos.ConductorVehiculoPersona Then
             ' For an owner, the stored client code is put in the lookup and its button is pressed
             ' so the search and selection handlers fill the name and documents. A code of "0"
             ' means no client, and the search is skipped.
             If Me.cmbTipoAcceso.SelectedValue.ToString = "PROPIETARIO" Then
              _esPropietario = True
              bscCodigoCliente.Text = _entidad.Propietario.CodigoCliente.ToString
              If bscCodigoCliente.Text <> "0" Then
               bscCodigoCliente.PresionarBoton()
              End If
             Else
              ' For a visitor, the code lookup is disabled and the search runs on the visitor's
              ' document type and number. A number of 0 skips the search.
              _esPropietario = False
              Me.bscCodigoCliente.Enabled = False
              cmbPropietarioTipoDoc.SelectedValue = _entidad.Visitante.TipoDocVisitante.TipoDocumento
              bscPropietarioNroDoc.Text = _entidad.Visitante.NroDocVisitante.ToString
              If bscPropietarioNroDoc.Text <> "0" Then
               bscPropietarioNroDoc.PresionarBoton()
              End If
             End If
            Else
             'carga la persona
             cmbPropietarioTipoDoc.SelectedValue = _entidad.Persona.TipoDocPersona.TipoDocumento
             bscPropietarioNroDoc.Text = _entidad.Persona.NroDocPersona.ToString
             If bscPropietarioNroDoc.Text <> "0" Then
              bscPropietarioNroDoc.PresionarBoton()
             End If
            End If
            ' Dates not after 1901-01-01 count as unset. The entry and exit pickers are hidden,
            ' and the RUTA and VTV boxes stay unchecked. Date.MinValue, which the checkbox
            ' handlers store, falls under this threshold.
            Me.dtpFechaUltimoIngreso.Visible = _entidad.FechaUltimoIngreso > DateTime.Parse("1901-01-01")
            Me.dtpFechaUltimoEgreso.Visible = _entidad.FechaUltimoEgreso > DateTime.Parse("1901-01-01")
            If _entidad.RUTA > DateTime.Parse("1901-01-01") Then
                Me.dtpRUTA.Value = _entidad.RUTA
                ' Checking the box raises chbRUTA_CheckedChanged, which does not test
                ' _estaCargando; it enables the picker and writes the picker value back to the
                ' entity.
                Me.chbRUTA.Checked = True
            End If
            If _entidad.VTV > DateTime.Parse("1901-01-01") Then
                Me.dtpVTV.Value = _entidad.VTV
                Me.chbVTV.Checked = True
            End If
            ' Takes the brand id from the combo selection that binding produced, so a brand must
            ' be selected at this point.
            _publicos.CargaComboModelosVehiculos(cmbModeloVehiculo, Integer.Parse(cmbMarcaVehiculo.SelectedValue.ToString)) ' Carga modelo
            Me.cmbModeloVehiculo.SelectedValue = idModeloVehiculo
        End If
    End Sub

    ''' <summary>
    ''' Supplies a Vehiculos rules object to the base form.
    ''' </summary>
    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        Return New Vehiculos
    End Function

    ''' <summary>
    ''' Records the plate, then replaces the bound model with the one fetched by the id selected in
    ''' the model combo before the base accept runs. The form closes only when HayError is False
    ''' afterwards.
    ''' </summary>
    Protected Overrides Sub Aceptar()
        IdPatente = txtPatenteVehiculo.Text
        _entidad.ModeloVehiculo = New Reglas.ModelosVehiculos().GetUna(Integer.Parse(Me.cmbModeloVehiculo.SelectedValue.ToString))
        MyBase.Aceptar()
        If Not HayError Then Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the brand editor modally in insert mode, then refills the brand list with nothing
    ''' selected so any new brand can be picked.
    ''' </summary>
    Private Sub lnkMarcaVehiculo_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkMarcaVehiculo.LinkClicked
        Try
            Dim frmMarcaVehiculo As New MarcasVehiculosDetalle(New MarcaVehiculo)
            frmMarcaVehiculo.StateForm = StateForm.Insertar
            frmMarcaVehiculo.ShowDialog()
            frmMarcaVehiculo.Dispose()
            _publicos.CargaComboMarcasVehiculos(Me.cmbMarcaVehiculo)
            Me.cmbMarcaVehiculo.SelectedIndex = -1
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Ignored during load. A real brand selection refills the models for that brand id, while
    ''' clearing the brand (index -1) leaves the model list as it was.
    ''' </summary>
    Private Sub cmbMarcaVehiculo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMarcaVehiculo.SelectedIndexChanged
        Try
            If Me._estaCargando Then Exit Sub
            If Me.cmbMarcaVehiculo.SelectedIndex >= 0 Then ' Carga modelo
                _publicos.CargaComboModelosVehiculos(cmbModeloVehiculo, Integer.Parse(cmbMarcaVehiculo.SelectedValue.ToString))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' After the model editor closes, the models are refilled and cleared only when a brand is
    ''' selected, since the list is filtered by brand id.
    ''' </summary>
    Private Sub lnkModeloVehiculo_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkModeloVehiculo.LinkClicked
        Try
            Dim frmModeloVehiculo As New ModelosVehiculosDetalle(New ModeloVehiculo)
            frmModeloVehiculo.StateForm = StateForm.Insertar
            frmModeloVehiculo.ShowDialog()
            frmModeloVehiculo.Dispose()
            If Not Me.cmbMarcaVehiculo.SelectedValue Is Nothing Then
                _publicos.CargaComboModelosVehiculos(cmbModeloVehiculo, Integer.Parse(cmbMarcaVehiculo.SelectedValue.ToString))
                Me.cmbModeloVehiculo.SelectedIndex = -1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Any change after load clears the driver fields. "PROPIETARIO" switches to client mode and
    ''' re-enables the code, name and person lookups; any other value switches to visitor mode and
    ''' disables only the code lookup.
    ''' </summary>
    Private Sub cmbTipoAcceso_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoAcceso.SelectedIndexChanged
        Try
         If Not Me._estaCargando Then
          LimpiarChofer()
          If Not cmbTipoAcceso.SelectedValue Is Nothing Then
           If Me.cmbTipoAcceso.SelectedValue.ToString = "PROPIETARIO" Then
            _esPropietario = True
            Me.bscCodigoCliente.Enabled = True
            Me.bscCliente.Enabled = True
            Me.bscPersonaNombre.Enabled = True
           Else
            _esPropietario = False
            Me.bscCodigoCliente.Enabled = False
           End If
          End If
         End If
        Catch ex As Exception
         MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the texts; the code lookup's Tag and the entity's owner, visitor or person
    ''' fields keep their values.
    ''' </summary>
    Private Sub LimpiarChofer()
        bscCliente.Text = ""
        bscCodigoCliente.Text = ""
        bscPropietarioNroDoc.Text = ""
        bscPersonaNombre.Text = ""
    End Sub

    ''' <summary>
    ''' An empty code becomes -1 for GetFiltradoPorCodigo. Non-numeric text makes Long.Parse throw,
    ''' and the error is shown in a message box.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Dim idCodigoCliente As Long = -1
        Try
            _PublicosBrivitia.PreparaGrillaClientes2(bscCodigoCliente)
            Dim _Reglas As New Brivitia.Reglas.Clientes
            If bscCodigoCliente.Text.Trim.Length > 0 Then idCodigoCliente = Long.Parse(bscCodigoCliente.Text.Trim)
            Dim dt As DataTable = _Reglas.GetFiltradoPorCodigo(idCodigoCliente, True, False)
            bscCodigoCliente.Datos = dt
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' An empty selection is ignored; a row is copied by CargarDatosCliente, which also uses
    ''' _esPropietario to read client or visitor columns.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosCliente(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only in client/visitor mode: owners are searched by trimmed client name and visitors by
    ''' the untrimmed text. In person mode no data is assigned.
    ''' </summary>
    Private Sub bscCliente_BuscadorClick() Handles bscCliente.BuscadorClick
        Dim dtClientesPorNombre As DataTable
        Try
            If Not Brivitia.SiCAP.Win.Publicos.ConductorVehiculoPersona Then

             If _esPropietario Then
              _PublicosBrivitia.PreparaGrillaClientes2(bscCliente)
              Dim _Reglas As New Brivitia.Reglas.Clientes
              dtClientesPorNombre = _Reglas.GetFiltradoPorNombre(bscCliente.Text.Trim, True)
             Else
              Brivitia.Win.Publicos.PreparaGrillaAutomatico(Me.bscCliente, "Visitantes")
              Dim _Reglas As New Brivitia.SiCAP.Reglas.Visitantes
              dtClientesPorNombre = _Reglas.GetPorNombre(bscCliente.Text)
             End If

             bscCliente.Datos = dtClientesPorNombre
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the code lookup selection: a returned row goes to CargarDatosCliente.
    ''' </summary>
    Private Sub bscCliente_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCliente.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosCliente(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' With no error the form closes; otherwise the focus goes back to the plate box.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Not Me.HayError Then Me.Close()
        Me.txtPatenteVehiculo.Focus()
    End Sub

    ''' <summary>
    ''' Keeps the picker's enabled state and the entity's RUTA in step with the box. Unchecking
    ''' resets the picker to today and stores Date.MinValue, which OnLoad later reads as unset.
    ''' Checking copies the picker's value at that moment.
    ''' </summary>
    Private Sub chbRUTA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbRUTA.CheckedChanged
        Try
            Me.dtpRUTA.Enabled = Me.chbRUTA.Checked
            If Not Me.chbRUTA.Checked Then
                Me.dtpRUTA.Value = Date.Today
                _entidad.RUTA = Date.MinValue
            Else
                _entidad.RUTA = Me.dtpRUTA.Value
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Same handling as RUTA, for the VTV date.
    ''' </summary>
    Private Sub chbVTV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbVTV.CheckedChanged
        Try
            Me.dtpVTV.Enabled = Me.chbVTV.Checked
            If Not Me.chbVTV.Checked Then
                Me.dtpVTV.Value = Date.Today
                _entidad.VTV = Date.MinValue
            Else
                _entidad.VTV = Me.dtpVTV.Value
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub


    'busca el nombre del chofer en la tabla de propietarios(clientes o visitantes)
    Private Sub bscPropietarioNroDoc_BuscadorClick() Handles bscPropietarioNroDoc.BuscadorClick

        ' Long.TryParse leaves nroDoc at 0 for empty or non-numeric input, so for example "12a"
        ' searches with number 0 instead of raising an error.
        Dim tipoDoc As String = ""
        Dim nroDoc As Long = 0
        Try
         If Not Brivitia.SiCAP.Win.Publicos.ConductorVehiculoPersona Then

          Dim dt As DataTable

          ' Owners are searched among clients by document; visitors use the visitor rules with an
          ' extra True argument.
          If _esPropietario Then
           _PublicosBrivitia.PreparaGrillaClientes(bscPropietarioNroDoc)
           Dim _Reglas As New Brivitia.Reglas.Clientes
           tipoDoc = cmbPropietarioTipoDoc.Text
           Long.TryParse(bscPropietarioNroDoc.Text.Trim, nroDoc)
           dt = _Reglas.GetFiltradoPorTipoYNroDocumento(tipoDoc, nroDoc)
          Else
           _publicos.PreparaGrillaVisitantes(bscPropietarioNroDoc)
           Dim _Reglas As New Brivitia.SiCAP.Reglas.Visitantes
           tipoDoc = cmbPropietarioTipoDoc.Text
           Long.TryParse(bscPropietarioNroDoc.Text.Trim, nroDoc)
           dt = _Reglas.GetFiltradoPorTipoYNroDocumento(tipoDoc, nroDoc, True)
          End If

          bscPropietarioNroDoc.Datos = dt
         Else
          'carga la persona
          Dim _Reglas As New Brivitia.SiCAP.Reglas.Personas
          ' Person mode searches people by the chosen document type and number.
          _publicos.PreparaGrillaPersonas2(bscPropietarioNroDoc)
          tipoDoc = cmbPropietarioTipoDoc.Text
          Long.TryParse(bscPropietarioNroDoc.Text.Trim, nroDoc)
          bscPropietarioNroDoc.Datos = _Reglas.GetFiltradoPorTipoYNroDocumento(tipoDoc, nroDoc, True)
         End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' The shared flag decides how a picked row is read: client/visitor columns through
    ''' CargarDatosCliente, or person columns through CargarDatosPersona.
    ''' </summary>
    Private Sub bscPropietarioNroDoc_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPropietarioNroDoc.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
             If Not Brivitia.SiCAP.Win.Publicos.ConductorVehiculoPersona Then
              CargarDatosCliente(e.FilaDevuelta)
             Else
              CargarDatosPersona(e.FilaDevuelta)
             End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub


    ''' <summary>
    ''' For new records the insurance, RUTA and VTV pickers start at yesterday, and the same values
    ''' are written straight into the entity.
    ''' </summary>
    Private Sub CargarValoresIniciales()
        Me.cmbMarcaVehiculo.SelectedIndex = -1
        Me.dtpVencimientoSeguro.Value = Date.Now.AddDays(-1)
        Me.dtpRUTA.Value = Date.Now.AddDays(-1)
        Me.dtpVTV.Value = Date.Now.AddDays(-1)
        _entidad.VencimientoSeguro = Me.dtpVencimientoSeguro.Value
        _entidad.RUTA = Me.dtpRUTA.Value
        _entidad.VTV = Me.dtpVTV.Value
    End Sub

    ''' <summary>
    ''' The column names must exist in the grid prepared by the matching search. For a client, the
    ''' IdCliente cell is kept in the code lookup's Tag and parsed into the owner's IdCliente. For a
    ''' visitor, the code and Tag are cleared and the document number and type are written into the
    ''' entity's Visitante.
    ''' </summary>
    Private Sub CargarDatosCliente(ByVal dr As DataGridViewRow)
        If Me._esPropietario Then
            bscCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString
            bscCliente.Text = dr.Cells("NombreCliente").Value.ToString
            bscCodigoCliente.Tag = dr.Cells("IdCliente").Value.ToString
            cmbPropietarioTipoDoc.SelectedValue = dr.Cells("TipoDocCliente").Value.ToString
            bscPropietarioNroDoc.Text = dr.Cells("NroDocCliente").Value.ToString
            _entidad.Propietario.IdCliente = Long.Parse(bscCodigoCliente.Tag.ToString)
            Me.bscCodigoCliente.Enabled = True
        Else
            bscCodigoCliente.Text = ""
            bscCliente.Text = dr.Cells("NombreVisitante").Value.ToString
            bscCodigoCliente.Tag = ""
            cmbPropietarioTipoDoc.SelectedValue = dr.Cells("TipoDocVisitante").Value.ToString
            bscPropietarioNroDoc.Text = dr.Cells("NroDocVisitante").Value.ToString
            _entidad.Visitante.NroDocVisitante = Long.Parse(bscPropietarioNroDoc.Text)
            ' Reads back the combo's SelectedValue just assigned from the row, so the row's
            ' document type must be one of the combo's values.
            _entidad.Visitante.TipoDocVisitante.TipoDocumento = cmbPropietarioTipoDoc.SelectedValue.ToString
            Me.bscCodigoCliente.Enabled = False
            bscCodigoCliente.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Searches people by trimmed name for the person-mode lookup.
    ''' </summary>
    Private Sub bscPersonaNombre_BuscadorClick() Handles bscPersonaNombre.BuscadorClick

        Try
            _publicos.PreparaGrillaPersonas2(bscPersonaNombre)
            Dim Reglas As New Brivitia.SiCAP.Reglas.Personas
            Dim dtPorNombre As DataTable = Reglas.GetPorNombre(bscPersonaNombre.Text.Trim)
            bscPersonaNombre.Datos = dtPorNombre


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the document type through the combo's Text and then reads SelectedValue into the
    ''' entity, so the text must match a listed item. Afterwards the document type, number and
    ''' person name are locked; only choosing "PROPIETARIO" again re-enables the person name lookup.
    ''' </summary>
    Private Sub CargarDatosPersona(ByVal dr As DataGridViewRow)
        bscCodigoCliente.Text = ""
        bscPersonaNombre.Text = dr.Cells("NombrePersona").Value.ToString
        bscCodigoCliente.Tag = ""
        cmbPropietarioTipoDoc.Text = dr.Cells("TipoDocPersona").Value.ToString
        bscPropietarioNroDoc.Text = dr.Cells("NroDocPersona").Value.ToString
        _entidad.Persona.NroDocPersona = Long.Parse(bscPropietarioNroDoc.Text)
        _entidad.Persona.TipoDocPersona.TipoDocumento = cmbPropietarioTipoDoc.SelectedValue.ToString
        Me.cmbPropietarioTipoDoc.Enabled = False
        Me.bscPropietarioNroDoc.Enabled = False
        Me.bscPersonaNombre.Enabled = False
        bscCodigoCliente.Text = ""
    End Sub

    ''' <summary>
    ''' A picked row is passed to CargarDatosPersona; an empty selection does nothing.
    ''' </summary>
    Private Sub bscPersonaNombre_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPersonaNombre.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosPersona(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub

End Class
    End Namespace

' Edits one person record in a detail form built on BaseDetalle. OnLoad fills the lookup combos,
' binds the entity and its related objects to controls, then prepares either a new record
' (defaults and a proposed document number) or an existing one (enrolled fingerprints, photo and
' supplier). The selected access type decides whether the supplier group is enabled and the
' safety-induction expiry date is shown, and it stores a flag that Aceptar reads. Both supplier
' search boxes feed CargarDatosProveedor, which holds the chosen id and document values until
' Aceptar copies them onto the entity before the base save.
Imports Brivitia.SiCAP.Win
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Win
Imports Brivitia.Controles
Imports System.Windows.Forms
Imports System.Drawing

Namespace Brivitia.SiCAP.Win
Public Class PersonasDetalle
    Inherits BaseDetalle

    ''' <summary>
    ''' Created in OnLoad; the supplier search handlers use it, so they depend on the form having
    ''' loaded.
    ''' </summary>
    Private _publicos As Publicos
    Private _publicosBrivitia As Brivitia.Win.Publicos
    ''' <summary>
    ''' Active state as loaded, captured after binding so it reflects the entity rather than the
    ''' control default.
    ''' </summary>
    Private _ActivoAnterior As Boolean
    ''' <summary>
    ''' Set from the selected access type in cmbTipoAcceso_SelectedIndexChanged; Aceptar reads it to
    ''' decide which expiry date is saved.
    ''' </summary>
    Private _ControlaVtoInduccSeg As Boolean = False
    ''' <summary>
    ''' Id of the supplier last picked in either search box; while it stays 0, Aceptar leaves the
    ''' entity's supplier untouched.
    ''' </summary>
    Private _IdProveedor As Int64 = 0

    Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Stores the person that the base form binds and saves.
    ''' </summary>
    Public Sub New(ByVal entidad As Brivitia.SiCAP.Entidades.Persona)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me._entidad = entidad
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        _publicos = New Publicos
        _publicosBrivitia = New Brivitia.Win.Publicos
        _publicosBrivitia.CargaComboLocalidades(cmbLocalidad)
        _publicos.CargaComboTipoDocumento(cmbTipoDoc)
        _publicos.CargaComboTiposAccesos(cmbTipoAcceso)
        _publicos.CargaComboAreasComunes(cmbAreasComunes)

        ' Related objects are registered by name so BindearControles can bind controls to them as
        ' well as to the person.
        _liSources.Add("Localidad", _entidad.Localidad)
        _liSources.Add("TipoDocPersona", _entidad.TipoDocPersona)
        _liSources.Add("Proveedor", _entidad.Proveedor)

        Me.BindearControles(Me._entidad, _liSources)

        _ActivoAnterior = Me._entidad.Activo

        ' New record: set defaults and hide the fingerprint controls, since no fingerprints can
        ' exist for an unsaved person.
        If MyBase.StateForm = StateForm.Insertar Then
            chbActivo.Checked = True
            llbHuellasDigitales.Visible = False
            btnHuellasDigitales.Visible = False

            tbcSocio.SelectedTab = tbpDatos
            dtpFechaAlta.Value = DateTime.Now()
            ' Picker values are copied straight onto the entity so the dates are set even if the
            ' user never touches the pickers.
            _entidad.FechaAlta = dtpFechaAlta.Value
            _entidad.FechaNacimiento = dtpFechaNacimiento.Value
            ' The picker shows a 1900-01-01 placeholder while the entity holds Nothing until an
            ' access type that controls the date is chosen.
            dtpFechaVtoInduccSeguridad.Value = DateTime.Parse("1900-01-01")
            _entidad.FechaVtoInduccSeguridad = Nothing
            tbcSocio.SelectedTab = tbpUbicacion
            ' If this selects an item, cmbTipoDoc_SelectedIndexChanged proposes the next number
            ' for auto-incrementing types.
            cmbTipoDoc.Text = Publicos.TipoDocumentoPersona

            txtNroDoc.Focus()
        Else
            ' Parses txtNroDoc, so it relies on binding having filled the document number;
            ' non-numeric text throws here.
            DedosEnrolados()
            tbcSocio.SelectedTab = tbpFoto
            pcbFoto.Image = _entidad.Foto
            tbcSocio.SelectedTab = tbpDatos
            Dim _reglasTiposAccesos As New TiposAccesos
            Dim _tipoAcceso As TipoAcceso = _reglasTiposAccesos.GetUno(Me._entidad.IdTipoAcceso)
            ' For supplier-bound access types the code is placed in the search box and its button
            ' pressed, so the search and selection fill the name, tags and _IdProveedor as if the
            ' user had picked it.
            If _tipoAcceso.IndicaProveedor Then
                If Me._entidad.Proveedor IsNot Nothing AndAlso Me._entidad.Proveedor.IdProveedor > 0 Then
                    bscCodigoProv.Text = _entidad.Proveedor.CodigoProveedor.ToString
                    bscCodigoProv.PresionarBoton()
                End If
            End If
            tbcSocio.SelectedTab = tbpUbicacion
        End If

    End Sub

    Protected Overrides Function GetReglas() As Reglas.Base
        Return New Reglas.Personas()
    End Function

    ''' <summary>
    ''' The supplier check runs first; when it fails the base validation is skipped and only that
    ''' message is returned.
    ''' </summary>
    Protected Overrides Function ValidarDetalle() As String

        Dim Resultado As String

        If Me.grbProveedor.Enabled And Me.bscProveedor.Text = "" Then
            Resultado = "Debe Ingresar el Proveedor "
        Else
            Resultado = MyBase.ValidarDetalle()
        End If

        Return Resultado

    End Function

    Protected Overrides Sub Aceptar()

        Dim _persona As Persona = Me._entidad

        ' The access type decides whether this date is kept. When it does not control it, the
        ' entity gets Nothing, so the 1900-01-01 value the picker holds is never saved.
        If _ControlaVtoInduccSeg Then
            _persona.FechaVtoInduccSeguridad = Me.dtpFechaVtoInduccSeguridad.Value
        Else
            _persona.FechaVtoInduccSeguridad = Nothing
        End If


        ' Supplier data is copied only when a box reports a selection and an id was loaded; the
        ' entity's Proveedor must already exist. Example: a picked row with NroDocProveedor
        ' "30111" gives Tag "30111" and NroDocProveedor 30111, while a non-numeric tag gives 0.
        If (bscCodigoProv.Selecciono Or bscProveedor.Selecciono) And _IdProveedor <> 0 Then
            _persona.Proveedor.TipoDocProveedor = bscProveedor.Tag.ToString
            If IsNumeric(bscCodigoProv.Tag) Then
                _persona.Proveedor.NroDocProveedor = Int64.Parse(bscCodigoProv.Tag.ToString)
            Else
                _persona.Proveedor.NroDocProveedor = 0
            End If
            _persona.Proveedor.IdProveedor = _IdProveedor
        End If
        _persona = Nothing

        ' The base saves and sets HayError; on success the form closes, otherwise it stays open
        ' with focus on the document number.
        MyBase.Aceptar()

        If Not HayError Then
            Me.Close()
        End If
        txtNroDoc.Focus()
    End Sub

    ''' <summary>
    ''' Closes only when no error has been recorded; otherwise focus returns to the document type.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Not HayError Then
            Me.Close()
        End If
        cmbTipoDoc.Focus()
    End Sub

    Private Sub cmbTipoDoc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoDoc.SelectedIndexChanged

        ' A number is proposed only in insert mode with an item selected, so editing never
        ' replaces an existing number.
        If cmbTipoDoc.SelectedIndex >= 0 And MyBase.StateForm = StateForm.Insertar Then
            CargarProximoNumero()
        End If

    End Sub

    Private Sub btnBuscarImagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarImagen.Click

        Try
            If ofdArchivos.ShowDialog() = DialogResult.OK Then
                If Not String.IsNullOrEmpty(ofdArchivos.FileName) Then
                    Dim _anterior As Image = Me.pcbFoto.Image
                    ' Read through a memory copy so the file is not locked and the image keeps its format.
                    Me.pcbFoto.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(ofdArchivos.FileName)))
                    _entidad.Foto = Me.pcbFoto.Image
                    ' The old image is disposed only after the new one is assigned, so the box
                    ' never shows a disposed image; if reading fails, the photo is unchanged and a
                    ' message is shown.
                    If _anterior IsNot Nothing Then _anterior.Dispose()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub btnLimpiarImagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpiarImagen.Click
        Try
            _entidad.Foto = Nothing
            Me.pcbFoto.Image = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub bscNroDocProv_BuscadorClick() Handles bscCodigoProv.BuscadorClick
        Try
            _publicos.PreparaGrillaProveedores(bscCodigoProv)
            Dim _reglasProveedores As New Brivitia.Reglas.Proveedores
            ' Non-numeric text searches with code 0; for example "A12" becomes 0.
            Dim _codigo As Int64 = If(IsNumeric(bscCodigoProv.Text), Int64.Parse(bscCodigoProv.Text), 0)
            bscCodigoProv.Datos = _reglasProveedores.GetFiltradoPorCodigo(_codigo, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNroDocProv_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoProv.BuscadorSeleccion
        Try
            ' Both search boxes end in CargarDatosProveedor, so choosing in either one fills both.
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosProveedor(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscProveedorProv_BuscadorClick() Handles bscProveedor.BuscadorClick
        Try
            _publicos.PreparaGrillaProveedores(bscProveedor)
            Dim _reglasProveedores As New Brivitia.Reglas.Proveedores
            ' Searches by the trimmed name text.
            bscProveedor.Datos = _reglasProveedores.GetFiltradoPorNombre(bscProveedor.Text.Trim)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscProveedorProv_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscProveedor.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosProveedor(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbImprimirCredencial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimirCredencial.Click
        Try
            Cursor = Cursors.WaitCursor
            ' A non-numeric document number throws and is shown as a message; Finally restores the
            ' cursor in every case.
            Using dlgImpresionCredencial As New ImpresionCredencial(Me.cmbTipoDoc.Text, Int64.Parse(Me.txtNroDoc.Text.ToString))
                dlgImpresionCredencial.ConsultarAutomaticamente = True
                dlgImpresionCredencial.ShowDialog()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Proposes the highest stored number plus one for auto-incrementing types; for example, a
    ''' maximum of 1523 gives 1524. Callers guarantee an item is selected, so SelectedValue is set.
    ''' </summary>
    Private Sub CargarProximoNumero()
        Dim _reglasTiposDocumentos As New Brivitia.Reglas.TiposDocumento
        Dim _tipoDocumento As TipoDocumento = _reglasTiposDocumentos.GetUno(cmbTipoDoc.SelectedValue.ToString)
        If _tipoDocumento.EsAutoincremental Then
            Dim _reglasPersonas As New Brivitia.SiCAP.Reglas.Personas
            Dim _nuevoNumero As Int64 = _reglasPersonas.GetNroDocumentoMaximo(cmbTipoDoc.SelectedValue.ToString) + 1
            txtNroDoc.Text = _nuevoNumero.ToString
        End If
    End Sub

    ''' <summary>
    ''' Expects the grid row to carry these column names; the tags keep document values that Aceptar
    ''' later writes onto the entity.
    ''' </summary>
    Private Sub CargarDatosProveedor(ByVal dr As System.Windows.Forms.DataGridViewRow)
        bscCodigoProv.Text = dr.Cells("CodigoProveedor").Value.ToString
        bscProveedor.Text = dr.Cells("NombreProveedor").Value.ToString
        bscCodigoProv.Tag = dr.Cells("NroDocProveedor").Value.ToString
        bscProveedor.Tag = dr.Cells("TipoDocProveedor").Value.ToString
        _IdProveedor = Int64.Parse(dr.Cells("IdProveedor").Value.ToString)

    End Sub

    ''' <summary>
    ''' Builds the label from fingerprint positions; positions 1, 3 and 7 give "Huellas
    ''' Digitales(D1-D3-D7)". With no rows the label text is left as it is.
    ''' </summary>
    Private Sub DedosEnrolados()
        Dim _reglasPersonas As New Reglas.Personas
        Dim _tablaHuellas As DataTable
        Dim _huellasEnroladas As String = ""
        _tablaHuellas = _reglasPersonas.RecuperarHuellas(cmbTipoDoc.Text, Int64.Parse(txtNroDoc.Text.ToString))
        If _tablaHuellas.Rows.Count > 0 Then
            For Each _row As DataRow In _tablaHuellas.Rows
                Dim posicion As Integer = Integer.Parse(_row.Item("Posicion").ToString())
                If _huellasEnroladas = "" Then
                    _huellasEnroladas &= "D" & posicion
                Else
                    _huellasEnroladas &= "-D" & posicion
                End If
            Next
            llbHuellasDigitales.Text = "Huellas Digitales(" & _huellasEnroladas & ")"
        End If
    End Sub

    Private Sub cmbTipoAcceso_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoAcceso.SelectedIndexChanged
        Try
            Dim _reglasTiposAccesos As TiposAccesos
            Dim _tipoAcceso As New TipoAcceso

            ' SelectedValue can be Nothing while the combo is being filled or bound, so nothing is
            ' evaluated then.
            If cmbTipoAcceso.SelectedValue Is Nothing Then
                Exit Sub
            End If

            _reglasTiposAccesos = New TiposAccesos
            _tipoAcceso = _reglasTiposAccesos.GetUno(cmbTipoAcceso.SelectedValue.ToString)

            If _tipoAcceso.IndicaProveedor Then
                Me.grbProveedor.Enabled = True
            Else
                Me.grbProveedor.Enabled = False
                ' Clearing both boxes and their Selecciono flags stops Aceptar from copying a
                ' supplier, even though _IdProveedor keeps its last value.
                Me.bscCodigoProv.Text = "0"
                Me.bscCodigoProv.Selecciono = False
                Me.bscProveedor.Text = String.Empty
                Me.bscProveedor.Selecciono = False
            End If

            _ControlaVtoInduccSeg = _tipoAcceso.ControlaVtoInduccSeg
            If _tipoAcceso.ControlaVtoInduccSeg Then
                Me.dtpFechaVtoInduccSeguridad.Visible = True
                Me.lblControlaVtoInduccSeg.Visible = True
            Else
                Me.dtpFechaVtoInduccSeguridad.Visible = False
                Me.lblControlaVtoInduccSeg.Visible = False
                ' Resets the picker to the same placeholder OnLoad uses; Aceptar saves Nothing in
                ' this case.
                Me.dtpFechaVtoInduccSeguridad.Value = DateTime.Parse("1900-01-01")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnHuellasDigitales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHuellasDigitales.Click
        Dim _persona As Entidades.Persona
        Dim _reglas As New SiCAP.Reglas.Personas
        ' Reloads the person by type and number rather than using the bound entity, so it reflects
        ' the stored record.
        _persona = _reglas.GetUno(cmbTipoDoc.Text, Int64.Parse(txtNroDoc.Text.ToString))
        Using _regHuellasDigitales As New RegistroHuellasDigitales(_persona)
            _regHuellasDigitales.ShowDialog()
        End Using
    End Sub

    Private Sub llbHuellasDigitales_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbHuellasDigitales.LinkClicked
        ' The plain label text means no fingerprints are enrolled, so enrolment starts directly;
        ' otherwise the user confirms first. The label is refreshed afterwards in both cases.
        If llbHuellasDigitales.Text = "Huellas Digitales" Then
            Enrolamiento()
        Else
            If System.Windows.Forms.MessageBox.Show("Realmente desea volver a realizar el enrolamiento?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                Enrolamiento()
            End If
        End If
        DedosEnrolados()
    End Sub

    Private Sub Enrolamiento()
    End Sub
End Class
End Namespace

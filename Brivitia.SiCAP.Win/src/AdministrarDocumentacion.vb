' Windows form for viewing and editing a DocumentoEmpresa and the list of persons attached to it.
' OnLoad fills the combos, binds the entity to the controls and either sets default dates for a
' new record or shows the stored persons. The two search boxes look up persons belonging to the
' entity's supplier, and a chosen row fills the entry fields. The insert and delete buttons then
' change _entidad.Personas. After each change the grid is given a fresh array of that list, so the
' list is the real data and the grid only displays a copy of it.
Imports System.Data.SqlClient
Imports Brivitia.Entidades
Imports Brivitia.SiCAP.Entidades
Imports System.Drawing
Imports Brivitia.SiCAP.Win

Namespace Brivitia.SiCAP.Win
Public Class AdministrarDocumentacion
    Inherits BaseDetalle

    ''' <summary>
    ''' This constructor only builds the controls and does not assign _entidad.
    ''' </summary>
    Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
    End Sub
    'Este constructor es utilizado cuando Accedo por eventAggregator.
    'Elijo una entidad y la quiero administrar o visualizar
    Public Sub New(ByVal entidad As Brivitia.SiCAP.Entidades.DocumentoEmpresa)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' This is the object that OnLoad binds and that the person add and remove methods change.
        _entidad = entidad

    End Sub

#Region "Variables"

    ''' <summary>
    ''' Created in OnLoad; the search handlers call it, so they rely on the form having loaded
    ''' first.
    ''' </summary>
    Private _publicos As Publicos
    Private _estaCargando As Boolean = True

#End Region

#Region "Main"


    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            '-------------------------------------------------------
            'Funcion que bindea los controles de la page con la entidad
            '-------------------------------------------------------

            _publicos = New Publicos
            ' The combos are filled before BindearControles so the bound values have items to
            ' match.
            _publicos.CargaComboTipoDocumento(cmbTipoDocPersona)
            cmbTipoDocPersona.SelectedValue = Publicos.TipoDocumentoPersona
            _publicos.CargaComboDocumentosControl(cmbTipoDocumentoControl, "E")

            BindearControles(_entidad, _liSources)

            ' The current user's name is written on every load, for both new and existing records.
            _entidad.IdUsuario = Brivitia.Entidades.Usuario.Actual.Nombre

            ' A new record gets all three dates set to now; an existing one locks the entry date
            ' and shows its stored persons.
            If Me.StateForm = StateForm.Insert Then
                _entidad.FechaIngreso = DateTime.Now
                _entidad.FechaDesde = DateTime.Now
                _entidad.FechaHasta = DateTime.Now
            Else
                dtpFechaIngreso.Enabled = False

                cmbTipoDocPersona.Enabled = True
                bscNroDocPersona.Enabled = True
                bscPersonaNombre.Enabled = True
                ' ToArray gives the grid a copy, so later changes to Personas appear only when
                ' DataSource is assigned again, as the add and remove methods do.
                dgvVisitantes.DataSource = _entidad.Personas.ToArray()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base

        Return New Brivitia.SiCAP.Reglas.DocumentosEmpresas

    End Function

    Protected Overrides Function ValidarDetalle() As String
        ' Checks run in order and return the first message found; an empty string means the detail
        ' is valid.
        If cmbTipoDocumentoControl.SelectedIndex = -1 Then
            cmbTipoDocumentoControl.Focus()
            Return "Debe elegir un Tipo de Documento a controlar."
        End If

        ' The grid row count matches _entidad.Personas because the grid is rebound after every
        ' change.
        If dgvVisitantes.Rows.Count = 0 Then
            Return "Debe ingresar una Persona."
        End If

        Return ""
    End Function

#End Region

#Region "Eventos"


    Private Sub bscNroDocPersona_BuscadorClick() Handles bscNroDocPersona.BuscadorClick
        Dim nroDoc As Long
        Dim personas As Brivitia.SiCAP.Reglas.Personas

        Try
            ' With an empty box nroDoc stays -1 and is passed as the filter; text that is not a
            ' number makes Long.Parse throw, and the message box shows the error.
            nroDoc = -1
            personas = New Brivitia.SiCAP.Reglas.Personas
            _publicos.PreparaGrillaPersonas2(bscNroDocPersona)
            If bscNroDocPersona.Text.Trim.Length > 0 Then
                nroDoc = Long.Parse(bscNroDocPersona.Text.Trim)
            End If

            ' Results are filtered by the selected document type, the number and the supplier id
            ' of the entity being edited.
            bscNroDocPersona.Datos = personas.GetFiltradoPorIdProveedor(cmbTipoDocPersona.SelectedValue.ToString, nroDoc, _entidad.Proveedor.IdProveedor, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub bscNroDocPersona_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDocPersona.BuscadorSeleccion
        Try
            ' A Nothing row means nothing was chosen, and the fields are left unchanged.
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosPersona(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub bscPersonaNombre_BuscadorClick() Handles bscPersonaNombre.BuscadorClick
        Dim personas As Brivitia.SiCAP.Reglas.Personas

        Try
            _publicos.PreparaGrillaPersonas2(bscPersonaNombre)
            personas = New Brivitia.SiCAP.Reglas.Personas

            bscPersonaNombre.Datos = personas.GetPorNombreProveedorId(bscPersonaNombre.Text.Trim, _entidad.Proveedor.IdProveedor)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub

    Private Sub bscPersonaNombre_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscPersonaNombre.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosPersona(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' HayError decides whether the form may close; the form stays open while an error is
        ' reported.
        If Not Me.HayError Then
            Me.Close()
        End If
    End Sub

    Private Sub btnInsertarPersona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertarPersona.Click
        Try
            CargarPersonaAGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the current entity through the rules object, shows a notice and closes the form,
    ''' without asking for confirmation.
    ''' </summary>
    Private Sub tsbEliminarDocumentoEmpresa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim reglas As Brivitia.SiCAP.Reglas.DocumentosEmpresas
        Dim gen As New Brivitia.SiCAP.Entidades.DocumentoEmpresa

        reglas = New Brivitia.SiCAP.Reglas.DocumentosEmpresas
        reglas.Borrar(_entidad)

        MessageBox.Show("Se Eliminó la Visita/Trabajo ", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()

    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()

    End Sub

    Private Sub btnEliminarPersona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarPersona.Click
        Try
            EliminarPersonaDeGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#End Region

#Region "Metodos"

    ''' <summary>
    ''' Copies the three columns of the chosen row into the entry fields, then moves focus to the
    ''' insert button so the person can be added next.
    ''' </summary>
    Private Sub CargarDatosPersona(ByVal dr As DataGridViewRow)
        cmbTipoDocPersona.Text = dr.Cells("TipoDocPersona").Value.ToString
        bscNroDocPersona.Text = dr.Cells("NroDocPersona").Value.ToString
        bscPersonaNombre.Text = dr.Cells("NombrePersona").Value.ToString
        btnInsertarPersona.Focus()
    End Sub

    Private Sub CargarPersonaAGrilla()

        ' Both the number and the name are needed; if either is empty the method returns without a
        ' message.
        If String.IsNullOrEmpty(bscNroDocPersona.Text) Or String.IsNullOrEmpty(bscPersonaNombre.Text) Then
            Exit Sub
        End If

        Dim per As New Persona
        per.TipoDocPersona.TipoDocumento = cmbTipoDocPersona.Text
        ' A number that is not numeric throws here, and btnInsertarPersona_Click shows the error.
        per.NroDocPersona = Long.Parse(bscNroDocPersona.Text)
        per.NombrePersona = bscPersonaNombre.Text
        ' Duplicates are detected by document type and number only: if DNI 123 is already listed,
        ' adding DNI 123 under a different name is rejected.
        If ExistePersona(per) Then
            MessageBox.Show("La persona ya fue ingresado.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            bscNroDocPersona.Text = String.Empty
            bscPersonaNombre.Text = String.Empty
            Me.bscNroDocPersona.Focus()
            Exit Sub
        End If

        Dim perx As Brivitia.SiCAP.Entidades.Persona
        ' A second lookup copies the phone numbers and access type from the stored person, because
        ' the search row supplies only the type, number and name.
        perx = New Brivitia.SiCAP.Reglas.Personas().GetUno(cmbTipoDocPersona.Text, Long.Parse(bscNroDocPersona.Text))
        per.Celular = perx.Celular
        per.Telefono = perx.Telefono
        per.IdTipoAcceso = perx.IdTipoAcceso

        _entidad.Personas.Add(per)
        dgvVisitantes.DataSource = _entidad.Personas.ToArray()

        ' The fields are reset to the default document type for the next entry.
        cmbTipoDocPersona.SelectedValue = Publicos.TipoDocumentoPersona
        bscNroDocPersona.Text = String.Empty
        bscPersonaNombre.Text = String.Empty
        Me.cmbTipoDocPersona.Focus()
    End Sub

    Private Function ExistePersona(ByVal pers As Persona) As Boolean
        ' Any stops at the first person with the same document type and number.
        Return (From per As Brivitia.SiCAP.Entidades.Persona In DirectCast(_entidad, DocumentoEmpresa).Personas
                Where per.TipoDocPersona.TipoDocumento.ToString() = pers.TipoDocPersona.TipoDocumento.ToString() And
                    per.NroDocPersona = pers.NroDocPersona
                Select per).Any
    End Function

    Private Sub EliminarPersonaDeGrilla()
        ' With no row selected, nothing is removed.
        If dgvVisitantes.CurrentRow Is Nothing Then Exit Sub

        Dim persona As Brivitia.SiCAP.Entidades.Persona = CType(dgvVisitantes.CurrentRow.DataBoundItem, Brivitia.SiCAP.Entidades.Persona)

        ' Removes the first person whose type and number match the selected row; the loop exits
        ' right after Remove so it does not keep enumerating a collection it has just changed.
        For Each per As Brivitia.SiCAP.Entidades.Persona In _entidad.Personas
            If per.TipoDocPersona.TipoDocumento.ToString() = persona.TipoDocPersona.TipoDocumento.ToString() And per.NroDocPersona = persona.NroDocPersona Then
                _entidad.Personas.Remove(per)
                Exit For
            End If
        Next
        ' The grid is rebound so the removed person disappears from view.
        dgvVisitantes.DataSource = _entidad.Personas.ToArray

    End Sub

#End Region
End Class
End Namespace

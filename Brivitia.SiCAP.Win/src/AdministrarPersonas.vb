' A Windows Forms detail screen edits a DocumentoPersona entity held in the inherited _entidad
' field. On load it fills the document-type combo using the "P" argument, binds the controls to
' the entity and stamps the current user's name on it. New records get their three dates set to
' the current time, while existing ones keep their entry date locked. GetReglas supplies the
' DocumentosPersonas rules object, ValidarDetalle checks that a document type is chosen, and
' Accept closes the form only when HayError is false.
Namespace Brivitia.SiCAP.Win
Public Class AdministrarPersonas
    Inherits BaseDetalle

#Region "Atributos"

    Private _publicos As Publicos
    Private _estaCargando As Boolean = True
#End Region

#Region "Constructores"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The given entity becomes the one OnLoad binds and edits.
    ''' </summary>
    Public Sub New(ByVal entidad As Brivitia.SiCAP.Entidades.DocumentoPersona)
        InitializeComponent()
        _entidad = entidad
    End Sub
#End Region

#Region "Metodos Generador"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try

            _publicos = New Publicos
            Me._publicos.CargaComboDocumentosControl(cmbTipoDocumentoControl, "P") 'Cargo Combos       
            ' ----------------------------------------------------------------------------------------------
            ' Las entidades, al no saber a quien están vinculadas (UI, DB, etc) exigen que se inicialicen
            ' las FK o PK, a no dejar valores por defecto, para lo cuál, si controlo con el 
            ' usuario (permitiendo borrar valores en la DB) debo hacerlo desde la UI
            ' ----------------------------------------------------------------------------------------------

            Me.BindearControles(Me._entidad, Me._liSources) 'Realizo el Bind de las propiedades        
            ' This is set after binding and on every load, so edited records also take the current
            ' user's name.
            CType(Me._entidad, Brivitia.SiCAP.Entidades.DocumentoPersona).IdUsuario = Brivitia.Entidades.Usuario.Actual.Nombre
            ' In new mode, Date.Now is read separately for each date, so the three values can
            ' differ by a few ticks.
            If Me.StateForm = StateForm.Alta Then
                CType(Me._entidad, Brivitia.SiCAP.Entidades.DocumentoPersona).FechaIngreso = Date.Now
                CType(Me._entidad, Brivitia.SiCAP.Entidades.DocumentoPersona).FechaDesde = Date.Now
                CType(Me._entidad, Brivitia.SiCAP.Entidades.DocumentoPersona).FechaHasta = Date.Now
            Else
                ' For an existing record the entry date stays as loaded and cannot be edited.
                dtpFechaIngreso.Enabled = False
            End If

        Catch ex As Exception
            ' Any load failure is shown as an information message, and the form stays open,
            ' possibly only partly filled.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        Return New Brivitia.SiCAP.Reglas.DocumentosPersonas()
    End Function

#End Region


#Region "Metodos Miembro"

    Protected Overrides Function ValidarDetalle() As String
        ' A SelectedIndex of -1 means nothing is picked; returning a non-empty message reports
        ' failure, and "" means valid.
        If Not Me.cmbTipoDocumentoControl.SelectedIndex <> -1 Then
            cmbTipoDocumentoControl.Focus()
            Return "Debe elegir un Tipo de Documento a controlar."
        End If

        Return ""
    End Function

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAceptar.Click
        If Not Me.HayError Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' No Handles clause appears here, so this runs only if it is wired elsewhere.
    ''' </summary>
    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    Private Function ExistePersona(ByVal pers As Brivitia.SiCAP.Entidades.Persona) As Boolean
        Dim oDocPersona As Brivitia.SiCAP.Entidades.DocumentoPersona = CType(Me._entidad, Brivitia.SiCAP.Entidades.DocumentoPersona)

        ' A match needs the same document type, compared as text, and the same number. For
        ' example, with type DNI and number 123, a listed person with DNI and 124 does not match.
        ' The first match returns True.
        For Each per As Brivitia.SiCAP.Entidades.Persona In oDocPersona.Personas.Where( _
            Function(per1 As Brivitia.SiCAP.Entidades.Persona) per1.TipoDocPersona.TipoDocumento.ToString = pers.TipoDocPersona.TipoDocumento.ToString And _
            per1.NroDocPersona = pers.NroDocPersona)
            Return True
        Next
        Return False
    End Function

#End Region

End Class
End Namespace

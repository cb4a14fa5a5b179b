Namespace Brivitia.SiCAP.Win
Public Class VisitantesDetalle

#Region "Atributos"

    Private _publicos As Publicos
    Private _publicosBrivitia As Brivitia.Win.Publicos

#End Region

#Region "Constructores"

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal entidad As Entidades.Visitante)
        InitializeComponent()
        _entidad = entidad
    End Sub

#End Region

#Region "Métodos"

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        ' Both combos are filled before BindearControles, so the bound document type and locality
        ' can find their items.
        _publicos = New Publicos
        _publicosBrivitia = New Brivitia.Win.Publicos
        _publicos.CargaComboTipoDocumento(cmbTipoDocVisitante)
        _publicosBrivitia.CargaComboLocalidades(cmbLocalidad)

        ' The keys are the prefixes of the dotted bindings "TipoDocVisitante.TipoDocumento" and
        ' "Localidad.IdLocalidad".
        _liSources.Add("TipoDocVisitante", _entidad.TipoDocVisitante)
        _liSources.Add("Localidad", _entidad.Localidad)
        ' The dotted bindings are resolved against the objects registered just above.
        BindearControles(_entidad, _liSources)

        If StateForm = StateForm.Insertar Then
            chbActivo.Checked = True
            dtpFechaAlta.Value = Date.Today
            ' The picker values are copied into the record because its dates otherwise stay at
            ' DateTime.MinValue.
            _entidad.FechaAlta = dtpFechaAlta.Value
            _entidad.FechaNacimiento = dtpFechaNacimiento.Value
            ' A new visitor starts with the document type from Publicos.TipoDocumentoPersona.
            cmbTipoDocVisitante.SelectedValue = Publicos.TipoDocumentoPersona
            txtNroDocVisitante.Focus()
        Else
            ' When editing, document type and number are locked because they are the key the list
            ' uses to reload the visitor.
            cmbTipoDocVisitante.Enabled = False
            txtNroDocVisitante.Enabled = False
        End If
    End Sub

    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        Return New Brivitia.SiCAP.Reglas.Visitantes
    End Function

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The form closes only when HayError reports no error.
        If Me.HayError = False Then Me.Close()
    End Sub

#End Region
End Class
End Namespace

Namespace Brivitia.SiCAP.Win
''' <summary>
''' Detail form for one access-type image record: it loads the types into the combo, binds the
''' record, and keeps the chosen card background as the record's bytes.
''' </summary>
Public Class TiposAccesosImagenesDetalle

#Region "Atributos"

    Private _publicos As Publicos

#End Region

#Region "Constructores"

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal entidad As Entidades.TipoAccesoImagen)
        InitializeComponent()
        ' OnLoad reads _entidad, including its Foto, so this constructor supplies the record that
        ' the form edits.
        _entidad = entidad
    End Sub

#End Region

#Region "Métodos"

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        _publicos = New Publicos
        ' The combo is filled before binding, so the bound value can select an item that already
        ' exists.
        _publicos.CargaComboTiposAccesos(cmbTipoAcceso)
        BindearControles(_entidad)
        ' The picture is filled from the record's stored bytes after binding.
        picFoto.Image = Entidades.Publicos.GetFotoFromBites(_entidad.Foto)
        If StateForm = StateForm.Insertar Then txtIdTipoAccesoImagen.Focus()
    End Sub

    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        Return New Brivitia.SiCAP.Reglas.TiposAccesosImagenes
    End Function

    Protected Overrides Function ValidarDetalle() As String
        ' Any non-empty text is the error message; an empty string means the record passed this
        ' check.
        If _entidad.Foto Is Nothing Then Return "Falta la imagen de la credencial."
        Return ""
    End Function

    ''' <summary>
    ''' The card background chosen from a file: shown, and kept as the entity's bytes.
    ''' </summary>
    Private Sub btnFoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFoto.Click
        ' If the dialog is cancelled, the current image and bytes stay as they were.
        If ofdFoto.ShowDialog() = DialogResult.OK Then
            ' The whole file is read into the record, so ValidarDetalle passes from then on.
            _entidad.Foto = IO.File.ReadAllBytes(ofdFoto.FileName)
            picFoto.Image = Entidades.Publicos.GetFotoFromBites(_entidad.Foto)
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The form closes only when HayError reports no error, so a failed save keeps the entered
        ' data open.
        If Me.HayError = False Then Me.Close()
    End Sub

#End Region
End Class
End Namespace

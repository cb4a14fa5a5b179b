' Edits a single infraction type. The constructor stores the entity, and on load the entity is
' bound to the controls. When the form is inserting, the code box is also pre-filled with a
' proposed next code. Accept closes the form only when HayError reports no error.
Imports Brivitia.Controles
Namespace Brivitia.SiCAP.Win
Public Class TiposInfraccionesDetalle

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub
    Public Sub New(ByVal entidad As Entidades.TipoInfraccion)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        Me._entidad = entidad
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.BindearControles(_entidad)

        If Me.StateForm = StateForm.Insertar Then
            Me.CargarProximoCodigo()
        End If
    End Sub

    Private Sub cargaComboRubroServicioEmbarcacion(ByVal combo As Brivitia.Controles.ComboBox)
        Dim rs As New Reglas.TiposInfracciones
        combo.DisplayMember = "NombreRubroServicioEmbarcacion"
        combo.ValueMember = "IdRubroServicioEmbarcacion"
        combo.DataSource = rs.GetAll
        ' Setting -1 after binding leaves no item preselected.
        combo.SelectedIndex = -1
    End Sub

    Protected Overrides Function GetReglas() As Reglas.Base
        Return New Reglas.TiposInfracciones()
    End Function

    Protected Overrides Sub LimpiarControles()
        MyBase.LimpiarControles()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Not Me.HayError Then
            Me.Close()
        End If

        Me.txtIdTipoInfraccion.Focus()
    End Sub

    Private Sub CargarProximoCodigo()
        Dim rs As New Reglas.TiposInfracciones
        ' The proposal is the current maximum plus one, so a maximum of 41 shows "42".
        Dim localMax As Long = rs.GetCodigoMaximo() + 1
        Me.txtIdTipoInfraccion.Text = localMax.ToString()
    End Sub
End Class
End Namespace

' Edits one infraction: on load it fills the type combo, binds the entity, then either proposes a
' new active record or copies the existing one's values into the controls. The Accept button
' closes the form only when HayError reports no error.
Imports Brivitia.Entidades
Imports Brivitia.Reglas

Namespace Brivitia.SiCAP.Win
Public Class InfraccionesDetalle

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal entidad As Entidades.Infraccion)
        InitializeComponent()
        _entidad = entidad
    End Sub
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        cargaComboTipoInfracciones(Me.cmbTipoInfraccion)
        ' The entity's type is registered under "TipoInfraccion" before BindearControles runs on
        ' the same entity.
        Me._liSources.Add("TipoInfraccion", CType(Me._entidad, SiCAP.Entidades.Infraccion).TipoInfraccion)
        Me.BindearControles(Me._entidad)
        If Me.StateForm = StateForm.Alta Then
            Me.chbActivo.Checked = True
            CargarProximoCodigo()
        ElseIf Me.StateForm = StateForm.Actualizar Then
            With CType(Me._entidad, SiCAP.Entidades.Infraccion)
                txtNombreTipoInfraccion.Text = .NombreInfraccion.ToString
                ' The combo's values come from IdTipoInfraccion, and the id is set here as text.
                cmbTipoInfraccion.SelectedValue = .TipoInfraccion.IdTipoInfraccion.ToString
                txtPrecio.Text = .Precio.ToString
                chbActivo.Checked = .Activo
            End With
        End If
    End Sub

    Private Overloads Sub cargaComboTipoInfracciones(ByVal combo As Controles.ComboBox)
        Dim tiposInfrac As Reglas.TiposInfracciones = New Reglas.TiposInfracciones()
        combo.DisplayMember = "NombreTipoInfraccion"
        combo.ValueMember = "IdTipoInfraccion"
        combo.DataSource = tiposInfrac.GetAll
        ' No type is preselected, so in Alta the user has to pick one.
        combo.SelectedIndex = -1
    End Sub

    Protected Overrides Function GetReglas() As Reglas.Base
        Return New SiCAP.Reglas.Infracciones
    End Function

    Protected Overrides Sub LimpiarControles()
        MyBase.LimpiarControles()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Not Me.HayError Then
            Me.Close()
        End If
        ' Runs whether or not the form closed; when validation fails, focus returns to the code
        ' box.
        txtIdInfraccion.Focus()
    End Sub
    Private Sub CargarProximoCodigo()
        ' Proposes the highest existing code plus one, e.g. 41 gives 42; it is only text in the
        ' box.
        Dim id As Long = New SiCAP.Reglas.Infracciones().GetCodigoMaximo() + 1
        txtIdInfraccion.Text = id.ToString()
    End Sub
End Class
End Namespace

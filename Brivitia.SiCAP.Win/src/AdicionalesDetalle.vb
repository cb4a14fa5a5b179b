Namespace Brivitia.SiCAP.Win
Public Class AdicionalesDetalle

#Region "Constructores"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Keeps the entity so that OnLoad can bind it to the controls once the form loads.
    ''' </summary>
    Public Sub New(ByVal entidad As Entidades.Adicional)
        InitializeComponent()
        _entidad = entidad
    End Sub

#End Region

#Region "Métodos"

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        BindearControles(_entidad)

        ' Binding runs first, so in insert mode these defaults of an active record and focus on
        ' the id field override whatever was bound.
        If StateForm = StateForm.Insertar Then
            chbActivo.Checked = True
            txtIdAdicional.Focus()
        End If
    End Sub

    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        Return New Brivitia.SiCAP.Reglas.Adicionales
    End Function

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The form stays open while HayError is True.
        If Me.HayError = False Then Me.Close()
    End Sub

#End Region
End Class
End Namespace

Imports Brivitia.Reglas
Namespace Brivitia.SiCAP.Win
Public Class TiposAccesosDetalle
    Inherits BaseDetalle

#Region "Constructores"

    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
        ' Opened from the menu it creates a new access type.
        Me._entidad = New Entidades.TipoAcceso

    End Sub

    Public Sub New(ByVal entidad As Entidades.TipoAcceso)

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
        ' OnLoad binds the controls to this entity.
        Me._entidad = entidad

    End Sub

#End Region

#Region "Overrides"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.BindearControles(Me._entidad)

        ' Interview and load-data flags appear only when gated-community access is enabled.
        chbNecesitaEntrevista.Visible = Publicos.MuestraAccesoBarrios
        chbSolicitaDatosCarga.Visible = Publicos.MuestraAccesoBarrios
    End Sub

    Protected Overrides Function GetReglas() As Reglas.Base
        Return New Reglas.TiposAccesos()
    End Function

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The dialog closes only when HayError is false; otherwise it stays open for correction.
        If Not Me.HayError Then
            Me.Close()
        End If
        Me.txtIdTipoAcceso.Focus()
    End Sub

#End Region

End Class
End Namespace

''' <summary>
''' Detail form for one tournament type. The constructor keeps the entity, OnLoad binds it to the
''' controls, and in insert mode the ID box is prefilled with the next number from the rules.
''' </summary>
Public Class TiposTorneosDetalle
    Inherits Brivitia.Win.BaseDetalle

    Sub New()
        InitializeComponent()
    End Sub

    Sub New(ByVal entidad As Entidades.TipoTorneo)
        InitializeComponent()
        Me._entidad = entidad
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Me.BindearControles(Me._entidad)

        If Me.StateForm = Brivitia.Win.StateForm.Insertar Then
            '= Antes de cargar colocar el nro. sig.
            Me.CargarProximoNumero()
        End If

    End Sub

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Reglas.TiposTorneos
    End Function

    '' Cargar Proximo Nro en TxtId 
    Private Sub CargarProximoNumero()

        Dim torneos As New Reglas.TiposTorneos
        ' The format "####0" adds no padding but always prints at least one digit, so 12 shows as
        ' "12" and 0 as "0".
        Me.txtId.Text = torneos.GetProximoId().ToString("####0")

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If (Not Me.HayError) Then
            Me.Close()
        End If
        ' Runs even after Close, so when HayError holds the form stays open with focus back on the
        ' ID box.
        Me.txtId.Focus()
    End Sub

End Class

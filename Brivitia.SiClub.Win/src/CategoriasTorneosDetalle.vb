' Edit form for one tournament category built on an inherited detail form. On load, the category
' given to the constructor is bound to the controls, and when inserting, the id box is pre-filled
' with the next id from the rules.
Imports Brivitia.Reglas
Imports Brivitia.Controles
Imports Brivitia.Win
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas

Public Class CategoriasTorneosDetalle

#Region "Constructores"

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal entidad As CategoriaTorneo)
        InitializeComponent()
        Me._entidad = entidad
    End Sub

#End Region

#Region "Métodos Sobrecargados"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Me.BindearControles(Me._entidad)

        If MyBase.StateForm = StateForm.Insert Then
            Me.CargarProximoNumero()
        End If
    End Sub

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New CategoriasTorneos
    End Function

#End Region

#Region "Métodos Privados"

    Private Sub CargarProximoNumero()
        Dim reglas As New CategoriasTorneos
        ' The "####0" format always prints at least one digit, so 0 shows as "0" and 42 as "42".
        Me.txtId.Text = reglas.GetProximoId.ToString("####0")
    End Sub

#End Region

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The form closes only when HayError is false, and otherwise it stays open with focus on
        ' the id box.
        If Not HayError Then Me.Close()
        Me.txtId.Focus()
    End Sub

End Class

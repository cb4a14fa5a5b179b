' Edit form for a single MotivoQuiebre: the constructor stores the entity passed by the list form,
' and OnLoad binds the controls to it. The entity therefore has to be supplied before the form
' loads.
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Dominios.Entidades

Namespace Brivitia.Dominios.Win
    Public Class MotivosQuiebresDetalle

#Region "Constructores"

        Public Sub New()
            MyBase.New()
            Me.InitializeComponent()
        End Sub

        Public Sub New(ByVal entidad As Dominios.Entidades.MotivoQuiebre)
            MyBase.New()
            Me.InitializeComponent()
            Me._entidad = entidad
        End Sub

#End Region

#Region "Metodos Auxiliares"

        Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
            MyBase.OnLoad(e)
            Me.BindearControles(Me._entidad)
        End Sub

        ''' <summary>
        ''' Returns the same MotivosQuiebres rules type the list form uses.
        ''' </summary>
        Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
            Return New Brivitia.Dominios.Reglas.MotivosQuiebres()
        End Function

#End Region

        Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        End Sub
      
    End Class

End Namespace

' Edit form for one NovedadEstado: the entity passed to the constructor is bound to the controls
' after the base load, and GetReglas supplies the NovedadesEstados client. Accept closes the form
' only when HayError is false.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Cliente

Public Class NovedadesEstadosDetalle
   Inherits Brivitia.CysaBex.Win.BaseDetalle

#Region "Constructores"
   Public Sub New()
      Me.InitializeComponent()
   End Sub
   Public Sub New(ByVal entidad As Brivitia.CysaBex.Entidades.NovedadEstado)
      Me.InitializeComponent()
      Me._entidad = entidad
   End Sub
#End Region

   Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
      MyBase.OnLoad(e)
      ' Binding needs _entidad, so use the entity constructor.
      Me.BindearControles(_entidad)
   End Sub

   Protected Overrides Function GetReglas() As BaseCliente
      Return New Brivitia.CysaBex.Cliente.NovedadesEstados()
   End Function

   Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
      If Not Me.HayError Then
         Me.Close()
      End If
      ' When HayError keeps the form open, focus returns to the state code field.
      Me.txtIdEstadoNovedad.Focus()
   End Sub

End Class

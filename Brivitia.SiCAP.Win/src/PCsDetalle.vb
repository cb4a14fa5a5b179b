Imports Brivitia.Win
Namespace Brivitia.SiCAP.Win
Public Class PCsDetalle
    Inherits BaseDetalle

#Region " Código generado por el Diseñador de Windows Forms "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub
    Public Sub New(ByVal entidad As Entidades.PC)

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        MyBase._entidad = entidad
        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub
   
#End Region
  
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        Dim pub As New Publicos
        ' The combo is filled before binding so its SelectedValue can match the gate's IdPorteria.
        pub.CargaComboPorterias(cmbPorterias)

        ' Registered under "Porteria" because the combo binds to Porteria.IdPorteria.
        MyBase._liSources.Add("Porteria", CType(MyBase._entidad, Entidades.PC).Porteria)
        MyBase.BindearControles(MyBase._entidad, MyBase._liSources)

    End Sub
    Protected Overrides Function GetReglas() As Reglas.Base
        Return New Reglas.PCs()
    End Function

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The form stays open on error, and focus goes back to the name field either way.
        If Not Me.HayError Then
            Me.Close()
        End If
        txtNombrePC.Focus()
    End Sub

    Protected Overrides Function ValidarDetalle() As String

        Dim CtrlAcces As String
        Dim NombrePc As String = ""

        ' Connecting automatically requires permission to connect; any other combination returns
        ' an empty string.
        If chbPermiteConectar.Checked = False And chbConectaAutamaticamente.Checked = True Then
            CtrlAcces = "Debe hacer clic en Permitir Conectar si esta activado Conecta Automaticamente"
        Else
            CtrlAcces = NombrePc
        End If

        Return CtrlAcces

    End Function
End Class
End Namespace

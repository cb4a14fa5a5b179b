' Edits one MotivoBaja. The constructor stores the entity, OnLoad binds it to the controls, and in
' Insert state the form proposes the next code from Reglas.MotivosBaja.
Imports Brivitia.Win


Public Class MotivosBajasDetalle

#Region " Constructores "

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal entidad As Entidades.MotivoBaja)
        InitializeComponent()

        Me._entidad = entidad

    End Sub

#End Region

#Region " Metodos "

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Extensiones.FormExtensions.TryCatched(Me, Sub()
                                                      Me.BindearControles(Me._entidad)
                                                      ' Binding runs first, so the proposed code written
                                                      ' next replaces whatever the blank entity bound into
                                                      ' txtIdMotivoBaja.
                                                      If StateForm = StateForm.Insert Then
                                                          CargarProximoNumero()
                                                      End If
                                                  End Sub)
    End Sub

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Reglas.MotivosBaja
    End Function

#End Region

#Region " Private "

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' When HayError is True the form stays open, and focus goes back to the code box.
        If Not HayError Then Me.Close()
        txtIdMotivoBaja.Focus()
    End Sub

    Private Sub CargarProximoNumero()
        Dim reglasMotivos As New Reglas.MotivosBaja
        ' The proposed code is the highest existing ID plus one. For example, 41 gives "42". The
        ' ####0 format always shows at least one digit and no group separators.
        Me.txtIdMotivoBaja.Text = (reglasMotivos.GetIdMaximo + 1).ToString("####0")
    End Sub

#End Region

End Class

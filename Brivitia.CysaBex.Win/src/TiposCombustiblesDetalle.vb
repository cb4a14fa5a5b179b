' Edits one TipoCombustible passed to the constructor. After the base load, OnLoad binds it to the
' controls. In Insertar mode it also prefills the next code.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.Win
Imports Brivitia.Controles
Public Class TiposCombustiblesDetalle
    Inherits BaseDetalle

#Region "Propiedades"
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal entidad As TipoCombustible)
        InitializeComponent()
        _entidad = entidad
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        BindearControles(_entidad)

        ' The code is filled after binding so that the bound value does not overwrite it.
        If StateForm = StateForm.Insertar Then CargarProximoCodigo()

        txtDescripcionTipoCombustible.Focus()
    End Sub

    Protected Overrides Function GetReglas() As Cliente.BaseCliente
        Return New Cliente.TiposCombustibles
    End Function

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The form closes only when HayError is False. Otherwise it stays open and focus goes back
        ' to the description.
        If Not HayError Then Me.Close()
        Me.txtDescripcionTipoCombustible.Focus()
    End Sub
#End Region
#Region "Metodos"

    Private Sub CargarProximoCodigo()
        Dim regla As New TiposCombustibles
        Dim CodigoProximo As Int32
        ' For example, a highest stored code of 7 gives 8 in the textbox.
        CodigoProximo = regla.GetCodigoMaximo + 1
        Me.txtIdTipoCombustible.Text = CodigoProximo.ToString
    End Sub
#End Region

End Class

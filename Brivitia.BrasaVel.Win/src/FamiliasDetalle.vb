' Detail form for a Familia entity built on BaseDetalle. On load it binds the controls to the
' entity given to the constructor. In insert mode it also fills the number box with the next id
' from the Familias rules and stamps the current user's name. Accepting in insert mode reloads
' that number.
Imports Brivitia.BrasaVel.Entidades

Public Class FamiliasDetalle
    Inherits BaseDetalle

#Region "Constructores"
    Public Sub New()
        'Llamada necesaria para el diseñador.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal entidad As Brivitia.BrasaVel.Entidades.Familia)
        MyBase.New()

        'Llamada necesaria para el diseñador.
        InitializeComponent()
        ' _entidad must be set before OnLoad runs, because OnLoad binds the controls to it.
        _entidad = entidad
    End Sub
#End Region

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Me.BindearControles(_entidad)
        If StateForm = Win.StateForm.Insertar Then
            Me.CargarProximoNumero()
            CType(_entidad, Familia).Usuario = Brivitia.Entidades.Usuario.Actual.Nombre
        End If
    End Sub

    Protected Overrides Function GetReglas() As Brivitia.BrasaVel.Reglas.Base
        Return New Brivitia.BrasaVel.Reglas.Familias()
    End Function

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If StateForm = Win.StateForm.Insertar Then
            CargarProximoNumero()
        End If
        txtFamilia.Focus()
    End Sub

#Region "Métodos Privados"

    Private Sub CargarProximoNumero()
        Dim regla As New Brivitia.BrasaVel.Reglas.Familias()

        ' The "##0" format always shows at least one digit, so an id of 0 shows as "0" and 7 shows
        ' as "7".
        txtFamilia.Text = regla.GetProximoId().ToString("##0")
    End Sub

#End Region
End Class

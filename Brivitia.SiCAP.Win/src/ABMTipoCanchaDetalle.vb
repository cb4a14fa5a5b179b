' Detail form that binds the received entity to its controls on load and, in insert mode, proposes
' the next id as the highest existing id plus one. Rules come from GetReglas, and Accept closes
' the form only when HayError is false.
Namespace Brivitia.SiCAP.Win
Public Class ABMTipoCanchaDetalle
    Inherits Brivitia.SiCAP.Win.BaseDetalle

    Private _publicos As Publicos
#Region "Constructores"
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

    End Sub
    Public Sub New(ByVal entidad As Brivitia.SiCAP.Entidades.TipoCancha)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' The parameterless constructor leaves this inherited field unassigned.
        _entidad = entidad

    End Sub
#End Region
#Region "Overrides de Windows Form"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        _publicos = New Publicos()
        BindearControles(_entidad)

        If Me.StateForm = StateForm.Insert Then
            ' Runs after binding, so the proposed id overwrites whatever binding placed in the id
            ' box.
            CargarValoresIniciales()
            Me.txtNombreTipoCancha.Focus()
        End If

    End Sub
#End Region
#Region "Overrides de BaseDetalle"
    Protected Overrides Function GetReglas() As Reglas.Base

        Return New Brivitia.SiCAP.Reglas.TiposCancha

    End Function
#End Region

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Not HayError Then
            Me.Close()
        End If
        ' Also reached when HayError is true, returning the user to the name field.
        Me.txtNombreTipoCancha.Focus()
    End Sub
#Region "Metodos Privados"
    Private Sub CargarValoresIniciales()
        CargarProximoNumero()
    End Sub
    Private Sub CargarProximoNumero()
        Dim r As New Reglas.TiposCancha
        Dim maxId As Integer = r.GetIdMaximo()
        ' A highest id of 7 gives 8.
        maxId += 1
        Me.txtidTipoCancha.Text = maxId.ToString()
    End Sub
#End Region

End Class
End Namespace

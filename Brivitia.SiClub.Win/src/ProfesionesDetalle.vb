Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas
Imports Brivitia.Win.Extensiones
Public Class ProfesionesDetalle

#Region "Inicializacion"

	Sub New()
		' Llamada necesaria para el Diseñador.
		InitializeComponent()
		' Agregue cualquier inicialización después de la llamada a InitializeComponent().
	End Sub


	Public Sub New(ByVal entidad As Entidades.Profesion)
		' Llamada necesaria para el Diseñador.
		InitializeComponent()
		' Agregue cualquier inicialización después de la llamada a InitializeComponent().
		_entidad = entidad
	End Sub

#End Region

	Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        TryCatched(
        Sub()
            BindearControles(_entidad)
            ' This runs only for a new record and after binding, so the bound entity value does
            ' not replace the proposed code.
            If Me.StateForm = Brivitia.Win.StateForm.Alta Then
                CargarProximoNumero()
            End If
            End Sub)
    End Sub

    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Brivitia.SiClub.Reglas.Profesiones()
    End Function

#Region "Botones"

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Not Me.HayError Then
            Me.Close()
        End If
        txtIdProfesion.Focus()
    End Sub

    Private Sub CargarProximoNumero()
        Dim reglas As New Brivitia.SiClub.Reglas.Profesiones
        ' The proposed code is the highest stored code plus one; for example, a maximum of 41
        ' shows "42", with no padding or separators.
        Me.txtIdProfesion.Text = (reglas.GetIdMaximo() + 1).ToString("####0")
    End Sub

#End Region

End Class

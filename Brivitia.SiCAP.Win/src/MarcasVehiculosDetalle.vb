Namespace Brivitia.SiCAP.Win
Public Class MarcasVehiculosDetalle

#Region "Constructores"

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal entidad As Entidades.MarcaVehiculo)
        InitializeComponent()
        ' Only this constructor sets the entity that OnLoad binds to the controls; the
        ' parameterless one leaves it unassigned.
        _entidad = entidad
    End Sub

#End Region

#Region "Métodos"

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        BindearControles(_entidad)

        ' A new make is proposed the number after the highest one.
        If StateForm = StateForm.Insertar Then
            ' Written after binding, so it replaces any bound id; for example, a highest id of 12
            ' proposes 13.
            txtIdMarcaVehiculo.Text = (New Reglas.MarcasVehiculos().GetIdMaximo() + 1).ToString
            txtNombreMarcaVehiculo.Focus()
        End If
    End Sub

    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        Return New Brivitia.SiCAP.Reglas.MarcasVehiculos
    End Function

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The form stays open whenever HayError is True.
        If Me.HayError = False Then Me.Close()
    End Sub

#End Region
End Class
End Namespace

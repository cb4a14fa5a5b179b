Imports Brivitia.Dominios.Entidades

Namespace Brivitia.Dominios.Win
    ''' <summary>
    ''' Edit form for one alert of an account (opened from the account's file to add or change it).
    ''' </summary>
    Public Class AlertasCuentasDetalle

        Public Sub New(ByVal entidad As AlertaCuenta)
            MyBase.New()
            Me.InitializeComponent()
            Me._entidad = entidad
            Me.CierraAutomaticamente = True
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
            MyBase.OnLoad(e)
            Dim p As New Publicos
            p.CargaComboTipoNotificacion(Me.cmbTipoNotificacion, "D")
            If Me.StateForm = StateForm.Insertar Then CType(Me._entidad, AlertaCuenta).FechaAlerta = Date.Today
            Me.BindearControles(Me._entidad)
        End Sub

        Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
            Return New Brivitia.Dominios.Reglas.AlertasCuentas()
        End Function

    End Class
End Namespace

Imports Brivitia.Dominios.Entidades

Namespace Brivitia.Dominios.Win
    ''' <summary>
    ''' A traffic fine's file (opened from the fines search): the fine, whose contact data Aceptar
    ''' saves, its gestiones and alerts, and its payment agreements.
    ''' </summary>
    Public Class GestionMultasDetalle

        Public Sub New(ByVal entidad As Multa)
            MyBase.New()
            Me.InitializeComponent()
            Me._entidad = entidad
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
            MyBase.OnLoad(e)
            Me.BindearControles(Me._entidad)
            Dim idMulta As Integer = CType(Me._entidad, Multa).IdMulta
            Me.dgvGestiones.DataSource = New Brivitia.Dominios.Reglas.GestionesMultas().GetDeUnDato(idMulta)
            Me.dgvAlertas.DataSource = New Brivitia.Dominios.Reglas.AlertasMultas().GetDeUnaMulta(idMulta)
        End Sub

        Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
            Return New Brivitia.Dominios.Reglas.Multas()
        End Function

        Private Sub btnAcuerdos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAcuerdos.Click
            Using f As New AcuerdosDePagosMultasABM(New AcuerdoMulta With {.Multa = CType(Me._entidad, Multa)})
                f.ShowDialog()
            End Using
        End Sub

    End Class
End Namespace

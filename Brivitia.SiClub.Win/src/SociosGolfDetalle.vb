Imports Brivitia.SiClub.Entidades

''' <summary>
''' New golfer from the tournament administration ("nuevo golfista"): the member detail itself,
''' with its handicap and matricula fields, saved through the members' rules.
''' </summary>
Public Class SociosGolfDetalle
    Inherits SociosDetalle

    Public Sub New(ByVal entidad As Socio)
        MyBase.New(entidad)
        Me.Text = "Golfista"
    End Sub

End Class

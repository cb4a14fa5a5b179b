' Subclasses Brivitia.Win.InfAuditoriaClientes unchanged, since OnLoad only forwards to the base
' implementation.
Imports Brivitia.Win
Imports Brivitia.SiClub.Reglas

Public Class InfAuditoriaClientes
    Inherits Brivitia.Win.InfAuditoriaClientes

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
    End Sub
End Class

' Overrides the inherited client/prospect check with an empty body, so that check appends nothing
' to the result.
Imports System.Text
Namespace Ayudante
    Public Class VerificarTablasEspejo
        Inherits Brivitia.Reglas.Ayudante.VerificarTablasEspejo

        Protected Overrides Sub VerificaClientesProspectos(result As StringBuilder)

        End Sub
    End Class
End Namespace

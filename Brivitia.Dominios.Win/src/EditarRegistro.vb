' Both the accept and cancel buttons only close this form; neither handler saves or checks
' anything.
Namespace Brivitia.Dominios.Win
Public Class EditarRegistro

    ''' <summary>
    ''' The Handles clause, not the method name, ties this to btnAceptar.
    ''' </summary>
    Private Sub Cerrar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        Me.Close()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub
End Class
End Namespace

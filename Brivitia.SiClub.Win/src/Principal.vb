''' <summary>
''' Runs the base load first, then, if the flag _ok is set, shows a loading message in the status
''' strip, adds the company name to the title and repaints; otherwise it exits the application.
''' Errors are shown in a message box, and the first status item is always cleared afterwards.
''' </summary>
Public Class Principal

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            If _ok Then
                Me.stsPrincipal.Items("tssInfo").Text = "Espere, cargando datos..."
                Me.Text = Me.Text & " - " & Brivitia.Reglas.Publicos.NombreEmpresa
                Me.Refresh()
            Else
                Application.Exit()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            If Me.stsPrincipal IsNot Nothing Then
                Me.stsPrincipal.Items(0).Text = ""
            End If
        End Try
    End Sub

End Class

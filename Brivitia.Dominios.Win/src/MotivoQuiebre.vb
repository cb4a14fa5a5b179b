' Modal dialog that fills a combo with break reasons and, through Response, shows itself and
' returns the chosen reason's integer value, or -1 when cancelled or nothing is selected.
Imports Brivitia.Entidades
Imports Brivitia.Controles
Imports Brivitia.Reglas

Namespace Brivitia.Dominios.Win
Public Class MotivoQuiebre

    Private _Cancelar As Boolean = False

    Private Sub MotivoQuiebre_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centering on the parent takes effect because Response opens this form with ShowDialog.
        Me.StartPosition = FormStartPosition.CenterParent
        Dim pub As New Publicos
        pub.CargarComboMotivosQuiebres(cmbMotivoQuiebre)
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        _Cancelar = False
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        _Cancelar = True
        Me.Close()
    End Sub


    Public Function Response() As Integer

        Dim res As Integer = -1
        _Cancelar = True
        Me.ShowDialog()
        If Me.cmbMotivoQuiebre.SelectedIndex >= 0 Then
            ' Int32.Parse throws if the selected value's text is not an integer, even when the
            ' user cancels.
            res = Int32.Parse(Me.cmbMotivoQuiebre.SelectedValue.ToString)
        End If
        ' Only the Aceptar button clears this flag, so closing the window any other way
        ' returns -1.
        If _Cancelar Then
            res = -1
        End If
        Return res
    End Function

End Class
End Namespace

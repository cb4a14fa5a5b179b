' Lets the user pick between two modal screens: a touch reservation screen or a mobile turn
' confirmation screen. Each click builds a new child form, hands it this form's IdFuncion, shows
' it modally and disposes it on return.
Imports System.Windows.Forms
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones

Public Class ReservasDeBotadoSeleccion

    Private Sub tsbCerrar_Click(sender As Object, e As EventArgs) Handles tsbCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnIngresoConDNI_Click(sender As Object, e As EventArgs) Handles btnIngresoConDNI.Click
        Me.TryCatched(Sub() AbrePantallaReserva(MetodoApertura.SOLOCREDENCIAL))
    End Sub

    Private Sub btnIngresoConQR_Click(sender As Object, e As EventArgs) Handles btnIngresoConQR.Click
        Me.TryCatched(Sub() AbrePantallaTurno())
    End Sub

    Private Enum MetodoApertura
        DNI
        SOLOCREDENCIAL
    End Enum

    ''' <summary>
    ''' Renaming an enum member changes the string that SetParametros receives, since ToString
    ''' yields the member's name.
    ''' </summary>
    Private Sub AbrePantallaReserva(metodo As MetodoApertura)
        Using mostrador = New ReservasDeBotadoTactil()
            mostrador.CerrarAutomaticamente = True
            ' The method goes by name: SOLOCREDENCIAL opens the card mode, DNI the keypad mode.
            mostrador.SetParametros(metodo.ToString())
            mostrador.IdFuncion = IdFuncion
            ' ShowDialog blocks until the child closes, so the Using block disposes it only after
            ' it is done.
            mostrador.ShowDialog(Me)
        End Using
    End Sub

    Private Sub AbrePantallaTurno()
        Using turno As New ConfirmarTurnoMovil
            turno.CerrarAutomaticamente = True
            turno.IdFuncion = IdFuncion
            turno.ShowDialog(Me)
        End Using
    End Sub
End Class

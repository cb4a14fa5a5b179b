Imports System.Reflection

''' <summary>
''' Answers the message boxes a screen shows while a test presses its buttons: each one is recorded by its text and
''' closed with the given answer (Yes unless told).
''' </summary>
Public Class Dialogos
    Implements IDisposable

    Public ReadOnly Mensajes As New List(Of String)
    Private ReadOnly _timer As New Timer With {.Interval = 50}

    Public Sub New(Optional ByVal respuesta As DialogResult = DialogResult.Yes)
        AddHandler _timer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If f.GetType().Name = "MessageBoxForm" Then
                                            Dim campo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                            Mensajes.Add(If(campo Is Nothing, f.Text, CStr(campo.GetValue(f))))
                                            f.DialogResult = respuesta
                                        End If
                                    Next
                                End Sub
        _timer.Start()
    End Sub

    ''' <summary>
    ''' Runs accion on the form of type T that a button opens with ShowDialog, once it has been shown and no message
    ''' box is up, and closes it if still open.
    ''' </summary>
    Public Shared Sub AlAbrir(Of T As Form)(ByVal accion As Action(Of T))
        Dim mostrada = GetType(Form).GetField("shown_raised", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick, Sub()
                                   Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   If f Is Nothing OrElse Not f.Visible OrElse (mostrada IsNot Nothing AndAlso Not CBool(mostrada.GetValue(f))) Then Return
                                   If Application.OpenForms.Cast(Of Form)().Any(Function(m) m.GetType().Name = "MessageBoxForm") Then Return
                                   timer.Stop()
                                   timer.Dispose()
                                   accion(f)
                                   ' A dialog the screen never disposes would leave its owner at finalization, after the owner is gone.
                                   Soltar(f)
                                   f.Owner = Nothing
                                   If f.Visible Then f.Close()
                               End Sub
        timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class

Public Module Archivos
    ''' <summary>Answers the next file dialog of a screen (Mono's own) with the given path.</summary>
    Public Function ElegirArchivo(ByVal ruta As String) As Timer
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.GetType().Name <> "DialogForm" Then Continue For
                                       Dim dialogo = f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
                                       If Not TypeOf dialogo Is FileDialog Then Continue For
                                       timer.Stop()
                                       Dim campo = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogo)
                                       ' The screens never dispose their file dialogs: freed from the screen, it can go after it.
                                       f.Owner = Nothing
                                       CType(campo("fileNameComboBox"), ComboBox).Text = ruta
                                       CType(campo("openSaveButton"), Button).PerformClick()
                                   Next
                               End Sub
        timer.Start()
        Return timer
    End Function
End Module

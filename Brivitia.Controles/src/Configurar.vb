''' <summary>
''' Sets up and checks the data-entry controls of a detail screen: a primary-key control can only
''' be typed into while inserting, and a required control must hold a value.
''' </summary>
Public Class Configurar

    Public Sub SetearControl(ByVal control As System.Windows.Forms.Control, ByVal estado As State.StateFormType)
        If TypeOf control Is ISeteoControl AndAlso CType(control, ISeteoControl).IsPK Then
            control.Enabled = (estado = State.StateFormType.Insert)
        End If
    End Sub

    ''' <summary>
    ''' "" when the control is fine; else the message for it, ending in a carriage return so that
    ''' the messages of several controls stand one per line.
    ''' </summary>
    Public Function ValidarControl(ByVal control As System.Windows.Forms.Control) As String
        If Not TypeOf control Is ISeteoControl Then Return ""
        Dim seteo As ISeteoControl = CType(control, ISeteoControl)
        If Not seteo.IsRequired Then Return ""

        Dim vacio As Boolean
        If TypeOf control Is ComboBox Then
            vacio = CType(control, ComboBox).EstaVacio()
        ElseIf TypeOf control Is DateTimePicker Then
            vacio = CType(control, DateTimePicker).EstaVacio()
        ElseIf TypeOf control Is CheckBox OrElse TypeOf control Is RadioButton Then
            vacio = False
        Else
            vacio = control.Text.Trim.Length = 0
        End If
        If Not vacio Then Return ""

        If seteo.LabelAsoc IsNot Nothing Then
            Return seteo.LabelAsoc.Text & " es requerido." & ControlChars.Cr
        End If
        Return control.Name & " es requerido." & ControlChars.Cr
    End Function

End Class

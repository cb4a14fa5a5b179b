''' <summary>
''' What the data-entry controls (CheckBox, RadioButton, ComboBox, DateTimePicker, MaskedTextBox) do alike, as
''' TextBox does it: recolor the LabelAsoc on focus and show the required-field error icon. Each control keeps its
''' own test of being empty.
''' </summary>
Friend Module ControlEntrada

    ''' <summary>
    ''' Gaining focus: the label takes the focus color and the error icon is cleared while the user edits.
    ''' </summary>
    Friend Sub GanaFoco(ByVal control As Control, ByVal labelAsoc As ILabelAsoc, ByVal color As Color, ByVal erp As ErrorProvider)
        PintaLabel(labelAsoc, color)
        erp.SetError(control, Nothing)
    End Sub

    Friend Sub PintaLabel(ByVal labelAsoc As ILabelAsoc, ByVal color As Color)
        If labelAsoc IsNot Nothing Then
            labelAsoc.ForeColor = color
        End If
    End Sub

    ''' <summary>
    ''' Validated: a required control left empty shows "[label text] es requerido."; otherwise the icon is removed.
    ''' </summary>
    Friend Sub Valida(ByVal control As Control, ByVal labelAsoc As ILabelAsoc, ByVal faltaValor As Boolean, ByVal erp As ErrorProvider)
        If faltaValor Then
            If labelAsoc IsNot Nothing Then
                erp.SetError(control, labelAsoc.Text & " es requerido.")
            Else
                erp.SetError(control, "Es requerido.")
            End If
        Else
            erp.SetError(control, "")
        End If
    End Sub

End Module

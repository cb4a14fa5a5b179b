''' <summary>
''' Gives access to the associated label, and TextBox skips updating the label while this property
''' is Nothing.
''' </summary>
Public Interface ITieneLabelAsoc

    Property LabelAsoc() As ILabelAsoc

End Interface

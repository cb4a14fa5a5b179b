' Describes a label whose color TextBox changes when it gains or loses focus, and whose Text
' begins TextBox's required-field error.
Imports System.Drawing

Public Interface ILabelAsoc

    Property ForeColor() As Color

    Property Text() As String

    Property Visible() As Boolean

    Property Enabled() As Boolean

End Interface

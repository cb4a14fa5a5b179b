''' <summary>
''' Link label that can stand as the LabelAsoc of a data-entry control, like Label.
''' </summary>
Public Class LinkLabel
    Inherits System.Windows.Forms.LinkLabel
    Implements ILabelAsoc, ITieneLabelAsoc

    ''' <summary>
    ''' Comes from ITieneLabelAsoc, which lets this link label name a label of its own; this class
    ''' never reads it.
    ''' </summary>
    Public Property LabelAsoc() As ILabelAsoc Implements ITieneLabelAsoc.LabelAsoc

    ''' <summary>
    ''' Private ILabelAsoc members forward to the inherited LinkLabel properties, so a control that
    ''' names this link label as its LabelAsoc recolors it on focus changes just as it would a plain
    ''' Label.
    ''' </summary>
    Private Property ILabelAsoc_ForeColor() As System.Drawing.Color Implements ILabelAsoc.ForeColor
        Get
            Return Me.ForeColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me.ForeColor = value
        End Set
    End Property

    ''' <summary>
    ''' Its Text opens the "es requerido." message that a required control left empty shows.
    ''' </summary>
    Private Property ILabelAsoc_Text() As String Implements ILabelAsoc.Text
        Get
            Return Me.Text
        End Get
        Set(ByVal value As String)
            Me.Text = value
        End Set
    End Property

    Private Property ILabelAsoc_Visible() As Boolean Implements ILabelAsoc.Visible
        Get
            Return Me.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.Visible = value
        End Set
    End Property

    Private Property ILabelAsoc_Enabled() As Boolean Implements ILabelAsoc.Enabled
        Get
            Return Me.Enabled
        End Get
        Set(ByVal value As Boolean)
            Me.Enabled = value
        End Set
    End Property

End Class

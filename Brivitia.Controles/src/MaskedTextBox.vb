''' <summary>
''' Data-entry masked text box.
''' Like TextBox, it recolors its LabelAsoc on focus and shows the required-field error icon.
''' </summary>
Public Class MaskedTextBox
    Inherits System.Windows.Forms.MaskedTextBox
    Implements ISeteoControl, IBindeos

    ''' <summary>
    ''' Each control owns its ErrorProvider, so the icon that GanaFoco clears and Valida sets
    ''' belongs to this box alone.
    ''' </summary>
    Private ReadOnly erp As New System.Windows.Forms.ErrorProvider

    ''' <summary>
    ''' Taken from ForeColor when the control is built, so a fore color set later in the designer is
    ''' not restored on leaving unless this property is set too.
    ''' </summary>
    Public Property ForeColorLostFocus() As System.Drawing.Color = Me.ForeColor
    Public Property ForeColorFocus() As System.Drawing.Color = System.Drawing.Color.Red
    Public Property IsRequired() As Boolean Implements ISeteoControl.IsRequired
    Public Property IsPK() As Boolean Implements ISeteoControl.IsPK
    Public Property LabelAsoc() As ILabelAsoc Implements ITieneLabelAsoc.LabelAsoc
    Public Property Key() As String = "" Implements ISeteoControl.Key
    Public Property BindearPropiedadControl() As String Implements IBindeos.BindearPropiedadControl
    Public Property BindearPropiedadEntidad() As String Implements IBindeos.BindearPropiedadEntidad

    ''' <summary>
    ''' True when a required control holds no value.
    ''' </summary>
    Friend Function EstaVacio() As Boolean
        ' Text follows the box's TextMaskFormat, so which mask characters count depends on that
        ' setting; blanks alone count as empty.
        Return Me.Text.Trim.Length = 0
    End Function

    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
        MyBase.OnGotFocus(e)
        ' Clearing the icon on entry keeps an old required-field error from showing while the user
        ' types.
        ControlEntrada.GanaFoco(Me, Me.LabelAsoc, Me.ForeColorFocus, Me.erp)
    End Sub

    Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
        MyBase.OnLostFocus(e)
        ControlEntrada.PintaLabel(Me.LabelAsoc, Me.ForeColorLostFocus)
    End Sub

    Protected Overrides Sub OnValidated(ByVal e As System.EventArgs)
        MyBase.OnValidated(e)
        ' AndAlso short-circuits: EstaVacio runs only for a required box, and a box that is not
        ' required always has its icon cleared.
        ControlEntrada.Valida(Me, Me.LabelAsoc, Me.IsRequired AndAlso Me.EstaVacio(), Me.erp)
    End Sub

End Class

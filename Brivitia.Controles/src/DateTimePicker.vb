''' <summary>
''' Data-entry date picker.
''' Like TextBox, it recolors its LabelAsoc on focus and shows the required-field error icon.
''' </summary>
Public Class DateTimePicker
    Inherits System.Windows.Forms.DateTimePicker
    Implements ISeteoControl, IBindeos

    Private ReadOnly erp As New System.Windows.Forms.ErrorProvider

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
        Return Me.ShowCheckBox AndAlso Not Me.Checked
    End Function

    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
        MyBase.OnGotFocus(e)
        ControlEntrada.GanaFoco(Me, Me.LabelAsoc, Me.ForeColorFocus, Me.erp)
    End Sub

    Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
        MyBase.OnLostFocus(e)
        ControlEntrada.PintaLabel(Me.LabelAsoc, Me.ForeColorLostFocus)
    End Sub

    Public Shadows Property Value() As Date
        Get
            Return MyBase.Value
        End Get
        ' On Windows a value set on the shown control ticks its check box (a record's date shows ticked); Mono leaves
        ' it as it was.
        Set(ByVal value As Date)
            MyBase.Value = value
            If Me.ShowCheckBox AndAlso Me.IsHandleCreated Then Me.Checked = True
        End Set
    End Property

    ' Ticking the check box raises ValueChanged on .NET (the binding then writes the shown date); Mono ticks it in its
    ' mouse-down and key-press handlers and raises nothing, so a change of Checked there raises it.
    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim marcado As Boolean = Me.Checked
        MyBase.OnMouseDown(e)
        If Me.Checked <> marcado Then Me.OnValueChanged(System.EventArgs.Empty)
    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim marcado As Boolean = Me.Checked
        MyBase.OnKeyPress(e)
        If Me.Checked <> marcado Then Me.OnValueChanged(System.EventArgs.Empty)
    End Sub

    Protected Overrides Sub OnValidated(ByVal e As System.EventArgs)
        MyBase.OnValidated(e)
        ControlEntrada.Valida(Me, Me.LabelAsoc, Me.IsRequired AndAlso Me.EstaVacio(), Me.erp)
    End Sub

End Class

''' <summary>
''' Data-entry combo box bound through BindearPropiedadControl/BindearPropiedadEntidad.
''' Like TextBox, it recolors its LabelAsoc on focus and shows the required-field error icon.
''' </summary>
Public Class ComboBox
    Inherits System.Windows.Forms.ComboBox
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
        Return Me.SelectedIndex = -1 AndAlso Me.Text.Trim.Length = 0
    End Function

    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
        MyBase.OnGotFocus(e)
        ControlEntrada.GanaFoco(Me, Me.LabelAsoc, Me.ForeColorFocus, Me.erp)
    End Sub

    Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
        MyBase.OnLostFocus(e)
        ControlEntrada.PintaLabel(Me.LabelAsoc, Me.ForeColorLostFocus)
    End Sub

    ''' <summary>
    ''' A pick from a DropDownList changes Text: .NET raises TextChanged then (a binding on Text takes the value), Mono's
    ''' combo does not, so it is raised here.
    ''' </summary>
    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As System.EventArgs)
        MyBase.OnSelectedIndexChanged(e)
        If Me.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList Then Me.OnTextChanged(e)
    End Sub

    ''' <summary>
    ''' A ValueMember set after DataSource changes SelectedValue: .NET raises SelectedValueChanged then (a binding on
    ''' SelectedValue takes the value), Mono's combo does not, so it is raised here.
    ''' </summary>
    Protected Overrides Sub OnValueMemberChanged(ByVal e As System.EventArgs)
        MyBase.OnValueMemberChanged(e)
        Me.OnSelectedValueChanged(e)
    End Sub

    Protected Overrides Sub OnValidated(ByVal e As System.EventArgs)
        MyBase.OnValidated(e)
        ControlEntrada.Valida(Me, Me.LabelAsoc, Me.IsRequired AndAlso Me.EstaVacio(), Me.erp)
    End Sub

    ''' <summary>
    ''' SelectedValue converted to T; an enum T accepts the enum's name or its number.
    ''' </summary>
    Public Function ValorSeleccionado(Of T)() As T
        Dim valor As Object = Me.SelectedValue
        If valor Is Nothing OrElse valor Is DBNull.Value Then Return Nothing
        If GetType(T).IsEnum Then
            If TypeOf valor Is String Then Return CType([Enum].Parse(GetType(T), CStr(valor)), T)
            Return CType([Enum].ToObject(GetType(T), valor), T)
        End If
        Return CType(System.Convert.ChangeType(valor, GetType(T)), T)
    End Function

    ''' <summary>
    ''' The selected item as T.
    ''' </summary>
    Public Function ItemSeleccionado(Of T)() As T
        Return CType(Me.SelectedItem, T)
    End Function

End Class

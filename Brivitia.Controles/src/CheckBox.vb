''' <summary>
''' Data-entry check box. It can also stand as the LabelAsoc of another control, as a filter check box does.
''' Like TextBox, it recolors its LabelAsoc on focus and shows the required-field error icon.
''' </summary>
Public Class CheckBox
    Inherits System.Windows.Forms.CheckBox
    Implements ISeteoControl, IBindeos, ILabelAsoc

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
        Return False
    End Function

    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
        MyBase.OnGotFocus(e)
        ControlEntrada.GanaFoco(Me, Me.LabelAsoc, Me.ForeColorFocus, Me.erp)
    End Sub

    Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
        MyBase.OnLostFocus(e)
        ControlEntrada.PintaLabel(Me.LabelAsoc, Me.ForeColorLostFocus)
    End Sub

    Protected Overrides Sub OnValidated(ByVal e As System.EventArgs)
        MyBase.OnValidated(e)
        ControlEntrada.Valida(Me, Me.LabelAsoc, Me.IsRequired AndAlso Me.EstaVacio(), Me.erp)
    End Sub

    Private Property ILabelAsoc_ForeColor() As System.Drawing.Color Implements ILabelAsoc.ForeColor
        Get
            Return Me.ForeColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            Me.ForeColor = value
        End Set
    End Property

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

    ''' <summary>
    ''' A filter check box enables its two search boxes; unchecking clears them so the filter no
    ''' longer applies.
    ''' </summary>
    Public Sub FiltroCheckedChanged(ByVal bsc1 As Buscador, ByVal bsc2 As Buscador)
        bsc1.Enabled = Me.Checked
        bsc2.Enabled = Me.Checked
        If Not Me.Checked Then
            bsc1.FilaDevuelta = Nothing
            bsc2.FilaDevuelta = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Checked sets the range to the whole month of dtpDesde and fixes dtpHasta; unchecked frees it.
    ''' </summary>
    Public Sub FiltroCheckedChangedMesCompleto(ByVal dtpDesde As DateTimePicker, ByVal dtpHasta As DateTimePicker)
        If Me.Checked Then
            Dim primero As Date = New Date(dtpDesde.Value.Year, dtpDesde.Value.Month, 1)
            dtpDesde.Value = primero
            dtpHasta.Value = primero.AddMonths(1).AddDays(-1)
        End If
        dtpHasta.Enabled = Not Me.Checked
    End Sub

End Class

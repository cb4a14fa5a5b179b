''' <summary>
''' Data-entry text box: optional number or decimal filtering, zero fill and formatting on leaving
''' focus, a required-field error icon, and recoloring of a linked label.
''' </summary>
Public Class TextBox
    Inherits System.Windows.Forms.TextBox
    Implements ISeteoControl, INumeroControl, IBindeos

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Implemento INumeroControl "


    Private _isNumber As Boolean

    Public Property IsNumber() As Boolean Implements INumeroControl.IsNumber
        Get
            Return Me._isNumber
        End Get
        Set(ByVal Value As Boolean)
            Me._isNumber = Value
        End Set
    End Property

#End Region

#Region " Implemento ISeteoControl "


    ''' <summary>
    ''' Field initializers run when the object is built, so this keeps the ForeColor of that moment;
    ''' later ForeColor changes do not update it.
    ''' </summary>
    Private _foreColorLostFocus As System.Drawing.Color = Me.ForeColor


    Public Property ForeColorLostFocus() As System.Drawing.Color
        Get
            Return Me._foreColorLostFocus
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._foreColorLostFocus = Value
        End Set
    End Property

    'Propiedad que hace referencia al color de la fuente que se mostrara
    'sobre el control en tiempo de Focus (Programacion Defensiva).

    Private _foreColorFocus As System.Drawing.Color = System.Drawing.Color.Red

    Public Property ForeColorFocus() As System.Drawing.Color
        Get
            Return Me._foreColorFocus
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me._foreColorFocus = Value
        End Set
    End Property

    'Propiedad que determina si el control es requerido o no.
    'Esta propiedad no deja cargar vacios en el control
    'pero no le establece un valor por defecto.

    Private _isRequired As Boolean
    Public Property IsRequired() As Boolean Implements ISeteoControl.IsRequired
        Get
            Return Me._isRequired
        End Get
        Set(ByVal Value As Boolean)
            Me._isRequired = Value
        End Set
    End Property

    'Propiedad que determina si el control pertene a la PrimaryKey
    'de la tabla en la que se esta insertando.

    Private _isPK As Boolean
    Public Property IsPK() As Boolean Implements ISeteoControl.IsPK
        Get
            Return Me._isPK
        End Get
        Set(ByVal Value As Boolean)
            Me._isPK = Value
        End Set
    End Property

    'Esta Propiedad hace referenda a la interface ILabelAsoc

    Private _labelAsoc As ILabelAsoc
    ''' <summary>
    ''' Implements ITieneLabelAsoc through ISeteoControl, which inherits it.
    ''' </summary>
    Public Property LabelAsoc() As ILabelAsoc Implements ITieneLabelAsoc.LabelAsoc
        Get
            Return Me._labelAsoc
        End Get
        Set(ByVal Value As ILabelAsoc)

            Me._labelAsoc = Value
        End Set
    End Property

    Private _key As String = ""
    Public Property Key() As String Implements ISeteoControl.Key
        Get
            Return Me._key
        End Get
        Set(ByVal Value As String)
            Me._key = Value
        End Set
    End Property


#End Region

#Region " eventos Personalizados "

    ''' <summary>
    ''' Si la cajita es numerica, solo dejara escribir numeros y la tecla de borrar.
    ''' Si ademas es decimal, dejara escribir un solo punto y un solo "-" al inicio.
    ''' </summary>
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' The base call raises KeyPress first, so handlers see every key before the filter below
        ' rejects it.
        MyBase.OnKeyPress(e)

        If Me.IsNumber Then
            ' Char 8 is backspace; it must pass or the user could not erase.
            If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> System.Convert.ToChar(Keys.Back) Then
                If Me.IsDecimal Then
                    ' The "." key writes the current culture's decimal separator, the one that
                    ' OnLostFocus and the callers parse the value with.
                    Dim separador As Char = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator.Chars(0)
                    If e.KeyChar = "."c Then e.KeyChar = separador
                    If e.KeyChar <> separador Then
                        If e.KeyChar <> System.Convert.ToChar("-") Then
                            e.Handled = True
                        Else
                            ' When the whole text is selected the key replaces it, so "-" is
                            ' allowed here as a fresh start.
                            If Me.SelectionLength <> Me.Text.Length Then
                                If Me.Text.IndexOf("-") > -1 Then 'Si ya se ha escrito - salgo
                                    e.Handled = True               'ya que no debe tener doble -
                                End If

                                ' Any existing text blocks "-", so it can only be the first
                                ' character.
                                If Me.Text.Length > 0 Then
                                    e.Handled = True                'El "-" solo puede estar al inicio
                                End If
                            End If
                        End If
                    Else
                        ' Only one separator is accepted, wherever it already sits, unless the
                        ' selection being replaced contains it.
                        If Me.Text.IndexOf(separador) > -1 And Me.SelectedText.IndexOf(separador) = -1 Then 'Si ya se ha escrito . salgo
                            e.Handled = True              'ya que no debe tener doble .
                        End If
                    End If
                Else
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cuando la cajita gana el foco, revisara si necesita cambiar el color de la fuente
    ''' de su etiqueta
    ''' </summary>
    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)

        MyBase.OnGotFocus(e)

        If Not Me.LabelAsoc Is Nothing Then
            Me.LabelAsoc.ForeColor = Me.ForeColorFocus
        End If

        ' Selecting everything lets the next key overwrite the old value.
        Me.SelectAll()
        ' Clears the required icon while the user edits.
        Me.erp.SetError(Me, Nothing)


    End Sub

    'Propiedade que indica si el control debe manejar numeros
    'Al validarse se le establecera un valor de cero en caso que
    'no se haya escrito nada
    Private _isDecimal As Boolean = False
    ''' <summary>
    ''' Only takes effect when IsNumber is true.
    ''' </summary>
    Public Property IsDecimal() As Boolean Implements INumeroControl.IsDecimal
        Get
            Return Me._isDecimal
        End Get
        Set(ByVal Value As Boolean)
            Me._isDecimal = Value
        End Set
    End Property

    ''' <summary>
    ''' .NET numeric format string applied on leaving; an empty string gives the default decimal
    ''' text.
    ''' </summary>
    Private _formato As String = ""
    Public Property Formato() As String
        Get
            Return Me._formato
        End Get
        Set(ByVal Value As String)
            Me._formato = Value
        End Set
    End Property

    ''' <summary>
    ''' Cuando la cajita pierde el foco, revisare si necesita cambiar el color de la fuente
    ''' de su etiqueta. Si la cajita es numerica y no se escribio nada se le agrega un cero
    ''' </summary>
    Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)

        MyBase.OnLostFocus(e)

        Try

            If Not Me.LabelAsoc Is Nothing Then
                Me.LabelAsoc.ForeColor = Me.ForeColorLostFocus
            End If


            If Me.IsNumber Then
                ' Empty text or a lone "-" becomes zero, so a numeric box never stays blank.
                If Me.Text.Trim = "" Or Me.Text.Trim = "-" Then
                    If Me.Formato.Trim = "" Then
                        Me.Text = "0"
                    Else
                        ' Zero gets the same format as typed values, e.g. "0.00" gives "0.00".
                        Me.Text = System.Convert.ToDecimal("0").ToString(Formato)
                    End If

                Else
                    ' Only decimal boxes are reformatted; integer boxes keep the digits as typed.
                    If Me.IsDecimal Then
                        ' Parsing uses the current culture, e.g. "12.5" with "0.00" gives "12.50"
                        ' where "." is the decimal separator.
                        Me.Text = System.Convert.ToDecimal(Me.Text).ToString(Formato)
                    End If
                End If
            End If


        Catch ex As Exception

            ' A value that will not convert is reported here and the text stays as typed.
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Remplazara las comillas simples por unos acentos graves, para
    ''' evitar errores en la consulta
    ''' </summary>
    Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)

        MyBase.OnTextChanged(e)
        ' Setting Text re-enters this method; the new text has no "'" left, so the second pass
        ' changes nothing. E.g. "O'Brien" becomes "O`Brien".
        If Me.Text.IndexOf("'") > -1 Then
            Dim pos As Integer = Me.SelectionStart
            Me.Text = Me.Text.Replace("'", "`")
            Me.SelectionStart = pos
        End If

    End Sub

    ''' <summary>
    ''' Validará la la propiedad IsRequired. Tiene que ser invocada
    ''' desde un botón con causesValidation = true, o la cajita deberá
    ''' perder el foco, para que se ejecute (No se escribio nada)
    ''' Se activara el error provider
    ''' </summary>
    Protected Overrides Sub OnValidated(ByVal e As System.EventArgs)

        MyBase.OnValidated(e)

        If Me.IsRequired Then
            If Me.Text.Trim.Length = 0 Then
                If Not Me.LabelAsoc Is Nothing Then
                    ' The message uses the label text, e.g. "Nombre es requerido.".
                    Me.erp.SetError(Me, Me.LabelAsoc.Text & " es requerido.")
                Else
                    Me.erp.SetError(Me, "Es requerido.")
                End If
            End If
        Else
            ' An empty message removes the icon.
            Me.erp.SetError(Me, "")
        End If

    End Sub

#End Region

#Region " Implemento IBindeos "


    Private _bindearPropiedadControl As String

    Public Property BindearPropiedadControl() As String Implements IBindeos.BindearPropiedadControl
        Get
            Return Me._bindearPropiedadControl
        End Get
        Set(ByVal Value As String)
            Me._bindearPropiedadControl = Value
        End Set
    End Property

    Private _bindearPropiedadEntidad As String
    Public Property BindearPropiedadEntidad() As String Implements IBindeos.BindearPropiedadEntidad
        Get
            Return Me._bindearPropiedadEntidad
        End Get
        Set(ByVal Value As String)
            Me._bindearPropiedadEntidad = Value
        End Set
    End Property

#End Region

End Class

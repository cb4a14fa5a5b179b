''' <summary>
''' Holds one value for a fiscal command and turns it into text in ToString, either through a VB
''' Format mask or through one of the enum's conversions. Callers set Value and then either Mask or
''' Formato, with SuppressPattern as an option. ToString formats the value first, then swaps commas
''' for points on Doubles, then strips characters.
''' </summary>
Public Class CampoFiscal

#Region " Enums "

    Public Enum FormatosCampoFiscal
        ASCII_TO_CHAR = 1000
        TEXTO = 1001
        FECHA = 1002
        FECHA_YMD = 1003
        HORA = 1004
    End Enum

#End Region

#Region " Propiedades locales "
    ''' <summary>
    ''' Zero is not an enum member; it means no special conversion, which sends ToString down the
    ''' Mask path.
    ''' </summary>
    Dim m_formato As FormatosCampoFiscal = CType(0, FormatosCampoFiscal)
    Dim m_value As Object
    Dim m_mask As String = String.Empty
    ''' <summary>
    ''' Each character in this string is removed one by one; it is not matched as a whole sequence.
    ''' </summary>
    Dim m_suppressPattern As String = String.Empty
#End Region

#Region " Propiedades "

    Public Property Formato() As FormatosCampoFiscal
        Get
            Return m_formato
        End Get
        Set(ByVal value As FormatosCampoFiscal)
            m_formato = value
        End Set
    End Property

    Public Property Mask() As String
        Get
            Return m_mask
        End Get
        Set(ByVal value As String)
            m_mask = value
        End Set
    End Property

    Public Property SuppressPattern() As String
        Get
            Return m_suppressPattern
        End Get
        Set(ByVal value As String)
            m_suppressPattern = value
        End Set
    End Property

    Public Property Value() As Object
        Get
            Return m_value
        End Get
        Set(ByVal value As Object)
            m_value = value
        End Set
    End Property

#End Region

#Region " Constructores "


    Public Sub New()

    End Sub

    Public Sub New(ByVal Value As Object)
        m_value = Value
    End Sub

    Public Sub New(ByVal Value As Object, ByVal Mask As String)
        m_value = Value
        m_mask = Mask
    End Sub

    Public Sub New(ByVal Value As Object, ByVal Mask As String, ByVal Pattern As String)
        m_value = Value
        m_mask = Mask
        m_suppressPattern = Pattern
    End Sub

    Public Sub New(ByVal Value As Object, ByVal Formato As FormatosCampoFiscal)
        Me.m_value = Value
        Me.m_formato = Formato
    End Sub

#End Region

#Region " Metodos override "

    Public Overrides Function ToString() As String
        Dim Output As String = String.Empty

        ' Example: Value 12.5 with Mask "0.00" gives "12.50", or "12,50" under a comma-decimal
        ' culture.
        If Me.Formato = 0 Then
            Output = Format(Me.Value, Me.Mask)
        Else
            Select Case Formato

                Case FormatosCampoFiscal.ASCII_TO_CHAR
                    Output = Chr(CInt(Me.Value))

                Case FormatosCampoFiscal.FECHA
                    Output = FiscalUDFs.ToFiscalDate(CDate(Me.Value))

                Case FormatosCampoFiscal.HORA
                    Output = FiscalUDFs.ToFiscalTime(CDate(Me.Value))

                ' This calls the same converter as FECHA, so both formats produce identical text
                ' here.
                Case FormatosCampoFiscal.FECHA_YMD
                    Output = FiscalUDFs.ToFiscalDate(CDate(Me.Value))

                Case Else
                    ' Nonzero values outside the enum fall back to Format with an empty mask.
                    Output = Format(Me.Value, "")

            End Select
        End If

        ' This only applies to boxed Doubles, and it swaps every comma, including group
        ' separators.
        If TypeOf Me.Value Is Double Then
            Output = Output.Replace(",", ".")
        End If

        ' This runs after the comma swap, so the pattern ".-" turns "12,50" into "1250".
        If Me.SuppressPattern.Length > 0 Then
            Dim c As Char
            For Each c In Me.SuppressPattern.ToCharArray
                Output = Output.Replace(c, "")
            Next
        End If

        Return Output
    End Function

#End Region

End Class

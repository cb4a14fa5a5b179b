Imports System.Text

' Funciones de uso general
Friend Class FiscalUDFs

#Region "Variables estáticas"
    ''' <summary>
    ''' Filled on first read of ReservedChars with seven control codes and then reused by every
    ''' later call, because the field is Shared; ToHex_2G tests each source character against this
    ''' list.
    ''' </summary>
    Private Shared m_reservedChars As List(Of Integer)
#End Region

#Region "Variables locales"
    ''' <summary>
    ''' Shared by all callers and written only by ValidateAnswer, so it holds whatever the most
    ''' recent validation left there.
    ''' </summary>
    Private Shared m_answer As String = String.Empty
#End Region

#Region "Propiedades estáticas públicas"
    ''' <summary>
    ''' La lista de caracteres reservados por el protocolo
    ''' </summary>
    Public Shared ReadOnly Property ReservedChars As List(Of Integer)
        Get

            ' The list is built only on the first read; later reads return the same instance.
            If m_reservedChars Is Nothing Then

                m_reservedChars = New List(Of Integer)

                With m_reservedChars

                    .Add(CharsReservados.STX)
                    .Add(CharsReservados.ETX)
                    .Add(CharsReservados.SUBSTITUTE)
                    .Add(CharsReservados.ESC)
                    .Add(CharsReservados.FS)
                    .Add(CharsReservados.RS)
                    .Add(CharsReservados.US)

                End With

            End If
            Return m_reservedChars

        End Get
    End Property

    Friend Shared ReadOnly Property Answer As String
        Get
            Return m_answer
        End Get
    End Property
#End Region

#Region "Métodos estáticos públicos"
    ''' <summary>
    ''' Le calcula el CRC a una cadena de caracteres
    ''' </summary>
    ''' <param name="Value"></param>
    Public Shared Function MakeFiscalCRC(ByVal Value As String) As String
        ' Uses a fixed width of 4 hex digits, the same width PaqueteFiscal.ToString gets when it
        ' calls this overload.
        Return MakeFiscalCRC(Value, 4)
    End Function

    ''' <summary>
    ''' The checksum is the plain sum of the character codes of Value, written in hex; for example
    ''' "AB" gives 65 + 66 = 131 = 0x83, returned as "0083" with Len 4.
    ''' </summary>
    Public Shared Function MakeFiscalCRC(ByVal Value As String, ByVal Len As Integer) As String
        Dim _crc As String = String.Empty
        Dim Suma As Integer = 0
        For Offset As Integer = 0 To Value.Length - 1
            Suma = Suma + Asc(Value.Substring(Offset, 1))
        Next
        ' PadLeft keeps only the rightmost Len digits when the hex text is longer, so a sum of
        ' 0x12345 becomes "2345"; the lowercase result is what ValidateAnswer compares against.
        Return PadLeft(Hex(Suma), Len, "0").ToLower
    End Function

    ''' <summary>
    ''' Rebuilds a PaqueteFiscal from a reply split on FS and ETX: element 0 gives sequence and
    ''' command, 1 the printer state, 2 the fiscal state, and the rest become plain fields, so in
    ''' Campos the printer state is item 1, the fiscal state item 2 and data starts at item 3.
    ''' </summary>
    Public Shared Function MakeFiscalResponse(ByVal Value As String, ByVal Request As PaqueteFiscal) As PaqueteFiscal

        Dim MyPaquete As New PaqueteFiscal
        Dim MySplitted(), MyField As String
        Dim Escape As Integer

        ' Splitting on ETX as well means any text after ETX, which is an empty string when Value
        ' ends at ETX, becomes one more element and is added as a field by Case Else.
        MySplitted = Value.Split(Chr(FS), Chr(ETX))

        ' Request.Packet holds ESC only if the request was serialized with ToString(True), which
        ' puts ESC between sequence and command, so the reply is read with the same one-character
        ' shift.
        Escape = IIf(Request.Packet.Contains(Chr(ESC)), 1, 0)

        For Campo As Integer = 0 To MySplitted.Length - 1

            MyField = MySplitted(Campo)

            Select Case Campo

                Case 0
                    ' The layout is STX, sequence, optional ESC, command; the command therefore
                    ' sits 2 characters after STX, or 3 when Escape is 1.
                    MyPaquete.Comando = Asc(MyField.Substring(MyField.IndexOf(Chr(STX)) + 2 + Escape, 1))
                    MyPaquete.Secuencia = Asc(MyField.Substring(MyField.IndexOf(Chr(STX)) + 1, 1))

                Case 1
                    ' AgregarEstadoImpresor also appends the raw text as a field and decodes it
                    ' into 16 flags.
                    MyPaquete.AgregarEstadoImpresor(MyField)

                Case 2
                    MyPaquete.AgregarEstadoFiscal(MyField)

                Case Else
                    MyPaquete.AgregarCampo(MyField)

            End Select

        Next

        Return MyPaquete

    End Function

    ''' <summary>
    ''' Reads the second-generation reply layout: command and sequence come first, each status byte
    ''' is turned into two hex digits before decoding, element 2 is skipped and element 3 carries
    ''' the return code.
    ''' </summary>
    Public Shared Function MakeFiscalResponse_2G(ByVal Value As String, ByVal Request As PaqueteFiscal) As PaqueteFiscal

        Dim MyPaquete As New PaqueteFiscal
        Dim MySplitted(), MyField As String

        MySplitted = Value.Split(Chr(FS), Chr(ETX))

        For Campo As Integer = 0 To MySplitted.Length - 1

            MyField = MySplitted(Campo)

            Select Case Campo

                Case 0
                    ' In this layout the command precedes the sequence, which is the reverse of
                    ' MakeFiscalResponse, and there is no STX offset to skip.
                    MyPaquete.Comando = Asc(MyField.Substring(0, 1))
                    MyPaquete.Secuencia = Asc(MyField.Substring(1, 1))
                    ' Status bytes arrive as raw characters, so two bytes such as Chr(0) and
                    ' Chr(4) become "0004" before MakeStatusFields splits them into bits.
                    MyPaquete.AgregarEstadoImpresor(FiscalUDFs.ToHexString(MyField.Substring(2), 2))

                Case 1
                    MyPaquete.AgregarEstadoFiscal(FiscalUDFs.ToHexString(MyField, 2))

                Case 2
                    '**** El 3ro es el CRC

                Case 3
                    ' The two hex digits per byte are parsed as base 16; the CodigoRetorno setter
                    ' maps any value the enum does not define to NINGUNO.
                    MyPaquete.CodigoRetorno = CType(Convert.ToInt32(FiscalUDFs.ToHexString(MyField, 2), 16), ControladorFiscal.F2G_CodigosRetorno)

                Case Else
                    MyPaquete.AgregarCampo(MyField)

            End Select

        Next

        Return MyPaquete

    End Function

    ''' <summary>
    ''' Expands each hex digit into 4 bits and maps the first 16 bits so that the last character's
    ''' lowest bit lands in index 0; for "0004" the bit text is "0000000000000100" and only index 2
    ''' is True. An empty value leaves all 16 flags False; otherwise at least 4 hex digits are
    ''' needed.
    ''' </summary>
    Public Shared Function MakeStatusFields(ByVal value As String) As Boolean()

        Dim mStatus(15) As Boolean

        '  el sufijo _f significa que salió de un "f+se"
        Dim mStatus_f As String = String.Empty

        For Offset As Integer = 0 To value.Length - 1
            ' Each digit is parsed with an "&H" prefix, which accepts either letter case, then
            ' padded to 4 binary digits so every digit contributes exactly four positions.
            mStatus_f += PadLeft(Convert.ToString(CType("&H" & value.Substring(Offset, 1), Integer), 2), 4, "0")
        Next Offset


        If value.Length > 0 Then
            For Campo As Integer = 15 To 0 Step -1
                ' Position Campo in the bit text maps to index 15 - Campo, so the first bit fills
                ' index 15 and the 16th fills index 0; any digits beyond the fourth are ignored.
                mStatus(15 - Campo) = mStatus_f.Substring(Campo, 1) = "1"
            Next
        End If

        Return mStatus

    End Function

    Public Shared Function PadLeft(ByVal Value As String, ByVal Len As Integer) As String
        Return PadLeft(Value, Len, " ")
    End Function

    ''' <summary>
    ''' Text longer than Len is cut down to its rightmost Len characters; shorter text gets the fill
    ''' prepended, for example ("83", 4, "0") gives "0083".
    ''' </summary>
    Public Shared Function PadLeft(ByVal Value As String, ByVal Len As Integer, ByVal Chars As String) As String
        If Value.Length >= Len Then Return Right(Value, Len)
        Return Right(Replicate(Chars, Len), Len - Value.Length) + Value
    End Function

    Public Shared Function Replicate(ByVal Value As String, ByVal Times As Integer) As String
        Dim Sb As New StringBuilder()
        Return Sb.Append(Value, Times).ToString
    End Function

    Public Shared Function ToDate(ByVal fiscalDate As String) As Date
        Dim _year, _month, _day As Integer
        Dim _return As Date
        _return = Date.Now
        ' Input is YYMMDD; the year is completed with the first two digits of the current year, so
        ' it always falls in the running century.
        _year = CInt(_return.Year.ToString.Substring(0, 2) + fiscalDate.Substring(0, 2))
        _month = CInt(fiscalDate.Substring(2, 2))
        _day = CInt(fiscalDate.Substring(4, 2))
        _return = New Date(_year, _month, _day)
        Return _return
    End Function

    ''' <summary>
    ''' Same YYMMDD handling as ToDate, with HHMMSS for the time, so both strings must be at least
    ''' six characters long.
    ''' </summary>
    Public Shared Function ToDateTime(ByVal fiscalDate As String, ByVal fiscalTime As String) As Date
        Dim _year, _month, _day, _hour, _min, _sec As Integer
        Dim _return As Date
        _return = Date.Now
        _year = CInt(_return.Year.ToString.Substring(0, 2) + fiscalDate.Substring(0, 2))
        _month = CInt(fiscalDate.Substring(2, 2))
        _day = CInt(fiscalDate.Substring(4, 2))
        _hour = CInt(fiscalTime.Substring(0, 2))
        _min = CInt(fiscalTime.Substring(2, 2))
        _sec = CInt(fiscalTime.Substring(4, 2))
        _return = New Date(_year, _month, _day, _hour, _min, _sec)
        Return _return
    End Function

    Public Shared Function ToDateTime_2G(ByVal fiscalDate As String, ByVal fiscalTime As String) As Date

        Dim _year, _month, _day, _hour, _min, _sec As Integer
        Dim _return As Date
        _return = Date.Now
        ' The second-generation date is DDMMYY; Substring(4) takes everything from index 4 on, so
        ' the date must be exactly six characters long to give a two-digit year.
        _year = CInt(_return.Year.ToString.Substring(0, 2) + fiscalDate.Substring(4))
        _month = CInt(fiscalDate.Substring(2, 2))
        _day = CInt(fiscalDate.Substring(0, 2))
        _hour = CInt(fiscalTime.Substring(0, 2))
        _min = CInt(fiscalTime.Substring(2, 2))
        _sec = CInt(fiscalTime.Substring(4, 2))
        _return = New Date(_year, _month, _day, _hour, _min, _sec)

        Return _return

    End Function

    ''' <summary>
    ''' Produces YYMMDD, the inverse of ToDate; the year digits come from positions 2 and 3 of the
    ''' year text, which assumes a four-digit year.
    ''' </summary>
    Public Shared Function ToFiscalDate(ByVal value As Date) As String
        Dim myReturn As String = String.Empty
        myReturn += value.Year.ToString.Substring(2, 2)
        myReturn += value.Month.ToString("00")
        myReturn += value.Day.ToString("00")
        Return myReturn
    End Function

    ''' <summary>
    ''' Produces HHMMSS in 24-hour form, the format ToTime and ToDateTime read back.
    ''' </summary>
    Public Shared Function ToFiscalTime(ByVal value As Date) As String
        Dim myReturn As String = String.Empty
        myReturn += value.Hour.ToString("00")
        myReturn += value.Minute.ToString("00")
        myReturn += value.Second.ToString("00")
        Return myReturn
    End Function

    ''' <summary>
    ''' Convierte los caracteres de la fuente en una cadena de caracteres hexadecimales.Tiene en cuenta los caracteres especiales
    ''' </summary>
    ''' <param name="source"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ToHex_2G(ByVal source As String) As String

        Dim timeHex As New StringBuilder
        Dim timeInt As Integer = 0
        For i As Integer = 0 To source.Length - 1
            timeInt = Asc(source.Substring(i, 1))
            ' Reserved control codes are marked with a preceding ESC character before their hex
            ' text, so the receiver can tell them apart.
            If ReservedChars.Contains(timeInt) Then
                timeHex.Append(Chr(CharsReservados.ESC))
            End If
            ' The hex text is uppercase and not padded, so a code below 16 gives a single digit.
            timeHex.Append(timeInt.ToString("x").ToUpper)
        Next
        Return timeHex.ToString

    End Function
    ''' <summary>
    ''' Convierte los caracteres de la fuente en una cadena de caracteres hexadecimales 
    ''' </summary>
    ''' <param name="source"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ToHexString(ByVal source As String) As String
        Return ToHexString(source, 0)

    End Function


    ''' <summary>
    ''' Each character becomes its lowercase hex code, left-padded with zeros to
    ''' by_char_answer_length when that is positive; Chr(5) gives "05" with length 2 but "5" with 0,
    ''' so a positive length keeps every byte the same width.
    ''' </summary>
    Public Shared Function ToHexString(ByVal source As String, ByVal by_char_answer_length As Integer) As String

        Dim timeHex As New StringBuilder

        With source.ToCharArray

            Dim letter As Char

            For i As Integer = 0 To .Length - 1

                letter = source.Chars(i)

                Select Case letter

                    ' ESC characters are skipped entirely and leave nothing in the output, so a
                    ' following byte is converted like any other.
                    Case ChrW(CharsReservados.ESC)
                        ' **** en el problem descripto en el mail del 25/11 me encontre con un caso en que 
                        ' **** no se envio esc (27/lb/esc/1d/n..../lb esc/1e/n/../lb) razon por la cual
                        ' **** me dio error, por lo tanto voy a probar no enviando el 27

                    Case Else
                        If by_char_answer_length <= 0 Then
                            timeHex.Append(Asc(letter).ToString("x"))
                        Else
                            timeHex.Append(Asc(letter).ToString("x").PadLeft(by_char_answer_length, "0"c))
                        End If
                End Select

            Next

        End With

        Return timeHex.ToString

    End Function

    ''' <summary>
    ''' Reads HHMMSS; a non-numeric part makes the conversion throw, which PaqueteFiscal.ParseTime
    ''' wraps.
    ''' </summary>
    Public Shared Function ToTime(ByVal fiscalTime As String) As TimeSpan
        Dim hh As Integer = CType(fiscalTime.Substring(0, 2), Integer)
        Dim mm As Integer = CType(fiscalTime.Substring(2, 2), Integer)
        Dim ss As Integer = CType(fiscalTime.Substring(4, 2), Integer)
        Dim _ret As New TimeSpan(hh, mm, ss)
        Return _ret
    End Function

    ''' <summary>
    ''' Accepts a reply only if STX comes before ETX and at least LenCRC characters follow ETX; then
    ''' it drops everything before STX and compares the checksum of STX through ETX with the last
    ''' LenCRC characters. Request.LenCRC comes from the request's ToString, so the request must
    ''' have been serialized first.
    ''' </summary>
    Public Shared Function ValidateAnswer(ByVal Answer As String, ByVal Request As PaqueteFiscal) As Boolean

        Dim _return As Boolean = False

        Dim _packet As String = Answer.Substring(0, Answer.IndexOf(Chr(ETX)) + 1)
        Dim _crc As String = Right(Answer, Request.LenCRC)


        ' All three early exits leave m_answer unchanged from the previous call.
        If Not Answer.Contains(Chr(STX)) Then Return _return
        If Not Answer.Contains(Chr(ETX)) Then Return _return
        If Answer.IndexOf(Chr(STX)) >= Answer.IndexOf(Chr(ETX)) Then Return _return
        ' *** Se corrige el chequeo por LenCRC
        ' Se buscaba dejar de detectar respuestas cuando ya habia una
        If (Answer.Length - (Answer.IndexOf(Chr(ETX)) + 1)) < Request.LenCRC Then Return _return

        ' Leading bytes before STX are discarded here; if the checksum later fails, m_answer keeps
        ' this trimmed text.
        m_answer = Answer.Substring(Answer.IndexOf(Chr(STX)))

        _packet = m_answer.Substring(0, m_answer.IndexOf(Chr(ETX)) + 1) ' Estaba mal! + 4 en lugar de + 1
        ' The checksum is read from the very end of Answer, so the reply must end exactly with it.
        _crc = Right(Answer, Request.LenCRC)


        ' The incoming checksum is lowercased to match MakeFiscalCRC's output, so hex letters
        ' compare equal in either case; on success Answer exposes the packet without its checksum.
        If MakeFiscalCRC(_packet, Request.LenCRC) = _crc.ToLower Then
            m_answer = _packet
            _return = True
        End If

        Return _return

    End Function
    ''' <summary>
    ''' Shows a modal message box listing each field with its 1-based position, the same index
    ''' Campos uses.
    ''' </summary>
    Public Shared Sub ShowFieldList(ByVal request As PaqueteFiscal)
        Dim DetCampos As New StringBuilder(String.Empty)
        For Campo As Integer = 1 To request.Campos.Count
            DetCampos.Append(Campo.ToString("00") & " - " & request.Campos(Campo).ToString).Append(vbNewLine)
        Next
        MsgBox(DetCampos.ToString, MsgBoxStyle.Information, "Detalle request")
    End Sub

#End Region

End Class

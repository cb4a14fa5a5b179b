' Converts rich text into an HTML fragment by loading it into a private RichTextBox and walking it
' one character at a time. Setting rtf replaces the source, and each read of html runs the whole
' conversion again. For every character, GetHtml compares color, back color, font and alignment
' with the last values seen, closing and reopening nested span and p elements when one changes.
' Two helpers turn colors and fonts into CSS values. Text is HTML-encoded per character, and line
' feeds become br tags at the end.
Namespace Brivitia.Dominios.Win
    Public Class RTFtoHTML
        ''' <summary>
        ''' Holds the source; its Select and Selection members provide the per-character formatting
        ''' GetHtml reads.
        ''' </summary>
        Private _rtfSource As New RichTextBox

        'source in RTF format to be converted
        Public Property rtf() As String
            Get
                Return _rtfSource.Rtf
            End Get

            Set(ByVal value As String)
                _rtfSource.Rtf = value
            End Set

        End Property

        'source converted to HTML
        Public ReadOnly Property html() As String
            Get
                ' Nothing is cached, so each read re-walks the whole text.
                Return GetHtml()
            End Get
        End Property

        'converts the color to HTML
        Private Function HtmlColorFromColor(ByRef clr As System.Drawing.Color) As String
            Dim htmlclr As String = ""

            ' Named colors use their name, e.g. Red gives red. For other colors, Name is the ARGB
            ' hex string, e.g. ff1a2b3c, whose last six digits give #1a2b3c with the alpha
            ' dropped.
            If clr.IsNamedColor Then
                'HTML color names must be lowercase
                htmlclr = clr.Name.ToLower
            Else
                'can only be A,R,G, or B (8 bits each)
                htmlclr = clr.Name

                If htmlclr.Length > 6 Then
                    htmlclr = htmlclr.Substring(htmlclr.Length - 6, 6)
                End If

                htmlclr = "#" & htmlclr
            End If

            Return htmlclr
        End Function

        'converts the font to HTML
        Private Function HtmlFontStyleFromFont(ByRef fnt As System.Drawing.Font) As String
            ' Builds a CSS font shorthand in the order style, variant, weight, size/line-height,
            ' family, e.g. bold 12pt Arial gives "normal normal bold 12pt/normal Arial". The size
            ' uses the invariant culture, so a decimal point, not a comma, is written.
            Dim fontstyle As String = ""

            'font-style
            If fnt.Italic Then
                fontstyle = fontstyle & "italic "
            Else
                fontstyle = fontstyle & "normal "
            End If

            'font-variant
            fontstyle = fontstyle & "normal "

            'font-weight
            If fnt.Bold Then
                fontstyle = fontstyle & "bold "
            Else
                fontstyle = fontstyle & "normal "
            End If

            'font-size
            fontstyle = fontstyle & fnt.SizeInPoints.ToString(System.Globalization.CultureInfo.InvariantCulture) & "pt/" & "normal "

            'font-family
            fontstyle = fontstyle & fnt.FontFamily.Name

            Return fontstyle
        End Function

        'converts the _rtfSource (which has rtf source)
        'to _rtfConvert (which holds html)
        Private Function GetHtml() As String
            ' Formats nest in a fixed order, with the color span outside the background span,
            ' outside the font span, outside the p element. Each change branch closes down to its
            ' own level and reopens the inner ones, so after the first character exactly three
            ' spans and one p are open.
            Dim _rtfConvert As String = "<div>"

            ' Starting values are placeholders; the i = 0 branches overwrite all four before any
            ' comparison is made.
            Dim curColor As System.Drawing.Color = Color.Black
            Dim curbackColor As System.Drawing.Color = Color.Black
            Dim curFont As Font = _rtfSource.Font
            Dim curAlignment As HorizontalAlignment = HorizontalAlignment.Left
            Dim i As Int32 = 0

            ' Select(i, 1) moves the internal control's selection, so the Selection properties
            ' describe character i alone.
            For i = 0 To _rtfSource.Text.Length - 1

                'select one character at a time
                'to analyze and parse formats
                _rtfSource.Select(i, 1)

                'deal with color
                If i = 0 Then
                    ' The first character opens every level unconditionally, setting up the
                    ' nesting that the later branches close.
                    _rtfConvert = _rtfConvert & "<span style=""color:" & HtmlColorFromColor(_rtfSource.SelectionColor) & """>"
                    curColor = _rtfSource.SelectionColor
                Else
                    If Not _rtfSource.SelectionColor = curColor Then
                        ' Closes the p and all three spans, then reopens color with the new value
                        ' and background and font with the previous ones. If those also changed,
                        ' their checks below close and reopen them again.
                        _rtfConvert = _rtfConvert & "</p></span></span></span>"
                        _rtfConvert = _rtfConvert & "<span style=""color:" & HtmlColorFromColor(_rtfSource.SelectionColor) & """>"
                        _rtfConvert = _rtfConvert & "<span style=""background-color:" & HtmlColorFromColor(curbackColor) & """>"
                        _rtfConvert = _rtfConvert & "<span style=""font:" & HtmlFontStyleFromFont(curFont) & """>"
                        _rtfConvert = _rtfConvert & "<p style=""text-align:" & curAlignment.ToString & """>"
                        curColor = _rtfSource.SelectionColor
                    End If
                End If

                'deal with background color
                If i = 0 Then
                    _rtfConvert = _rtfConvert & "<span style=""background-color:" & HtmlColorFromColor(_rtfSource.SelectionBackColor) & """>"
                    curbackColor = _rtfSource.SelectionBackColor
                Else
                    If Not _rtfSource.SelectionBackColor = curbackColor Then
                        ' Closes the p, font and background levels but leaves the color span open.
                        _rtfConvert = _rtfConvert & "</p></span></span>"
                        _rtfConvert = _rtfConvert & "<span style=""background-color:" & HtmlColorFromColor(_rtfSource.SelectionBackColor) & """>"
                        _rtfConvert = _rtfConvert & "<span style=""font:" & HtmlFontStyleFromFont(curFont) & """>"
                        _rtfConvert = _rtfConvert & "<p style=""text-align:" & curAlignment.ToString & """>"
                        curbackColor = _rtfSource.SelectionBackColor
                    End If
                End If

                'deal with font style and variant
                If i = 0 Then
                    _rtfConvert = _rtfConvert & "<span style=""font:" & HtmlFontStyleFromFont(_rtfSource.SelectionFont) & """>"
                    curFont = _rtfSource.SelectionFont
                Else
                    ' Fonts are compared with Equals, so a new span opens only when the font
                    ' differs.
                    If Not _rtfSource.SelectionFont.Equals(curFont) Then
                        ' Only the p and the font span close here.
                        _rtfConvert = _rtfConvert & "</p></span>"
                        _rtfConvert = _rtfConvert & "<span style=""font:" & HtmlFontStyleFromFont(_rtfSource.SelectionFont) & """>"
                        _rtfConvert = _rtfConvert & "<p style=""text-align:" & curAlignment.ToString & """>"
                        curFont = _rtfSource.SelectionFont
                    End If
                End If

                If i = 0 Then
                    _rtfConvert = _rtfConvert & "<p style=""text-align:" & _rtfSource.SelectionAlignment.ToString & """>"
                    curAlignment = _rtfSource.SelectionAlignment
                Else
                    ' Alignment is written as the enum name, e.g. Center.
                    If Not _rtfSource.SelectionAlignment = curAlignment Then
                        _rtfConvert = _rtfConvert & "</p>"
                        _rtfConvert = _rtfConvert & "<p style=""text-align:" & _rtfSource.SelectionAlignment.ToString & """>"
                        curAlignment = _rtfSource.SelectionAlignment
                    End If
                End If
                ' Each character is encoded on its own, so a character like < is written as the
                ' entity &lt; inside the generated tags.
                _rtfConvert = _rtfConvert & System.Net.WebUtility.HtmlEncode(_rtfSource.Text.Substring(i, 1))
            Next

            ' Empty text skips the loop and opens nothing, giving just an empty div. Otherwise
            ' three spans and the p are still open and must be closed here.
            If _rtfSource.Text.Length > 0 Then
                _rtfConvert = _rtfConvert & "</p>"

                _rtfConvert = _rtfConvert & "</span>" 'color and font
                _rtfConvert = _rtfConvert & "</span>" 'color and font
                _rtfConvert = _rtfConvert & "</span>" 'color and font
            End If

            ' Line feeds pass through HtmlEncode unchanged and are turned into br tags across the
            ' whole string after the closing div is added.
            _rtfConvert = _rtfConvert & "</div>"

            'line feeds become BR tags
            _rtfConvert = _rtfConvert.Replace(ControlChars.Lf, "<br />")

            Return _rtfConvert
        End Function

    End Class
End Namespace

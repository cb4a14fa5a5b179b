Imports LibreriaFiscalV2

Public Class PaqueteFiscalTests

    ''' <summary>
    ''' Sums the UTF-16 code of every character of the frame, STX and ETX included, and writes the
    ''' total as at least four lowercase hex digits.
    ''' </summary>
    Private Shared Function Suma(ByVal trama As String) As String
        Return trama.Sum(Function(c) AscW(c)).ToString("x4")
    End Function

    <Fact>
    Public Sub ArmaLaTramaConSecuenciaComandoCamposYSuma()
        Dim paquete As New PaqueteFiscal(ControladorFiscal.ComandosFiscales.IMPRIMIR_PAGO, 35, "Efectivo",
                                         New CampoFiscal(12.5, "000000000.00", "."), "T")
        ' With format 000000000.00, 12.5 is sent as 00000001250, with the separator dropped.
        Dim cuerpo As String = ChrW(2) & "#D" & ChrW(28) & "Efectivo" & ChrW(28) & "00000001250" & ChrW(28) & "T" & ChrW(3)

        Assert.Equal(cuerpo & Suma(cuerpo), paquete.ToString())
        ' Four is the width that Suma writes.
        Assert.Equal(4, paquete.LenCRC)

        ' With the escape sequence, ESC goes between the sequence and the command, and counts in the sum.
        Dim conEscape As String = ChrW(2) & "#" & ChrW(27) & "D" & cuerpo.Substring(3)
        Assert.Equal(conEscape & Suma(conEscape), paquete.ToString(True))
    End Sub

End Class

''' <summary>
''' Control characters of the packet framing as FiscalUDFs and PaqueteFiscal use them: the codes of
''' the characters that ControladorFiscal declares as F_STX, F_ETX, F_ESC and F_SEP, and the
''' characters reserved by the protocol.
''' </summary>
Friend Module CaracteresFiscales

    Friend Const STX As Integer = AscW(ControladorFiscal.F_STX)
    Friend Const ETX As Integer = AscW(ControladorFiscal.F_ETX)
    Friend Const ESC As Integer = AscW(ControladorFiscal.F_ESC)
    Friend Const FS As Integer = AscW(ControladorFiscal.F_SEP)

    Friend Enum CharsReservados
        STX = CaracteresFiscales.STX
        ETX = CaracteresFiscales.ETX
        SUBSTITUTE = &H1A
        ESC = CaracteresFiscales.ESC
        FS = CaracteresFiscales.FS
        RS = &H1E
        US = &H1F
    End Enum

End Module

''' <summary>
''' The barcode (PDF417) of an Argentine national identity card as a reader types it: fields separated by "@", or by
''' a double quote where the reader's keyboard layout turns "@" into one. The current card starts with the
''' procedure number (field 0) and holds the document number in field 4; the earlier card starts with a separator,
''' the document number in field 1 and the procedure number in field 10.
''' </summary>
Public Class CodigoBarraDocumento
    Public Property NumeroDocumento As Long
    Public Property NumeroTramite As Long

    Public Shared Function TryParse(ByVal texto As String, ByRef resultado As CodigoBarraDocumento) As Boolean
        resultado = Nothing
        If String.IsNullOrWhiteSpace(texto) Then Return False
        Dim campos As String() = texto.Trim().Split("@"c, ControlChars.Quote)
        Dim documento As Long, tramite As Long
        If campos(0) = "" Then
            If campos.Length < 2 OrElse Not Long.TryParse(campos(1).Trim(), documento) Then Return False
            If campos.Length > 10 Then Long.TryParse(campos(10).Trim(), tramite)
        Else
            If campos.Length < 5 OrElse Not Long.TryParse(campos(4).Trim(), documento) OrElse Not Long.TryParse(campos(0).Trim(), tramite) Then Return False
        End If
        resultado = New CodigoBarraDocumento With {.NumeroDocumento = documento, .NumeroTramite = tramite}
        Return True
    End Function
End Class

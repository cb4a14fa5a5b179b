Option Explicit On

''' <summary>
''' Maps a DocumentosFiscales value to its document kind, its letter and its enum value as used by
''' the fiscal printer commands.
''' </summary>
Public Class EpsonDocumentosFiscales

    Private Shared m_tipos As Collection = Nothing
    ''' <summary>
    ''' Devuelve el tipo del documento expresado en un string.
    ''' M = documentos que integran el monto
    ''' T = documentos que no integran el monto
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property DocumentoTipo(ByVal Index As ControladorFiscal.DocumentosFiscales) As String
        Get
            ' Only the four listed document types are classified; any other value gets the string
            ' "error!" instead of an exception, so callers must check for it.
            Select Case Index
                Case ControladorFiscal.DocumentosFiscales.NOTA_CREDITO_BC, ControladorFiscal.DocumentosFiscales.NOTA_CREDITO_A
                    'Documentos que se integran al monto
                    Return "M"
                Case ControladorFiscal.DocumentosFiscales.TICKET_FACTURA_B, ControladorFiscal.DocumentosFiscales.TICKET_FACTURA_A
                    'Documentos que solo se imprimen
                    Return "T"
                Case Else
                    Return "error!"
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Devuelve la letra del documento expresada en un string.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Letra(ByVal Index As ControladorFiscal.DocumentosFiscales) As String
        Get
            ' Same rule as DocumentoTipo: unlisted values return "error!" rather than throwing.
            Select Case Index
                Case ControladorFiscal.DocumentosFiscales.TICKET_FACTURA_A, ControladorFiscal.DocumentosFiscales.NOTA_CREDITO_A
                    Return "A"
                Case ControladorFiscal.DocumentosFiscales.TICKET_FACTURA_B, ControladorFiscal.DocumentosFiscales.NOTA_CREDITO_BC
                    Return "B"
                Case Else
                    Return "error!"
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Devuelve el tipo de documento en la notación de comandos del Controlador Fiscal, a partir de un elemento del enumerador DocumentosFiscales.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Tipo(ByVal Index As ControladorFiscal.DocumentosFiscales) As ControladorFiscal.DocumentosFiscales
        Get
            ' The lookup table is built on the first call and reused for the life of the process.
            If m_tipos Is Nothing Then m_tipos = Load()
            ' The key is the member name, so a value cast from an integer with no named member is
            ' not found and Item throws.
            Return m_tipos.Item(Index.ToString())
        End Get
    End Property

    ' Devuelve un objeto Collection para buscar el elemento actual del enumerador
    Private Shared Function Load() As Collection
        Dim Values As Array
        Dim c As New Collection()
        ' Two members sharing one numeric value would give the same name twice, and Add would
        ' throw on the duplicate key.
        Values = [Enum].GetValues(GetType(ControladorFiscal.DocumentosFiscales))
        Dim n As ControladorFiscal.DocumentosFiscales
        For Each n In Values
            ' The stored item is the enum value itself, so Tipo hands back the same member it was
            ' given.
            c.Add(n, n.ToString())
        Next
        Return c

    End Function

End Class

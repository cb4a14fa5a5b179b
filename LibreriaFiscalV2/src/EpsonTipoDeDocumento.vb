Option Explicit On

''' <summary>
''' Converts an identification type into the text the fiscal printer expects for it.
''' </summary>
Public Class EpsonTipoDeDocumento

    Private Shared m_tipos As Collection = Nothing
    ''' <summary>
    ''' Devuelve el tipo de documento de identificación del responsable expresado en la notación del Controlador Fiscal, a partir de un elemento del enumerador TiposDeDocumento
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property Tipo(ByVal Index As ControladorFiscal.TiposDeDocumento) As String
        Get
            ' Built once on first use; the collection key is the enum member name.
            If m_tipos Is Nothing Then m_tipos = Load()
            Return m_tipos.Item(Index.ToString())
        End Get
    End Property

    ' Devuelve un objeto Collection para buscar el elemento actual del enumerador
    Private Shared Function Load() As Collection
        Dim Values As Array
        Dim c As New Collection()
        Values = [Enum].GetValues(GetType(ControladorFiscal.TiposDeDocumento))
        Dim n As ControladorFiscal.TiposDeDocumento
        For Each n In Values
            ' Every defined member gets an entry, so the lookup does not throw for it; members
            ' other than CUIL, CUIT and DNI map to "error!".
            Select Case n
                Case ControladorFiscal.TiposDeDocumento.TIPO_CUIL
                    c.Add("CUIL", n.ToString())
                Case ControladorFiscal.TiposDeDocumento.TIPO_CUIT
                    c.Add("CUIT", n.ToString())
                Case ControladorFiscal.TiposDeDocumento.TIPO_DNI
                    c.Add("DNI", n.ToString())
                Case Else
                    c.Add("error!", n.ToString())
            End Select

        Next
        Return c

    End Function

End Class

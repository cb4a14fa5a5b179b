' Converts each member of TiposDeResponsabilidades into the one-letter code that Tipo returns. The
' lookup table is built once, on the first read of Tipo, and is then shared by every caller. Each
' entry is keyed by the enum member's name, and Tipo looks it up with Index.ToString(). Members
' that have no explicit case still get an entry, with the value "error!", so a lookup for any
' defined member finds a value.
Option Explicit On

Public Class EpsonTiposDeResponsabilidad

    ''' <summary>
    ''' Shared cache of name-to-letter pairs. It stays Nothing until the first Tipo call fills it
    ''' through Load.
    ''' </summary>
    Private Shared m_tipos As Collection = Nothing
    Public Shared ReadOnly Property Tipo(ByVal Index As ControladorFiscal.TiposDeResponsabilidades) As String
        Get
            ' Load runs only while the cache is empty, so later calls just look up the stored
            ' string.
            If m_tipos Is Nothing Then m_tipos = Load()
            'Unico valor de retorno permitido >> la letra.
            Return m_tipos.Item(Index.ToString())
        End Get
    End Property

    ' Devuelve un objeto Collection para buscar el elemento actual del enumerador
    Private Shared Function Load() As Collection
        Dim Values As Array
        Dim c As New Collection()
        ' GetValues yields every defined member. Each one is added with its name as the key, so
        ' for example MONOTRIBUTO is stored under the key "MONOTRIBUTO" with the value "M".
        Values = [Enum].GetValues(GetType(ControladorFiscal.TiposDeResponsabilidades))
        Dim n As ControladorFiscal.TiposDeResponsabilidades
        For Each n In Values

            Select Case n
                Case ControladorFiscal.TiposDeResponsabilidades.RESPONSABLE_INSCRIPTO
                    c.Add("I", n.ToString())
                Case ControladorFiscal.TiposDeResponsabilidades.RESPONSABLE_NO_INSCRIPTO
                    c.Add("R", n.ToString())
                Case ControladorFiscal.TiposDeResponsabilidades.NO_RESPONSABLE
                    c.Add("N", n.ToString())
                Case ControladorFiscal.TiposDeResponsabilidades.RESPONSABLE_EXENTO
                    c.Add("E", n.ToString())
                Case ControladorFiscal.TiposDeResponsabilidades.MONOTRIBUTO
                    c.Add("M", n.ToString())
                Case ControladorFiscal.TiposDeResponsabilidades.CONSUMIDOR_FINAL
                    c.Add("F", n.ToString())
                Case ControladorFiscal.TiposDeResponsabilidades.NO_CATEGORIZADO
                    c.Add("S", n.ToString())
                Case ControladorFiscal.TiposDeResponsabilidades.MONOTRIBUTO_SOCIAL
                    c.Add("T", n.ToString())
                Case ControladorFiscal.TiposDeResponsabilidades.EVENTUAL
                    c.Add("C", n.ToString())
                Case ControladorFiscal.TiposDeResponsabilidades.EVENTUAL_SOCIAL
                    c.Add("V", n.ToString())
                ' Any member not listed above still gets a key, with "error!" as its value, so
                ' Tipo returns that string for it.
                Case Else
                    c.Add("error!", n.ToString())
            End Select
        Next
        Return c

    End Function

End Class

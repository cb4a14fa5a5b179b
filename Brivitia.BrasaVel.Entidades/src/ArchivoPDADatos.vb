''' <summary>
''' One line of a file received from a seller's handheld (PDA).
''' </summary>
Public Class ArchivoPDADatos

    Public Property Linea As String

    Public Function GetDato(ByVal linea As String) As ArchivoPDADatos
        Return New ArchivoPDADatos With {.Linea = linea}
    End Function

End Class

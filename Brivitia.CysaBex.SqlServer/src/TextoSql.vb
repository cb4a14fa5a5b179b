''' <summary>
''' Doubles single quotes for quoted SQL literals; returns Nothing unchanged.
''' </summary>
Friend Module TextoSql
    Public Function Escapar(ByVal valor As String) As String
        If valor Is Nothing Then
            Return Nothing
        End If
        Return valor.Replace("'", "''")
    End Function
End Module

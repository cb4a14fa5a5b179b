''' <summary>
''' The client's category, and the line a list of clients shows for it.
''' </summary>
Partial Public Class ClienteLiviano

    Public Property IdClienteCategoria As Integer

    Public Overrides Function ToString() As String
        Return CodigoCliente.ToString() & " - " & NombreCliente
    End Function

End Class

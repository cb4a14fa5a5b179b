''' <summary>
''' Collects BancoSantaFeLinea entries in a lazily created list and writes them to a file in ASCII,
''' one GetLinea result per line, replacing any existing file. Entries whose
''' ImportePrimerVencimiento is zero or negative are left out.
''' </summary>
Public Class BancoSantaFe
    Private _lineas As List(Of BancoSantaFeLinea)
    Public ReadOnly Property Lineas() As List(Of BancoSantaFeLinea)
        Get
            If _lineas Is Nothing Then
                _lineas = New List(Of BancoSantaFeLinea)
            End If
            Return _lineas
        End Get
    End Property
    Public Sub GrabarArchivo(ByVal destino As String)
        Try
            Dim stb As New System.Text.StringBuilder
            For Each linea As BancoSantaFeLinea In Lineas
                If linea.ImportePrimerVencimiento > 0 Then
                    stb.Append(linea.GetLinea).AppendLine()
                End If
            Next
            My.Computer.FileSystem.WriteAllText(destino, stb.ToString(), False, System.Text.Encoding.ASCII)
        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class

' Collects line objects and writes each one's formatted record to a text file, one record per
' line. Subclasses can override the header and line-factory hooks.
Namespace Brivitia.Dominios.Win
    Public Class AcuerdosPago
        Private _lineas As List(Of AcuerdosPagoLinea)

        Public Sub New()
        End Sub

        Public ReadOnly Property Lineas As List(Of AcuerdosPagoLinea)
            Get
                ' Created on first access, so Lineas is never Nothing and callers can add lines to
                ' it directly.
                If _lineas Is Nothing Then _lineas = New List(Of AcuerdosPagoLinea)
                Return _lineas
            End Get
        End Property


        Public Sub GrabarArchivo(destino As String)
            Try
                Dim stb As New System.Text.StringBuilder
                For Each linea In Lineas
                    stb.Append(linea.GetLinea).AppendLine()
                Next
                ' Passing False omits the byte order mark, so the file begins directly with the
                ' first record.
                Dim encoding As New System.Text.UTF8Encoding(False)
                ' The append argument is False, so any existing file at destino is overwritten.
                My.Computer.FileSystem.WriteAllText(destino, stb.ToString, False, encoding)
            Catch ex As Exception
                Throw
            End Try


        End Sub
        Protected Overridable Function GetTitulos() As String
            Return ""
        End Function

        Public Overridable Function GetLinea() As AcuerdosPagoLinea
            Return New AcuerdosPagoLinea()
        End Function
    End Class
End Namespace

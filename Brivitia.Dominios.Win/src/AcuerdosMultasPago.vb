' Collects payment-agreement lines and writes them to a text file, one record per line in list
' order. Lineas creates its list on first access, and GrabarArchivo asks each line for its
' GetLinea text. GetTitulos and GetLinea are overridable defaults.
Imports System.Text

Namespace Brivitia.Dominios.Win
Public Class AcuerdosMultasPago

    Private _lineas As List(Of AcuerdosMultasPagoLinea)

    Public ReadOnly Property Lineas() As List(Of AcuerdosMultasPagoLinea)
        Get
            If _lineas Is Nothing Then _lineas = New List(Of AcuerdosMultasPagoLinea)
            Return _lineas
        End Get
    End Property

    Public Sub GrabarArchivo(ByVal destino As String)
        Try
            Dim stb As New StringBuilder

            For Each l As AcuerdosMultasPagoLinea In Lineas
                stb.Append(l.GetLinea()).AppendLine()
            Next

            ' The file has no byte-order mark, and the False argument below overwrites any
            ' existing file.
            Dim noBOM As Encoding = New UTF8Encoding(False)
            My.Computer.FileSystem.WriteAllText(destino, stb.ToString, False, noBOM)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Protected Overridable Function GetTitulos() As String
        Return ""
    End Function

    Public Overridable Function GetLinea() As AcuerdosMultasPagoLinea
        Return New AcuerdosMultasPagoLinea()
    End Function

End Class
End Namespace

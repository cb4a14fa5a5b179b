''' <summary>
''' The sheds a computer works with: the schema keeps no shed per computer, so every shed is enabled on every one.
''' </summary>
Partial Public Class Naves

    Public Function GetHabilitadas(ByVal equipo As String) As DataTable
        Return GetAll()
    End Function

End Class

' Holds shared helpers for web exceptions; GetResponseMessage reads a WebResponse's whole body
' into one string, disposing the reader and then the response stream on return.
Imports System.Net

Namespace ServiciosRest
    Public Class NetExceptionHelper

        Friend Shared Sub NetExceptionHandler(ex As WebException)
        End Sub

        Private Shared Function GetResponseMessage(response As WebResponse) As String
            Using responseStream As IO.Stream = response.GetResponseStream()
                Using reader As IO.StreamReader = New IO.StreamReader(responseStream)
                    Return reader.ReadToEnd()
                End Using
            End Using
        End Function

    End Class
End Namespace

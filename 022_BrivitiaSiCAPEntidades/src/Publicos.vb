Imports System.Drawing
Imports System.IO

''' <summary>
''' Helpers shared by the SiCAP entities' users.
''' </summary>
Public Class Publicos

    ''' <summary>The image stored in the bytes (a photo or a card background), or Nothing when there are none.</summary>
    Public Shared Function GetFotoFromBites(ByVal bytes As Byte()) As Image
        If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
        Return Image.FromStream(New MemoryStream(bytes))
    End Function

End Class

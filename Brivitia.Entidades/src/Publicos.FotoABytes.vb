Imports System.Drawing
Imports System.IO

''' <summary>
''' A photo as the bytes the database keeps.
''' </summary>
Partial Public Class Publicos

    ''' <summary>The image as PNG bytes when the extension is ".png" (any case), else as JPEG bytes.</summary>
    Public Shared Function GetFotoFromImage(ByVal foto As Image, ByVal extension As String) As Byte()
        Using ms As New MemoryStream()
            foto.Save(ms, If(extension.ToUpper() = ".PNG", Imaging.ImageFormat.Png, Imaging.ImageFormat.Jpeg))
            Return ms.ToArray()
        End Using
    End Function

End Class

Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Linq
Imports System.Runtime.CompilerServices

''' <summary>
''' Helpers shared by the SiCAP entities' users: a photo from its stored bytes, and an image as the text and MIME
''' type that a report takes for an external image.
''' </summary>
Public Module Publicos

    ''' <summary>The image stored in the bytes (a photo or a card background), or Nothing when there are none.</summary>
    Public Function GetFotoFromBites(ByVal bytes As Byte()) As Image
        If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
        Return Image.FromStream(New MemoryStream(bytes))
    End Function

    ''' <summary>The image in its own format (PNG when it has none), as base 64 text; "" for no image.</summary>
    <Extension()>
    Public Function ConvertImageToBase64(ByVal imagen As Image) As String
        If imagen Is Nothing Then Return String.Empty
        Using ms As New MemoryStream()
            imagen.Save(ms, Formato(imagen))
            Return Convert.ToBase64String(ms.ToArray())
        End Using
    End Function

    ''' <summary>The MIME type of the format ConvertImageToBase64 writes.</summary>
    <Extension()>
    Public Function MimeType(ByVal imagen As Image) As String
        If imagen Is Nothing Then Return String.Empty
        Dim formato As ImageFormat = Publicos.Formato(imagen)
        Return ImageCodecInfo.GetImageEncoders().First(Function(c) c.FormatID = formato.Guid).MimeType
    End Function

    Private Function Formato(ByVal imagen As Image) As ImageFormat
        Dim propio As ImageFormat = imagen.RawFormat
        If ImageCodecInfo.GetImageEncoders().Any(Function(c) c.FormatID = propio.Guid) Then Return propio
        Return ImageFormat.Png
    End Function

End Module

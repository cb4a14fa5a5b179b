' Produces resized JPEG copies of images on disk. Guardar scales the source through ResizeImage,
' looks up the JPEG codec with GetEncoder, and saves the result with a single quality parameter.
' The nested Size class only carries a width and a height. Inside this class, Size means that
' nested class, not System.Drawing.Size.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing

Public Class ImagenHandler
    ''' <summary>
    ''' Scans the codecs from GetImageDecoders for one whose FormatID equals the format's Guid. It
    ''' returns Nothing when none matches, and Guardar passes that result straight to Save.
    ''' </summary>
    Private Function GetEncoder(format As System.Drawing.Imaging.ImageFormat) As ImageCodecInfo
        Dim codecs As ImageCodecInfo() = ImageCodecInfo.GetImageDecoders()
        For Each codec As ImageCodecInfo In codecs
            If codec.FormatID = format.Guid Then Return codec
        Next
        Return Nothing
    End Function
    Private Function ResizeImage(sourceImage As Image, targetSize As Size, Optional preserveAspectRatio As Boolean = True) As Image
        Dim originalSize As Size
        Dim newSize As Size
        Dim newImage As Image
        If preserveAspectRatio Then
            originalSize = New Size(sourceImage)
            Dim percentWidth As Single = CSng(targetSize.width) / CSng(originalSize.width)
            Dim percentHeight As Single = CSng(targetSize.height) / CSng(originalSize.height)
            ' Takes the smaller ratio so that both sides fit inside the target. For example,
            ' 800x600 into 200x200 gives ratios of 0.25 and 0.333, so 0.25 is chosen and the
            ' result is 200x150.
            Dim percent As Single = If(percentHeight < percentWidth, percentHeight, percentWidth)
            newSize = New Size(CInt(originalSize.width * percent), CInt(originalSize.height * percent))
        Else
            newSize = New Size(targetSize)
        End If
        ' The new bitmap is returned undisposed, so the caller owns it, as Guardar does through
        ' its Using block.
        newImage = New Bitmap(newSize.width, newSize.height)
        Using graphicsHandle As Graphics = Graphics.FromImage(newImage)
            graphicsHandle.InterpolationMode = InterpolationMode.HighQualityBicubic
            graphicsHandle.DrawImage(sourceImage, 0, 0, newSize.width, newSize.height)
        End Using
        Return newImage
    End Function
    Public Sub Guardar(original As Image, path As String, size As Size, calidad As Int32)
        Using thumbnail As Image = ResizeImage(original, size, True)
            Dim jgpEncoder As ImageCodecInfo = GetEncoder(ImageFormat.Jpeg)
            Dim myEncoder As Encoder = Encoder.Quality
            Dim myEncoderParameters As New EncoderParameters(1)
            Dim myEncoderParameter As New EncoderParameter(myEncoder, calidad)
            myEncoderParameters.Param(0) = myEncoderParameter
            Try
                thumbnail.Save(path, jgpEncoder, myEncoderParameters)
            Catch ex As Exception
                Throw New Exception("Error al guardar la imagen a disco")
            End Try
            thumbnail.Dispose()
        End Using
    End Sub
    Public Class Size
        Public width As Int32
        Public height As Int32
        ''' <summary>
        ''' DirectCast throws if the argument is not an Image.
        ''' </summary>
        Public Sub New(ByVal image As Object)
            Me.width = DirectCast(image, Image).Width
            Me.height = DirectCast(image, Image).Height
        End Sub
        Public Sub New(ByVal w As Integer, ByVal h As Integer)
            Me.width = w
            Me.height = h
        End Sub
    End Class
End Class

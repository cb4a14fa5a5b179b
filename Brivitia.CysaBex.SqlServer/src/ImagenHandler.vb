' Scales an image to fit a target box while keeping its proportions, then writes it to disk as a
' JPEG. Guardar calls ResizeImage to get a new bitmap and looks up the JPEG codec with GetEncoder.
' It then builds a single Quality encoder parameter and saves. The resized bitmap is disposed by
' Guardar, not by ResizeImage.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO

Public Class ImagenHandler

    Public Class Size
        Public width As Integer
        Public height As Integer

        ''' <summary>
        ''' Takes an untyped value and casts it to Drawing.Image, so any other type throws
        ''' InvalidCastException.
        ''' </summary>
        Public Sub New(ByVal image)
            width = CType(image, Drawing.Image).Width
            height = CType(image, Drawing.Image).Height
        End Sub

        Public Sub New(ByVal w As Integer, ByVal h As Integer)
            width = w
            height = h
        End Sub

    End Class

    ''' <summary>
    ''' Matches each decoder's FormatID against the format's Guid and returns Nothing when none
    ''' matches.
    ''' </summary>
    Private Function GetEncoder(ByVal format As ImageFormat) As ImageCodecInfo

        Dim codecs As ImageCodecInfo() = ImageCodecInfo.GetImageDecoders()
        Dim codec As ImageCodecInfo
        For Each codec In codecs
            If codec.FormatID = format.Guid Then
                Return codec
            End If
        Next codec
        Return Nothing

    End Function

    Private Function ResizeImage(ByVal image As Drawing.Image, ByVal size As Size, Optional ByVal preserveAspectRatio As Boolean = True) As Drawing.Image

        Dim newSize As Size

        If preserveAspectRatio Then

            Dim originalSize As New Size(image)
            Dim percentWidth As Single = CSng(size.width) / CSng(originalSize.width)
            Dim percentHeight As Single = CSng(size.height) / CSng(originalSize.height)
            ' The smaller ratio wins so both sides fit. For example, 800x600 into 400x400 gives
            ' ratios of 0.5 and 0.667, so the result is 400x300.
            Dim percent As Single = If(percentHeight < percentWidth, percentHeight, percentWidth)
            newSize = New Size(CInt(originalSize.width * percent), CInt(originalSize.height * percent))

        Else

            newSize = New Size(size)

        End If

        ' This bitmap belongs to the caller, who must dispose it.
        Dim newImage As Drawing.Image = New Drawing.Bitmap(newSize.width, newSize.height)
        Using graphicsHandle As Graphics = Graphics.FromImage(newImage)
            graphicsHandle.InterpolationMode = InterpolationMode.HighQualityBicubic
            graphicsHandle.DrawImage(image, 0, 0, newSize.width, newSize.height)
        End Using
        Return newImage

    End Function

    Public Sub Guardar(ByVal original As System.Drawing.Image, path As String, size As Size, calidad As Integer)

        Using resized As System.Drawing.Image = ResizeImage(original, size, True)

            Dim myImageCodecInfo As ImageCodecInfo = GetEncoder(ImageFormat.Jpeg)
            Dim myEncoder As Encoder = Encoder.Quality
            Dim myEncoderParameters As New EncoderParameters(1)

            ' The quality is passed as a Long, typically 0 to 100, with higher values keeping more
            ' detail.
            Dim myEncoderParameter As New EncoderParameter(myEncoder, CLng(calidad))
            myEncoderParameters.Param(0) = myEncoderParameter
            Try
                resized.Save(path, myImageCodecInfo, myEncoderParameters)
            Catch ex As Exception
                ' Any save failure surfaces as a generic Exception with a fixed message.
                Throw New Exception("Error al guardar la imagen a disco")
            End Try

            resized.Dispose()

        End Using
    End Sub

End Class

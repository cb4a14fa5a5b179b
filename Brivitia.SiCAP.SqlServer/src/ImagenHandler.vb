Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.IO

Public Class ImagenHandler

    ''' <summary>
    ''' This nested type hides System.Drawing.Size inside ImagenHandler, so every Size below means
    ''' this class with its lower-case fields.
    ''' </summary>
    Public Class Size
        Public [width] As Integer
        Public [height] As Integer

        ''' <summary>
        ''' Takes an Object and casts it to Image, so anything else throws InvalidCastException.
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

    ''' <summary>
    ''' Linear search of the codec list for one whose FormatID equals the format's Guid. Returns
    ''' Nothing when none matches.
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

    ''' <summary>
    ''' When the aspect ratio is kept, the smaller of the two scale factors is applied to both sides
    ''' so the result fits inside the box. For 800x600 into 400x400, the factors are 0.5 and 0.667,
    ''' so 0.5 is used and the bitmap is 400x300.
    ''' </summary>
    Private Function ResizeImage(ByVal image As Image, ByVal size As Size, Optional ByVal preserveAspectRatio As Boolean = True) As Image
        Dim originalSize As Size
        Dim newSize As Size
        If preserveAspectRatio Then
            originalSize = New Size(image)
            Dim percentWidth As Single = CSng(size.width) / CSng(originalSize.width)
            Dim percentHeight As Single = CSng(size.height) / CSng(originalSize.height)
            Dim percent As Single = If(percentHeight < percentWidth, percentHeight, percentWidth)
            newSize = New Size(CInt(originalSize.width * percent), CInt(originalSize.height * percent))
        Else
            newSize = New Size(size)
        End If
        Dim newImage As Image = New Bitmap(newSize.width, newSize.height)
        ' Bicubic interpolation is set before drawing. The Graphics is disposed here, but the new
        ' bitmap is returned and the caller owns it.
        Using graphicsHandle As Graphics = Graphics.FromImage(newImage)
            graphicsHandle.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            graphicsHandle.DrawImage(image, 0, 0, newSize.width, newSize.height)
        End Using
        Return newImage
    End Function

    ''' <summary>
    ''' Resizes keeping proportions, encodes as JPEG with calidad as the quality value, and returns
    ''' the bytes. Nothing is written to a file, and the resized image is disposed once the bytes
    ''' are copied out.
    ''' </summary>
    Public Function Guardar(ByVal original As Image, ByVal size As Size, ByVal calidad As Integer) As Byte()
        Using newImage As Image = ResizeImage(original, size, True)


            Dim myImageCodecInfo As ImageCodecInfo = GetEncoder(ImageFormat.Jpeg)
            ' Create an Encoder object based on the GUID
            ' for the Quality parameter category.
            Dim myEncoder As System.Drawing.Imaging.Encoder = System.Drawing.Imaging.Encoder.Quality
            ' Create an EncoderParameters object.
            ' An EncoderParameters object has an array of EncoderParameter
            ' objects. In this case, there is only one
            ' EncoderParameter object in the array.
            Dim myEncoderParameters As New EncoderParameters(1)


            Dim myEncoderParameter As New EncoderParameter(myEncoder, CLng(calidad))
            myEncoderParameters.Param(0) = myEncoderParameter

            Using ms As MemoryStream = New MemoryStream
                ' Any failure inside Save reaches the caller only as a generic Exception with this
                ' message.
                Try
                    newImage.Save(ms, myImageCodecInfo, myEncoderParameters)
                Catch ex As Exception
                    Throw New Exception("Error al guardar la imagen a disco")
                End Try
                Return ms.ToArray
            End Using

        End Using
    End Function

End Class

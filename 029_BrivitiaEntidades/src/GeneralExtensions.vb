Option Strict On
Option Explicit On
Option Infer Off

Imports System.Drawing.Imaging
Imports System.IO
Imports System.Drawing

Public Module GeneralExtensions

#Region "Fechas"

    Public Function UltimoDiaMes(ByVal fecha As Date) As Date
        Return UltimoDiaMes(fecha, False)
    End Function
    Public Function UltimoDiaMes(ByVal fecha As Date, ByVal ultimoSegundo As Boolean) As Date
        If ultimoSegundo Then
            ' With ultimoSegundo the result is the last day at 23:59:59, so it can bound a whole
            ' month by time; otherwise it is that day at midnight.
            Return PrimerDiaMes(fecha).AddMonths(1).AddSeconds(-1)
        Else
            Return PrimerDiaMes(fecha).AddMonths(1).AddDays(-1)
        End If
    End Function
    Public Function PrimerDiaMes(ByVal fecha As Date) As Date
        ' The time of day is dropped.
        Dim resultado As Date = New Date(fecha.Year, fecha.Month, 1)
        Return resultado
    End Function

#End Region

#Region "Rows"

    Public Sub ImportRowRange(ByVal dt As DataTable, ByVal drs() As DataRow)
        For Each dr As DataRow In drs
            ' ImportRow keeps each row's values and RowState.
            dt.ImportRow(dr)
        Next
    End Sub

#End Region

#Region "Cadenas"

    Public Function Truncar(ByVal value As String, ByVal maxLength As Integer) As String
        ' Trim runs after cutting, so the result can be shorter than maxLength. A negative
        ' maxLength makes Substring throw.
        Return value.Substring(0, Math.Min(value.Length, maxLength)).Trim()
    End Function

    ''' <summary>
    ''' Divide una cadena en partes de un length dado
    ''' </summary>
    Public Function DivideEnPartes(ByVal s As String, ByVal partLength As Integer) As String()
        If String.IsNullOrEmpty(s) Then
            Throw New ArgumentNullException("String cannot be null or empty.")
        End If
        If partLength <= 0 Then
            Throw New ArgumentException("Split length has to be positive.")
        End If
        ' Piece count is the length divided by partLength, rounded up; only the last piece may be
        ' shorter. Example: length 10 with partLength 4 gives 3 pieces of 4, 4 and 2 characters.
        Return (Enumerable.Range(0, CInt(Math.Ceiling(s.Length / partLength))).Select(Function(i As Integer) s.Substring(i * partLength, If((s.Length - i * partLength) >= partLength, partLength, Math.Abs(s.Length - i * partLength))))).ToArray()
    End Function

#End Region

#Region "DataSets"

    Public Sub Add(ByVal dtCol As DataTableCollection, ByVal tableName As String, ByVal dt As DataTable)
        ' The table is renamed before Add, so it stays renamed even if Add rejects a duplicate
        ' name.
        dt.TableName = tableName
        dtCol.Add(dt)
    End Sub

#End Region

#Region "Imagenes"

#Region "MimeTypes"
    ''' <summary>
    ''' Devuelve el mime type de una imagen.
    ''' </summary>
    Public Function MimeType(ByVal image As Image) As String
        If image Is Nothing Then Return String.Empty
        Return MimeType(image.RawFormat)
    End Function

    ''' <summary>
    ''' Devuelve el mime type de un ImageFormat.
    ''' </summary>
    Public Function MimeType(ByVal format As ImageFormat) As String
        If format Is Nothing Then Return String.Empty
        Dim codigoEncoder As ImageCodecInfo

        ' First throws if no installed decoder matches the format's Guid.
        codigoEncoder = ImageCodecInfo.GetImageDecoders().First(Function(c As ImageCodecInfo) c.FormatID = format.Guid)

        Return codigoEncoder.MimeType
    End Function

#End Region

#Region "Conversiones Base 64"

    ''' <summary>
    ''' Convierte una imagen y su Mime Type a base 64.
    ''' </summary>
    Public Function ConvertImageToBase64(ByVal image As Image) As String
        If image Is Nothing Then Return String.Empty
        Return ConvertImageToBase64(image, image.RawFormat)
    End Function

    ''' <summary>
    ''' Convierte una imagen y su Mime Type a base64.
    ''' </summary>
    Public Function ConvertImageToBase64(ByVal image As Image, ByVal format As ImageFormat) As String
        If image Is Nothing Then Return String.Empty
        Using ms As New MemoryStream()
            image.Save(ms, format)
            Return ConvertImageToBase64(ms.ToArray)
        End Using
    End Function

    ''' <summary>
    ''' Convierte un arreglo de bytes a base64.
    ''' </summary>
    Public Function ConvertImageToBase64(ByVal fileBytes() As Byte) As String
        Return Convert.ToBase64String(fileBytes)
    End Function

#End Region

#End Region

End Module

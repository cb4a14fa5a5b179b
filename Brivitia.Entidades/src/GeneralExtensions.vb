Option Strict On
Option Explicit On
Option Infer Off

Imports System.Drawing.Imaging
Imports System.IO
Imports System.Drawing
Imports System.Runtime.CompilerServices

Namespace Extensiones

Public Module DateTimeExtensions

#Region "Fechas"

    <Extension()>
    Public Function UltimoDiaMes(ByVal fecha As Date) As Date
        Return UltimoDiaMes(fecha, False)
    End Function
    <Extension()>
    Public Function UltimoDiaMes(ByVal fecha As Date, ByVal ultimoSegundo As Boolean) As Date
        If ultimoSegundo Then
            ' With ultimoSegundo the result is the last day at 23:59:59, so it can bound a whole
            ' month by time; otherwise it is that day at midnight.
            Return PrimerDiaMes(fecha).AddMonths(1).AddSeconds(-1)
        Else
            Return PrimerDiaMes(fecha).AddMonths(1).AddDays(-1)
        End If
    End Function
    <Extension()>
    Public Function PrimerDiaMes(ByVal fecha As Date) As Date
        ' The time of day is dropped.
        Return New Date(fecha.Year, fecha.Month, 1)
    End Function
    ''' <summary>
    ''' El mismo día a las 23:59:59, para acotar un rango que incluye todo el día.
    ''' </summary>
    <Extension()>
    Public Function UltimoSegundoDelDia(ByVal fecha As Date) As Date
        Return fecha.Date.AddDays(1).AddSeconds(-1)
    End Function
    ''' <summary>
    ''' El período aaaamm de la fecha (marzo de 2024 da 202403).
    ''' </summary>
    <Extension()>
    Public Function ToPeriodo(ByVal fecha As Date) As Integer
        Return fecha.Year * 100 + fecha.Month
    End Function
    ''' <summary>
    ''' El primer día del período aaaamm.
    ''' </summary>
    <Extension()>
    Public Function FromPeriodo(ByVal periodo As Integer) As Date
        Return New Date(periodo \ 100, periodo Mod 100, 1)
    End Function

#End Region

End Module

Public Module DataTableExtensions

#Region "Rows"

    <Extension()>
    Public Sub ImportRowRange(ByVal dt As DataTable, ByVal drs() As DataRow)
        For Each dr As DataRow In drs
            ' ImportRow keeps each row's values and RowState.
            dt.ImportRow(dr)
        Next
    End Sub

#End Region

End Module

Public Module StringExtensions

#Region "Cadenas"

    <Extension()>
    Public Function Truncar(ByVal value As String, ByVal maxLength As Integer) As String
        ' Trim runs after cutting, so the result can be shorter than maxLength. A negative
        ' maxLength makes Substring throw.
        Return value.Substring(0, Math.Min(value.Length, maxLength)).Trim()
    End Function

    ''' <summary>
    ''' Divide una cadena en partes de un length dado
    ''' </summary>
    <Extension()>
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

    ''' <summary>
    ''' Deja sólo los dígitos y los puntos de la cadena (12.5 m da 12.5).
    ''' </summary>
    <Extension()>
    Public Function DejarSoloNumeros(ByVal value As String) As String
        If value Is Nothing Then Return String.Empty
        Return New String(value.Where(Function(c As Char) Char.IsDigit(c) OrElse c = "."c).ToArray())
    End Function

    <Extension()>
    Public Function IfNull(ByVal value As String) As String
        Return IfNull(value, String.Empty)
    End Function
    <Extension()>
    Public Function IfNull(ByVal value As String, ByVal porDefecto As String) As String
        If value Is Nothing Then Return porDefecto
        Return value
    End Function

    ''' <summary>
    ''' El número que la cadena escribe, o porDefecto si está vacía o no es un número del tipo pedido.
    ''' </summary>
    <Extension()>
    Public Function ValorNumericoPorDefecto(Of T)(ByVal value As String, ByVal porDefecto As T) As T
        If String.IsNullOrWhiteSpace(value) Then Return porDefecto
        Try
            Return CType(Convert.ChangeType(value.Trim(), GetType(T), Globalization.CultureInfo.CurrentCulture), T)
        Catch ex As FormatException
            Return porDefecto
        Catch ex As OverflowException
            Return porDefecto
        Catch ex As InvalidCastException
            Return porDefecto
        End Try
    End Function

#End Region

End Module

Public Module DataSetExtensions

#Region "DataSets"

    <Extension()>
    Public Sub Add(ByVal dtCol As DataTableCollection, ByVal tableName As String, ByVal dt As DataTable)
        ' The table is renamed before Add, so it stays renamed even if Add rejects a duplicate
        ' name.
        dt.TableName = tableName
        dtCol.Add(dt)
    End Sub

#End Region

End Module

Public Module ImageExtensions

#Region "Imagenes"

#Region "MimeTypes"
    ''' <summary>
    ''' Devuelve el mime type de una imagen.
    ''' </summary>
    <Extension()>
    Public Function MimeType(ByVal image As Image) As String
        If image Is Nothing Then Return String.Empty
        Return MimeType(image.RawFormat)
    End Function

    ''' <summary>
    ''' Devuelve el mime type de un ImageFormat.
    ''' </summary>
    <Extension()>
    Public Function MimeType(ByVal format As ImageFormat) As String
        If format Is Nothing Then Return String.Empty
        Dim decodificador As ImageCodecInfo

        ' First throws if no installed decoder matches the format's Guid.
        decodificador = ImageCodecInfo.GetImageDecoders().First(Function(c As ImageCodecInfo) c.FormatID = format.Guid)

        Return decodificador.MimeType
    End Function

#End Region

#Region "Conversiones Base 64"

    ''' <summary>
    ''' Convierte una imagen y su Mime Type a base 64.
    ''' </summary>
    <Extension()>
    Public Function ConvertImageToBase64(ByVal image As Image) As String
        If image Is Nothing Then Return String.Empty
        Return ConvertImageToBase64(image, image.RawFormat)
    End Function

    ''' <summary>
    ''' Convierte una imagen y su Mime Type a base64.
    ''' </summary>
    <Extension()>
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
    <Extension()>
    Public Function ConvertImageToBase64(ByVal fileBytes() As Byte) As String
        Return Convert.ToBase64String(fileBytes)
    End Function

#End Region

#End Region

End Module

End Namespace

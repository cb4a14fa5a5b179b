' Appends text to a log file in code page 1252 and reads it back. Every read and write does
' nothing while Enabled is false. The writer and the reader are opened lazily on first use and
' kept open, and each write is flushed right away. When no file name is given, the name falls back
' to a daily one. Any I/O failure is rethrown as ExcepcionFiscal A_TRATAR_EN_APLICATIVO_CLIENTE,
' with the original exception as its inner exception.
Option Explicit On


Imports System.IO
Imports System.Text

Public Class FiscalLogger

#Region " Miembros "

    Private m_writer As StreamWriter
    Private m_reader As StreamReader
    Private m_enabled As Boolean = False
    Private m_file As String = ""

#End Region '  Miembros

#Region " Propiedades "

    ''' <summary>
    ''' Follows the pattern "fiscal-dd-MM-yyyy.log", built from the current date on each call. It is
    ''' a relative path, so it resolves against the process's current directory.
    ''' </summary>
    Private ReadOnly Property defaultFileName() As String
        Get
            Dim File As New StringBuilder()
            File.Append("fiscal-")
            File.Append(Format(Now(), "dd")).Append("-")
            File.Append(Format(Now(), "MM")).Append("-")
            File.Append(Format(Now(), "yyyy")).Append(".log")
            Return File.ToString
        End Get
    End Property

    ''' <summary>
    ''' A Nothing or empty m_file both give the daily name, which is what the parameterless
    ''' constructor relies on. Once the writer is open, it keeps using the file it opened even after
    ''' this name changes.
    ''' </summary>
    Public ReadOnly Property file() As String
        Get
            Select Case True
                Case m_file Is Nothing : Return defaultFileName
                Case m_file.Length = 0 : Return defaultFileName
                Case Else : Return m_file
            End Select
        End Get
    End Property


    Private ReadOnly Property reader() As StreamReader
        Get
            Try
                If m_reader Is Nothing Then
                    ' The reader starts at the beginning of the file and keeps its position
                    ' between calls, until CopiarArchivoA closes it.
                    m_reader = New StreamReader(file, System.Text.Encoding.GetEncoding(1252))
                End If
            Catch ex As Exception
                Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
            End Try
            Return m_reader
        End Get
    End Property

    Private ReadOnly Property writer() As StreamWriter
        Get
            Try
                If m_writer Is Nothing Then
                    ' The True argument opens in append mode, so earlier log content is kept.
                    m_writer = New StreamWriter(file, True, System.Text.Encoding.GetEncoding(1252))
                End If
            Catch ex As Exception
                Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
            End Try
            Return m_writer
        End Get
    End Property

    Public Property Enabled() As Boolean
        Get
            Return m_enabled
        End Get
        Set(ByVal Value As Boolean)
            m_enabled = Value
        End Set
    End Property

#End Region '  Propiedades

#Region " Constructor "

    Public Sub New()

    End Sub

    Public Sub New(ByVal File As String)
        m_file = File
        m_enabled = False
    End Sub

    Public Sub New(ByVal File As String, ByVal Enabled As Boolean)
        m_file = File
        m_enabled = Enabled
    End Sub

#End Region '  Constructor

#Region " Métodos "

    Public Sub write(ByVal Text As String)
        Try
            If Enabled Then
                writer.Write(Text)
                writer.Flush()
            End If
        Catch ex As Exception
            Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
        End Try
    End Sub

    Public Sub writeLine(ByVal Text As String)
        Try
            If Enabled Then
                writer.WriteLine(Text)
                writer.Flush()
            End If
        Catch ex As Exception
            Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
        End Try
    End Sub

    Public Function read() As String
        Dim Result As String = ""
        Try
            If Enabled Then
                ' StreamReader.Read returns -1 at end of file. That case leaves the result empty,
                ' the same as when logging is disabled.
                Dim Code As Integer = reader.Read()
                If Code >= 0 Then Result = ChrW(Code)
            End If
        Catch ex As Exception
            Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
        End Try
        Return Result
    End Function

    Public Function readLine() As String
        Dim Result As String = ""
        Try
            ' ReadLine gives Nothing at end of file, so the result can be Nothing as well as an
            ' empty string.
            If Enabled Then Result = reader.ReadLine()
        Catch ex As Exception
            Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
        End Try
        Return Result
    End Function

    Public Function readAll() As String
        Dim Result As String = ""
        Try
            If Enabled Then Result = reader.ReadToEnd()
        Catch ex As Exception
            Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
        End Try
        Return Result
    End Function

    Public Sub CopiarArchivoA(ByVal ArchivoDestino As String)
        Try
            ' Closing both streams releases the file before the copy, and clearing the fields
            ' makes the next read or write reopen it. After that, reading starts again from the
            ' top of the file.
            If m_writer IsNot Nothing Then m_writer.Close() : m_writer = Nothing
            If m_reader IsNot Nothing Then m_reader.Close() : m_reader = Nothing
            ' File.Copy is called without overwrite, so an existing destination file makes it
            ' throw, and that error is wrapped like the others.
            System.IO.File.Copy(file, ArchivoDestino)
        Catch ex As Exception
            Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
        End Try
    End Sub

#End Region '  Métodos

End Class

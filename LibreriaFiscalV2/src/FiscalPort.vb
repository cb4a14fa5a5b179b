' Serial port that builds up received text in its own string buffer, m_buffer. Each read of
' CharsToRead moves whatever the driver holds into that buffer. IndexOf, LastIndexOf, Contains,
' Read and ReadExisting all go through CharsToRead, so the port must be open and text is consumed
' only from m_buffer. Open sets code page 1252, 8 data bits and one stop bit, defaulting to COM1
' at 9600 baud.
Option Explicit On

Imports System.IO.Ports

Friend Class FiscalPort
    Inherits SerialPort

#Region " Enumerados "

    Enum BaudRates
        BAUD_2400 = 2400
        BAUD_4800 = 4800
        BAUD_9600 = 9600
        BAUD_19200 = 19200
        BAUD_38400 = 38400
        BAUD_57600 = 57600
        BAUD_115200 = 115200
    End Enum

    Public Enum PortBuffers
        ALL
        INPUT
        OUTPUT
    End Enum

#End Region  '  Enumerados

#Region " Propiedades "

    ''' <summary>
    ''' This is the one place new data is pulled in. It calls MyBase.ReadExisting, the base method,
    ''' because this class's own ReadExisting calls back into this property.
    ''' </summary>
    Public ReadOnly Property CharsToRead() As Integer
        Get
            If Not IsOpen Then Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.PUERTO_NO_DISPONIBLE)
            If BytesToRead > 0 Then m_buffer &= MyBase.ReadExisting()
            Return m_buffer.Length
        End Get
    End Property

    ''' <summary>
    ''' Default property, so port("text") gives the position of "text" in the accumulated buffer. It
    ''' gives -1 when the buffer is empty or the text is absent, and it consumes nothing.
    ''' </summary>
    Default Public ReadOnly Property IndexOf(ByVal text As String) As Integer
        Get
            If CharsToRead > 0 Then Return m_buffer.IndexOf(text)
            Return -1
        End Get
    End Property

    Public ReadOnly Property LastIndexOf(ByVal text As String) As Integer
        Get
            If CharsToRead > 0 Then Return m_buffer.LastIndexOf(text)
            Return -1
        End Get
    End Property

    Public Overloads Property PortName() As String
        Get
            Return MyBase.PortName
        End Get
        Set(ByVal Value As String)
            ' The local IsOpen remembers whether the port was open. SerialPort refuses a new
            ' PortName while open, so the port is closed first and reopened under the new name
            ' only if it was open before.
            Dim IsOpen As Boolean = Me.IsOpen
            Try
                If IsOpen Then MyBase.Close()
                MyBase.PortName = Value
                If IsOpen Then MyBase.Open()
            Catch ex As Exception
                Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
            End Try
        End Set
    End Property

#End Region  '  Propiedades

#Region " Miembros "

    Private m_buffer As String = String.Empty
    Private m_dtrControl As Boolean = False

#End Region  '  Miembros

#Region " Métodos "

    Public Overloads Sub Close()
        If Me.IsOpen Then MyBase.Close()
    End Sub

    Public Overloads Sub ClearBuffers()
        ClearBuffers(PortBuffers.ALL)
    End Sub

    ''' <summary>
    ''' INPUT and ALL also empty m_buffer, because text already moved out of the driver would
    ''' otherwise survive the discard.
    ''' </summary>
    Public Overloads Sub ClearBuffers(ByVal buffer As PortBuffers)
        If Not IsOpen Then Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.PUERTO_NO_DISPONIBLE)
        Select Case buffer
            Case PortBuffers.OUTPUT : DiscardOutBuffer()
            Case PortBuffers.INPUT
                m_buffer = String.Empty
                DiscardInBuffer()
            Case Else
                m_buffer = String.Empty
                DiscardInBuffer()
                DiscardOutBuffer()
        End Select
    End Sub

    Public Function Contains(ByVal text As String) As Boolean
        Return (Me.IndexOf(text) >= 0)
    End Function

    Overloads Sub Open()
        Open("COM1")
    End Sub

    Overloads Sub Open(ByVal PortName As String)
        Open(PortName, BaudRates.BAUD_9600)
    End Sub

    ''' <summary>
    ''' All settings are applied before MyBase.Open. Parity and handshake stay at SerialPort's
    ''' defaults.
    ''' </summary>
    Overloads Sub Open(ByVal PortName As String, ByVal BaudRate As BaudRates)
        Try
            Encoding = System.Text.Encoding.GetEncoding(1252)
            MyBase.PortName = PortName
            MyBase.BaudRate = BaudRate
            DataBits = 8
            StopBits = StopBits.One
            WriteBufferSize = 8192
            MyBase.Open()
        Catch ex As Exception
            Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Doesn't wait for data. With "ABCDE" buffered, Read(3) returns "ABC" and leaves "DE", while
    ''' Read(10) returns everything left and empties the buffer.
    ''' </summary>
    Public Function Read(ByVal Chars As Integer) As String
        Dim Result As String = String.Empty
        If CharsToRead > 0 Then
            If m_buffer.Length >= Chars Then
                Result = m_buffer.Substring(0, Chars)
                m_buffer = m_buffer.Substring(Chars)
            Else
                Result = m_buffer
                m_buffer = String.Empty
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Returns the buffered text plus anything the driver just received, then empties m_buffer.
    ''' </summary>
    Public Overloads Function ReadExisting() As String
        Dim Result As String = String.Empty
        If CharsToRead > 0 Then
            Result = m_buffer
            m_buffer = String.Empty
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Write encodes with the code page 1252 set in Open.
    ''' </summary>
    Public Sub Send(ByVal Text As String)
        If Not Me.IsOpen Then Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.PUERTO_NO_DISPONIBLE)
        Write(Text)
    End Sub

#End Region  '  Métodos

#Region " Constructor "

    Public Sub New()
    End Sub


#End Region  '  Constructor

End Class

Imports System.Text

Public Class PaqueteFiscal

#Region "Variables locales"
    ''' <summary>
    ''' A VB Collection, so items are 1-based; status strings added through AgregarEstado* are
    ''' stored here too and are serialized as ordinary fields.
    ''' </summary>
    Private m_campos As Collection
    Private m_comando As ControladorFiscal.ComandosFiscales
    ''' <summary>
    ''' Hold the 16 flags from MakeStatusFields; they stay Nothing until a status is added, and any
    ''' read before that throws inside the EstadoFiscal or EstadoImpresor getter.
    ''' </summary>
    Private m_estadosFiscal() As Boolean
    Private m_estadosImpresor() As Boolean
    Private m_crc As String                ' *** Imprescindible para saber luego cuantos Chars de CRC saco al Answer
    ''' <summary>
    ''' Set only by ToString; MakeFiscalResponse reads it through Packet to learn whether the
    ''' request carried ESC.
    ''' </summary>
    Private m_packet As String
    Private m_sequence As Integer
    Private m_retorno As ControladorFiscal.F2G_CodigosRetorno
#End Region

#Region "Propiedades públicas"

    Public Property CodigoRetorno() As ControladorFiscal.F2G_CodigosRetorno
        Get
            Return m_retorno
        End Get
        Set(ByVal value As ControladorFiscal.F2G_CodigosRetorno)
            ' Any undefined numeric code collapses to NINGUNO, so callers never see a value
            ' outside the enum.
            If Not [Enum].IsDefined(GetType(ControladorFiscal.F2G_CodigosRetorno), value) Then
                m_retorno = ControladorFiscal.F2G_CodigosRetorno.NINGUNO
            Else
                m_retorno = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Created lazily, so reading Campos never returns Nothing unless a caller sets it to Nothing.
    ''' </summary>
    Public Property Campos() As Collection
        Get
            If m_campos Is Nothing Then m_campos = New Collection
            Return m_campos
        End Get
        Set(ByVal value As Collection)
            m_campos = value
        End Set
    End Property

    ''' <summary>
    ''' Bad indexes and non-CampoFiscal items both surface as ExcepcionFiscal, with the original
    ''' exception as inner exception.
    ''' </summary>
    Default Public ReadOnly Property Campo(ByVal Index As Integer) As CampoFiscal
        Get
            Try
                Return CType(Me.Campos(Index), CampoFiscal)
            Catch ex As Exception
                Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
            End Try
        End Get
    End Property

    Public Property Comando() As ControladorFiscal.ComandosFiscales
        Get
            Return m_comando
        End Get
        Set(ByVal Value As ControladorFiscal.ComandosFiscales)
            m_comando = Value
        End Set
    End Property

    ''' <summary>
    ''' Index is the enum value used directly as the array index, following the bit order of
    ''' MakeStatusFields: index 0 is the lowest bit of the last hex digit.
    ''' </summary>
    Public ReadOnly Property EstadoFiscal(ByVal Index As ControladorFiscal.EstadosFiscales) As Boolean
        Get
            Try
                Return m_estadosFiscal(Index)
            Catch ex As Exception
                Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
            End Try
        End Get
    End Property

    Public ReadOnly Property EstadoImpresor(ByVal Index As ControladorFiscal.EstadosImpresor) As Boolean
        Get
            Try
                Return m_estadosImpresor(Index)
            Catch ex As Exception
                Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Reads the length of the checksum written by the last ToString call, so ToString must run
    ''' before this is read.
    ''' </summary>
    Public ReadOnly Property LenCRC() As Integer
        Get
            Return m_crc.Length
        End Get
    End Property

    ''' <summary>
    ''' Holds the text from the last ToString call, or an empty string before that.
    ''' </summary>
    Friend ReadOnly Property Packet() As String
        Get
            Return m_packet
        End Get
    End Property

    Public Property Secuencia() As Integer
        Get
            Return m_sequence
        End Get
        Set(ByVal Value As Integer)
            m_sequence = Value
        End Set
    End Property
#End Region

#Region "Métodos Públicos"

    Public Sub New()
        m_packet = String.Empty
    End Sub

    ''' <summary>
    ''' Copies a reply already parsed by the dll; the fiscal state is added before the printer
    ''' state, so here Campos(1) is fiscal, Campos(2) printer and the dll fields follow from 3, the
    ''' reverse of MakeFiscalResponse.
    ''' </summary>
    Public Sub New(ByVal dll As ExtensionDll_2G, ByVal Comando As ControladorFiscal.ComandosFiscales)

        m_packet = String.Empty

        Dim numCampos As Integer = dll.CamposRespuesta

        Me.Comando = Comando
        Me.CodigoRetorno = CType(dll.ret_code, ControladorFiscal.F2G_CodigosRetorno)
        Me.AgregarEstadoFiscal(dll.EstadoFiscal)
        Me.AgregarEstadoImpresor(dll.EstadoImpresor)

        For Campo As Integer = 1 To numCampos
            Me.AgregarCampo(dll.CampoAsString(Campo))
        Next

    End Sub

    Public Sub New(ByVal Comando As ControladorFiscal.ComandosFiscales)
        m_packet = String.Empty
        m_comando = Comando
    End Sub

    Public Sub New(ByVal Comando As ControladorFiscal.ComandosFiscales, ByVal FiscalState As String, ByVal PrinterState As String)
        m_packet = String.Empty
        m_comando = Comando
    End Sub

    Public Sub New(ByVal Comando As ControladorFiscal.ComandosFiscales, ByVal Secuencia As Integer)
        Me.New(Comando)
        m_sequence = Secuencia
    End Sub

    ''' <summary>
    ''' Chains to the sequence constructor, then appends each argument in order as a field.
    ''' </summary>
    Public Sub New(ByVal Comando As ControladorFiscal.ComandosFiscales, ByVal Secuencia As Integer, ByVal ParamArray Campos() As Object)
        Me.New(Comando, Secuencia)
        ' *** Lo mismo pero para Campos Formateados
        Dim MyItem As Object

        For Each MyItem In Campos
            ' Ready-made CampoFiscal items are added as they are; any other value is wrapped in a
            ' new CampoFiscal first.
            If TypeOf (MyItem) Is CampoFiscal Then
                Me.AgregarCampo(CType(MyItem, CampoFiscal))
            Else
                Me.AgregarCampo(New CampoFiscal(MyItem))
            End If
        Next
    End Sub

    Public Function AgregarCampo(ByVal Value As Object) As PaqueteFiscal
        Return AgregarCampo(New CampoFiscal(Value))
    End Function

    Public Function AgregarCampo(ByVal Value As Object, ByVal Mask As String) As PaqueteFiscal
        Return AgregarCampo(New CampoFiscal(Value, Mask))
    End Function

    Public Function AgregarCampo(ByVal Value As Object, ByVal Mask As String, ByVal SuppressPattern As String) As PaqueteFiscal
        Return AgregarCampo(New CampoFiscal(Value, Mask, SuppressPattern))
    End Function

    Public Function AgregarCampo(ByVal Value As Object, ByVal Formato As CampoFiscal.FormatosCampoFiscal) As PaqueteFiscal
        Return AgregarCampo(New CampoFiscal(Value, Formato))
    End Function

    ''' <summary>
    ''' Returns Me so calls can be chained.
    ''' </summary>
    Public Function AgregarCampo(ByVal Campo As CampoFiscal) As PaqueteFiscal
        Campos.Add(Campo)
        Return Me
    End Function

    ''' <summary>
    ''' The raw status is kept as a field as well as decoded, so it is sent again by ToString.
    ''' </summary>
    Public Function AgregarEstadoFiscal(ByVal Value As String) As PaqueteFiscal
        AgregarCampo(Value) ' <--- sino se pierde el estado
        m_estadosFiscal = FiscalUDFs.MakeStatusFields(Value)
        Return Me
    End Function

    Public Function AgregarEstadoImpresor(ByVal Value As String) As PaqueteFiscal
        AgregarCampo(Value) ' <--- sino se pierde el estado
        m_estadosImpresor = FiscalUDFs.MakeStatusFields(Value)
        Return Me
    End Function

    ''' <summary>
    ''' Expects the field in the YYMMDD format read by FiscalUDFs.ToDate; any failure is rethrown as
    ''' ExcepcionFiscal.
    ''' </summary>
    Public Function ParseDate(ByVal Campo As Integer) As Date
        Try
            Return FiscalUDFs.ToDate(Me.Campo(Campo).ToString)
        Catch ex As Exception
            Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
        End Try
    End Function

    ''' <summary>
    ''' Parses the field text with the current culture's number format; any failure is rethrown as
    ''' ExcepcionFiscal.
    ''' </summary>
    Public Function ParseDouble(ByVal Campo As Integer) As Double
        Try
            Return Double.Parse(Me.Campos(Campo).ToString())
        Catch ex As Exception
            Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
        End Try
    End Function

    Public Function ParseInteger(ByVal Campo As Integer) As Integer
        Try
            Return Integer.Parse(Me.Campos(Campo).ToString())
        Catch ex As Exception
            Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
        End Try
    End Function

    Public Function ParseString(ByVal Campo As Integer) As String
        Try
            Return Me.Campo(Campo).ToString()
        Catch ex As Exception
            Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
        End Try
    End Function

    Public Function ParseTime(ByVal Campo As Integer) As TimeSpan
        Try
            Return FiscalUDFs.ToTime(Me.Campo(Campo).ToString)
        Catch ex As Exception
            Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
        End Try
    End Function

    Public Overloads Overrides Function ToString() As String
        Return Me.ToString(False)
    End Function

    ''' <summary>
    ''' Builds STX, sequence character, optional ESC, command character, each field prefixed by FS,
    ''' then ETX, and appends the 4-digit checksum of everything before it. With no fields the
    ''' checksum covers just STX, sequence, command and ETX.
    ''' </summary>
    Public Overloads Function ToString(ByVal secuenciaEscape As Boolean) As String

        Dim _returnValue As New StringBuilder(String.Empty)

        _returnValue.Append(Chr(STX))
        _returnValue.Append(Chr(Secuencia))
        ' The ESC written here is what MakeFiscalResponse detects through Packet to shift its
        ' command offset by one.
        _returnValue.Append(IIf(secuenciaEscape, Chr(ESC), String.Empty))
        _returnValue.Append(Chr(Me.Comando))

        Dim MyCampo As CampoFiscal

        For Each MyCampo In Me.Campos
            _returnValue.Append(Chr(FS)).Append(MyCampo.ToString)
        Next

        _returnValue.Append(Chr(ETX))
        ' Stored so LenCRC and ValidateAnswer know how many trailing checksum characters to expect
        ' in the reply.
        m_crc = FiscalUDFs.MakeFiscalCRC(_returnValue.ToString)
        _returnValue.Append(m_crc)
        ' Cached for MakeFiscalResponse; every call rebuilds and overwrites it.
        m_packet = _returnValue.ToString

        Return m_packet

    End Function

#End Region

End Class

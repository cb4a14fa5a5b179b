' Holds one log record of a scanned identity-document barcode: the raw scanned text, whether the
' read succeeded, whether a client was found and by which criterion, the matched client's
' identifiers, and when and on which device the read happened. The class only stores values, and
' every property is a direct get/set over its backing field with no validation. NombreTabla and
' the Columnas enum supply the table and column names for the code that persists or loads these
' records.
Imports Brivitia.Entidades

Public Class BitacoraLecturaDNI
    Inherits Entidad
#Region "Constantes"

    ''' <summary>
    ''' Table name for these records; with no As clause, the Const takes its String type from the
    ''' literal.
    ''' </summary>
    Public Const NombreTabla = "BitacoraLecturasDNI"

#End Region


#Region "Atributos"

    Private _IdBitacoraLecturaDNI As Long
    Private _CodigoBarraEscaneado As String
    Private _LecturaExitosa As Boolean
    Private _ClienteEncontrado As Boolean
    Private _EncontradoUtilizando As String
    ''' <summary>
    ''' Nullable, so a record whose lookup found no client can hold no value here rather than zero;
    ''' CodigoCliente and NroDocCliente below follow the same rule.
    ''' </summary>
    Private _IdCliente As Nullable(Of Long)
    Private _CodigoCliente As Nullable(Of Long)
    Private _TipoDocCliente As String
    Private _NroDocCliente As Nullable(Of Long)
    Private _IdentificacionCred As String
    Private _FechaBitacora As DateTime

    'T2120
    Private _NombreDispositivo As String


#End Region

#Region "Constructores"

    Public Sub New()

    End Sub


#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Members get implicit values from 0 upward in declaration order, so inserting a member
    ''' anywhere but the end renumbers every member after it. Id_NumberDocPer and NumberDocPer sit
    ''' where TipoDocCliente and NroDocCliente fall in the property order, but they do not share
    ''' those names, so these two cannot be paired with properties by name.
    ''' </summary>
    Public Enum Columnas
        IdBitacoraLecturaDNI
        CodigoBarraEscaneado
        LecturaExitosa
        ClienteEncontrado
        EncontradoUtilizando
        IdCliente
        CodigoCliente
        Id_NumberDocPer
        NumberDocPer
        IdentificacionCred
        FechaBitacora
        'T2120
        NombreDispositivo
    End Enum

    Public Property IdBitacoraLecturaDNI() As Long
        Get
            Return _IdBitacoraLecturaDNI
        End Get
        Set(ByVal value As Long)
            _IdBitacoraLecturaDNI = value
        End Set
    End Property

    Public Property CodigoBarraEscaneado() As String
        Get
            Return _CodigoBarraEscaneado
        End Get
        Set(ByVal value As String)
            _CodigoBarraEscaneado = value
        End Set
    End Property

    Public Property LecturaExitosa() As Boolean
        Get
            Return _LecturaExitosa
        End Get
        Set(ByVal value As Boolean)
            _LecturaExitosa = value
        End Set
    End Property

    Public Property ClienteEncontrado() As Boolean
        Get
            Return _ClienteEncontrado
        End Get
        Set(ByVal value As Boolean)
            _ClienteEncontrado = value
        End Set
    End Property

    Public Property EncontradoUtilizando() As String
        Get
            Return _EncontradoUtilizando
        End Get
        Set(ByVal value As String)
            _EncontradoUtilizando = value
        End Set
    End Property

    Public Property IdCliente() As Nullable(Of Long)
        Get
            Return _IdCliente
        End Get
        Set(ByVal value As Nullable(Of Long))
            _IdCliente = value
        End Set
    End Property
    Public Property CodigoCliente() As Nullable(Of Long)
        Get
            Return _CodigoCliente
        End Get
        Set(ByVal value As Nullable(Of Long))
            _CodigoCliente = value
        End Set
    End Property

    Public Property TipoDocCliente() As String
        Get
            Return _TipoDocCliente
        End Get
        Set(ByVal value As String)
            _TipoDocCliente = value
        End Set
    End Property

    Public Property NroDocCliente() As Nullable(Of Long)
        Get
            Return _NroDocCliente
        End Get
        Set(ByVal value As Nullable(Of Long))
            _NroDocCliente = value
        End Set
    End Property

    Public Property IdentificacionCred() As String
        Get
            Return _IdentificacionCred
        End Get
        Set(ByVal value As String)
            _IdentificacionCred = value
        End Set
    End Property


    ''' <summary>
    ''' Never initialised, so a record whose date was not assigned reads DateTime.MinValue rather
    ''' than Nothing.
    ''' </summary>
    Public Property FechaBitacora() As DateTime
        Get
            Return _FechaBitacora
        End Get
        Set(ByVal value As DateTime)
            _FechaBitacora = value
        End Set
    End Property
    'T2120
    Public Property NombreDispositivo() As String
        Get
            Return _NombreDispositivo
        End Get
        Set(ByVal value As String)
            _NombreDispositivo = value
        End Set
    End Property
#End Region

End Class

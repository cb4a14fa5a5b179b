' Describes one engine fitted to a vessel as a serializable entity, holding ids for the vessel,
' the engine, its brand and its model alongside their display names. It also holds power, serial
' number, a main-engine flag, fuel type and year. The brand is also held as a MarcaMotor object
' that is created on first read. The engine type is held only as a TipoMotor object. IdTipoMotor
' and NombreTipoMotor carry no DataMember and read and write straight through that object.
' Columnas numbers the columns.
Imports System.Runtime.Serialization

#Region "EmbarcacionMotor"
<DataContract()>
Public Class EmbarcacionMotor

    Private _IdEmbarcacion As Long
    <DataMember()>
    Public Property IdEmbarcacion() As Long
        Get
            Return Me._IdEmbarcacion
        End Get
        Set(ByVal value As Long)
            Me._IdEmbarcacion = value
        End Set
    End Property

    Private _IdMotor As Long
    <DataMember()>
    Public Property IdMotor() As Long
        Get
            Return Me._IdMotor
        End Get
        Set(ByVal value As Long)
            Me._IdMotor = value
        End Set
    End Property

    Private _IdMarcaMotor As Long
    <DataMember()>
    Public Property IdMarcaMotor() As Long
        Get
            Return Me._IdMarcaMotor
        End Get
        Set(ByVal value As Long)
            Me._IdMarcaMotor = value
        End Set
    End Property

    Private _NombreMarcaMotor As String
    <DataMember()>
    Public Property NombreMarcaMotor() As String
        Get
            Return Me._NombreMarcaMotor
        End Get
        Set(ByVal value As String)
            Me._NombreMarcaMotor = value
        End Set
    End Property

    Private _IdModeloMotor As Integer
    <DataMember()>
    Public Property IdModeloMotor() As Integer
        Get
            Return Me._IdModeloMotor
        End Get
        Set(ByVal value As Integer)
            Me._IdModeloMotor = value
        End Set
    End Property

    Private _NombreModeloMotor As String
    <DataMember()>
    Public Property NombreModeloMotor() As String
        Get
            Return Me._NombreModeloMotor
        End Get
        Set(ByVal value As String)
            Me._NombreModeloMotor = value
        End Set
    End Property

    ''' <summary>
    ''' This object is separate from IdMarcaMotor and NombreMarcaMotor, and nothing here copies
    ''' values between them. Reading it on a fresh instance creates and keeps an empty MarcaMotor.
    ''' </summary>
    Private _marcaMotor As Brivitia.Entidades.MarcaMotor
    <DataMember()>
    Public Property MarcaMotor() As Brivitia.Entidades.MarcaMotor
        Get
            If Me._marcaMotor Is Nothing Then
                Me._marcaMotor = New Brivitia.Entidades.MarcaMotor
            End If
            Return Me._marcaMotor
        End Get
        Set(ByVal value As Brivitia.Entidades.MarcaMotor)
            Me._marcaMotor = value
        End Set
    End Property

    Private _PotenciaMotor As Int32
    <DataMember()>
    Public Property PotenciaMotor() As Int32
        Get
            Return Me._PotenciaMotor
        End Get
        Set(ByVal value As Int32)
            Me._PotenciaMotor = value
        End Set
    End Property

    Private _NumeroSerieMotor As String
    <DataMember()>
    Public Property NumeroSerieMotor() As String
        Get
            Return Me._NumeroSerieMotor
        End Get
        Set(ByVal value As String)
            Me._NumeroSerieMotor = value
        End Set
    End Property

    Private _Principal As Boolean
    <DataMember()>
    Public Property Principal() As Boolean
        Get
            Return Me._Principal
        End Get
        Set(ByVal value As Boolean)
            Me._Principal = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike MarcaMotor, this may stay Nothing. The two wrapper properties below treat Nothing as
    ''' "no engine type".
    ''' </summary>
    Private _TipoMotor As Brivitia.Entidades.TipoMotor
    <DataMember()>
    Public Property TipoMotor() As Brivitia.Entidades.TipoMotor
        Get
            Return Me._TipoMotor
        End Get
        Set(ByVal value As Brivitia.Entidades.TipoMotor)
            Me._TipoMotor = value
        End Set
    End Property

    ''' <summary>
    ''' Has no storage of its own, and its value lives in TipoMotor. Reading gives Nothing when
    ''' there is no TipoMotor. For example, setting 2 on a fresh instance creates a TipoMotor with
    ''' id 2, and setting Nothing afterwards discards the whole object, name included.
    ''' </summary>
    Public Property IdTipoMotor() As System.Nullable(Of Short)
        Get
            Return If(Me.TipoMotor IsNot Nothing, New Nullable(Of Short)(Me.TipoMotor.IdTipoMotor), New Nullable(Of Short))
        End Get
        Set(value As System.Nullable(Of Short))
            ' Assigning a value keeps any existing TipoMotor and its name, and changes only the
            ' id.
            If value.HasValue Then
                If Me.TipoMotor Is Nothing Then
                    Me.TipoMotor = New Brivitia.Entidades.TipoMotor
                End If
                Me.TipoMotor.IdTipoMotor = value.Value
            Else
                Me.TipoMotor = Nothing
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reading gives String.Empty when there is no TipoMotor, so "no type" and "type with an empty
    ''' name" read alike. The setter always creates a TipoMotor, even for Nothing. After that,
    ''' IdTipoMotor returns the new object's id instead of Nothing.
    ''' </summary>
    Public Property NombreTipoMotor() As String
        Get
            Return If(Me.TipoMotor IsNot Nothing, Me.TipoMotor.NombreTipoMotor, String.Empty)
        End Get
        Set(value As String)
            If Me.TipoMotor Is Nothing Then
                Me.TipoMotor = New Brivitia.Entidades.TipoMotor
            End If
            Me.TipoMotor.NombreTipoMotor = value
        End Set
    End Property


    Private _IdTipoCombustible As Int32
    <DataMember()>
    Public Property IdTipoCombustible() As Int32
        Get
            Return Me._IdTipoCombustible
        End Get
        Set(ByVal value As Int32)
            Me._IdTipoCombustible = value
        End Set
    End Property

    Private _DescripcionTipoCombustible As String
    <DataMember()>
    Public Property DescripcionTipoCombustible() As String
        Get
            Return Me._DescripcionTipoCombustible
        End Get
        Set(ByVal value As String)
            Me._DescripcionTipoCombustible = value
        End Set
    End Property

    Private _Anio As Int32
    <DataMember()>
    Public Property Anio() As Int32
        Get
            Return Me._Anio
        End Get
        Set(ByVal value As Int32)
            Me._Anio = value
        End Set
    End Property

    ''' <summary>
    ''' IdTipoMotor at 9 refers to the wrapper property above, whose value comes from TipoMotor.
    ''' </summary>
    Public Enum Columnas As Integer
        ''' <summary>Columna IdEmbarcacion </summary>
        IdEmbarcacion = 0
        ''' <summary>Columna IdMotor </summary>
        IdMotor = 1
        ''' <summary>Columna IdMarcaMotor </summary>
        IdMarcaMotor = 2
        ''' <summary>Columna IdModeloMotor </summary>
        IdModeloMotor = 3
        ''' <summary>Columna NombreMarcaMotor </summary>
        NombreMarcaMotor = 4
        ''' <summary>Columna NombreModeloMotor </summary>
        NombreModeloMotor = 5
        ''' <summary>Columna PotenciaMotor </summary>
        PotenciaMotor = 6
        ''' <summary>Columna NumeroSerieMotor </summary>
        NumeroSerieMotor = 7
        ''' <summary>Columna Principal </summary>
        Principal = 8
        ''' <summary>IdTipoMotor </summary>
        IdTipoMotor = 9
        ''' <summary>Columna IdTipoCombustible </summary>
        IdTipoCombustible = 10
        ''' <summary>Columna Anio </summary>
        Anio = 11
 ''' <summary>
 ''' Has no explicit value, so it takes 12, following Anio.
 ''' </summary>
 HorasActual
 ''' <summary>
 ''' Takes 13 implicitly.
 ''' </summary>
 PosicionMotor
    End Enum
End Class
#End Region

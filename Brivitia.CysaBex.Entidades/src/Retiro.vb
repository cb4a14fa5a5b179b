' Describes one withdrawal of a vessel: the vessel, condition notes on parts of it, when it
' happened and by whom, and its kind, reason and client. Every property is a data member. The
' vessel is created on first read, so a Retiro always yields one. Nested types give the kind
' codes, the column order and the two debt-check option sets with display labels.
Imports System.Runtime.Serialization

Imports System.ComponentModel

<DataContract()> _
Public Class Retiro
    Inherits Entidad


#Region "Constructores"

    Sub New()
    End Sub

#End Region

#Region "Propiedades"

    Private _idRetiro As Int64
    <DataMember()> _
    Property IdRetiro() As Int64
        Get
            Return _idRetiro
        End Get
        Set(ByVal value As Int64)
            _idRetiro = value
        End Set
    End Property

    ''' <summary>
    ''' Reading a Retiro whose vessel was never set, or was set to Nothing, creates and keeps an
    ''' empty Embarcacion, so the getter never returns Nothing. Serializing therefore writes an
    ''' empty vessel rather than none.
    ''' </summary>
    Private _embarcacion As Embarcacion
    <DataMember()> _
    Property Embarcacion() As Embarcacion
        Get
            If _embarcacion Is Nothing Then
                _embarcacion = New Embarcacion
            End If
            Return _embarcacion
        End Get
        Set(ByVal value As Embarcacion)
            _embarcacion = value
        End Set
    End Property

    ''' <summary>
    ''' Condition notes are free text, and these setters accept any string, including Nothing.
    ''' </summary>
    Private _rayones As String
    <DataMember()> _
    Property Rayones() As String
        Get
            Return _rayones
        End Get
        Set(ByVal value As String)
            _rayones = value
        End Set
    End Property

    Private _parabrisas As String
    <DataMember()> _
    Property Parabrisas() As String
        Get
            Return _parabrisas
        End Get
        Set(ByVal value As String)
            _parabrisas = value
        End Set
    End Property

    Private _cortaCorriente As String
    <DataMember()> _
    Property CortaCorriente() As String
        Get
            Return _cortaCorriente
        End Get
        Set(ByVal value As String)
            _cortaCorriente = value
        End Set
    End Property

    Private _propela As String
    <DataMember()> _
    Property Propela() As String
        Get
            Return _propela
        End Get
        Set(ByVal value As String)
            _propela = value
        End Set
    End Property

    Private _botazos As String
    <DataMember()> _
    Property Botazos() As String
        Get
            Return _botazos
        End Get
        Set(ByVal value As String)
            _botazos = value
        End Set
    End Property

    Private _lonas As String
    <DataMember()> _
    Property Lonas() As String
        Get
            Return _lonas
        End Get
        Set(ByVal value As String)
            _lonas = value
        End Set
    End Property

    Private _otros As String
    <DataMember()> _
    Property Otros() As String
        Get
            Return _otros
        End Get
        Set(ByVal value As String)
            _otros = value
        End Set
    End Property

    Private _fecha As Date
    <DataMember()> _
    Property Fecha() As Date
        Get
            Return _fecha
        End Get
        Set(ByVal value As Date)
            _fecha = value
        End Set
    End Property

    Private _idUsuario As String
    <DataMember()> _
    Property IdUsuario() As String
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As String)
            _idUsuario = value
        End Set
    End Property

    ''' <summary>
    ''' Any string is accepted here, and the TipoRetiro constants below give "T" and "D".
    ''' </summary>
    Private _tipo As String
    <DataMember()> _
    Property Tipo() As String
        Get
            Return _tipo
        End Get
        Set(ByVal value As String)
            _tipo = value
        End Set
    End Property

    ''' <summary>
    ''' Declared with a lower-case i. Visual Basic code can still write IdMotivoRetiro, but the data
    ''' member name is taken as declared, and data contract names are case-sensitive.
    ''' </summary>
    Private _idmotivoretiro As Int32
    <DataMember()> _
    Property idMotivoRetiro() As Int32
        Get
            Return _idmotivoretiro
        End Get
        Set(ByVal value As Int32)
            _idmotivoretiro = value
        End Set
    End Property

    Private _idCliente As Int64
    <DataMember()> _
    Property IdCliente() As Int64
        Get
            Return _idCliente
        End Get
        Set(ByVal value As Int64)
            _idCliente = value
        End Set
    End Property

    ''' <summary>
    ''' String constants rather than an enum, so a code can be assigned to Tipo directly and
    ''' compared as text.
    ''' </summary>
    Public Class TipoRetiro
        Public Const Transitorio As String = "T"
        Public Const Definitivo As String = "D"
    End Class

#End Region

#Region "Enumeraciones"

    ''' <summary>
    ''' 23 members, 0 to 22. The first fourteen follow the properties, with IdEmbarcacion (1) in
    ''' place of the Embarcacion object. Numero (14) through DocumentoAduanero (22) have no property
    ''' in this class.
    ''' </summary>
    Enum Columnas
        IdRetiro
        IdEmbarcacion
        Rayones
        Parabrisas
        CortaCorriente
        Propela
        Botazos
        Lonas
        Otros
        Fecha
        IdUsuario
        Tipo
        IdMotivoRetiro
        IdCliente
        Numero
        Hora
        IdDeposito
        CantAmarraMetros
        NroParteProA
        MesesCorrespondeProA
        ImporteProA
        Observaciones
        DocumentoAduanero
    End Enum

#End Region

    ''' <summary>
    ''' Values are explicit, so reordering the members does not renumber them. ToString gives the
    ''' member name, and the Description text has to be read by reflection.
    ''' </summary>
    Enum ControlaDeuda
        <Description("CLIENTE")> CLIENTE = 0
        <Description("EMBARCACION")> EMBARCACION = 1
    End Enum

    ''' <summary>
    ''' AMBOS is 3, which equals DEFINITIVO Or TRANSITORIO, but with no Flags attribute it is an
    ''' ordinary single value. NO (0) is also what an unset field of this type holds.
    ''' </summary>
    Enum ControlaDeudaCliente
        <Description("No")> NO = 0
        <Description("Solo Definitivo")> DEFINITIVO = 1
        <Description("Solo Transitorio")> TRANSITORIO = 2
        <Description("Definitivo y Transitorio")> AMBOS = 3
    End Enum

End Class

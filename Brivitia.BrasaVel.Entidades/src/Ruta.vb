' Describes a sales route as a serializable entity: its id and name, a seller, an enabled flag, a
' carrier by id and object, and two pricing flags. The route also keeps the price lists assigned
' to it through RutaListaDePrecios links. ExisteListaDePrecios answers whether a given list is
' among them, either from a ListaDePrecios object or from its id. Vendedor and Transportista never
' read as Nothing, because their getters create empty objects on demand. Columnas names fields in
' a fixed order.
Imports System.Runtime.Serialization
Imports Brivitia.Entidades

<DataContract()> _
Public Class Ruta
    Inherits Entidad


#Region "Atributos"
    Private _IdRuta As Integer
    Private _NombreRuta As String
    Private _vendedor As Empleado
    Private _Habilitada As Boolean
    Private _IdTransportista As Integer
    Private _transportista As Transportista
    Private _PuedeModificarPrecio As Boolean
    Private _PrecioConImpuestos As Boolean
    Private _ListasDePrecio As List(Of RutaListaDePrecios)
#End Region

#Region "Propiedades"

    <DataMember()> _
    Public Property IdRuta() As Integer
        Get
            Return _IdRuta
        End Get
        Set(ByVal value As Integer)
            _IdRuta = value
        End Set
    End Property


    <DataMember()> _
    Public Property NombreRuta() As String
        Get
            Return _NombreRuta
        End Get
        Set(ByVal value As String)
            _NombreRuta = value
        End Set
    End Property

    ''' <summary>
    ''' The getter creates an empty Empleado on first read, so callers can set nested fields without
    ''' a null check; setting Nothing only defers that.
    ''' </summary>
    <DataMember()> _
    Public Property Vendedor() As Empleado
        Get
            If _vendedor Is Nothing Then
                _vendedor = New Empleado
            End If
            Return _vendedor
        End Get
        Set(ByVal value As Empleado)
            _vendedor = value
        End Set
    End Property


    <DataMember()> _
    Public Property Habilitada() As Boolean
        Get
            Return _Habilitada
        End Get
        Set(ByVal value As Boolean)
            _Habilitada = value
        End Set
    End Property

    <DataMember()> _
    Public Property IdTransportista As Integer
        Get
            Return _IdTransportista
        End Get
        Set(ByVal value As Integer)
            _IdTransportista = value
        End Set
    End Property

    ''' <summary>
    ''' Like Vendedor, created empty on first read. It is kept apart from IdTransportista, so the
    ''' two are not synced here.
    ''' </summary>
    <DataMember()> _
    Public Property Transportista As Transportista
        Get
            If _transportista Is Nothing Then
                _transportista = New Transportista
            End If
            Return _transportista
        End Get
        Set(ByVal value As Transportista)
            _transportista = value
        End Set
    End Property

    <DataMember()> _
    Public Property PuedeModificarPrecio As Boolean
        Get
            Return _PuedeModificarPrecio
        End Get
        Set(ByVal value As Boolean)
            _PuedeModificarPrecio = value
        End Set
    End Property

    <DataMember()> _
    Public Property PrecioConImpuestos As Boolean
        Get
            Return _PrecioConImpuestos
        End Get
        Set(ByVal value As Boolean)
            _PrecioConImpuestos = value
        End Set
    End Property


    ''' <summary>
    ''' Has no DataMember attribute, so the DataContract serializer leaves it out. Its setter
    ''' accepts Nothing, and the lookups below guard against that.
    ''' </summary>
    Public Property ListasDePrecio As List(Of RutaListaDePrecios)
        Get
            Return _ListasDePrecio
        End Get
        Set(value As List(Of RutaListaDePrecios))
            _ListasDePrecio = value
        End Set
    End Property

#End Region

#Region "Constructores De la Clase"
    ''' <summary>
    ''' Starts every route with an empty list, so new instances can add links at once.
    ''' </summary>
    Public Sub New()
        ListasDePrecio = New List(Of RutaListaDePrecios)
    End Sub

#End Region

#Region "Métodos Públicos No Persistentes"
    ''' <summary>
    ''' Delegates to the id overload. The argument must not be Nothing, because its IdListaPrecios
    ''' is read directly.
    ''' </summary>
    Public Function ExisteListaDePrecios(ByVal listaDePrecios As ListaDePrecios) As Boolean
        Return ExisteListaDePrecios(listaDePrecios.IdListaPrecios)
    End Function

    ''' <summary>
    ''' Scans the links in order and stops at the first matching id. It returns False when the list
    ''' is Nothing or empty; duplicates are neither detected nor rejected.
    ''' </summary>
    Public Function ExisteListaDePrecios(ByVal IdListaPrecios As Integer) As Boolean
        If ListasDePrecio Is Nothing Then
            Return False
        End If
        For Each item In ListasDePrecio
            If item.IdListaPrecios = IdListaPrecios Then
                Return True
            End If
        Next
        Return False
    End Function


#End Region

#Region "Enumeraciones"
    ''' <summary>
    ''' Values run from 0 upward in declared order, with IdRuta as 0 and PrecioConImpuestos as 8.
    ''' </summary>
    Public Enum Columnas
        IdRuta
        NombreRuta
        TipoDocVendedor
        NroDocVendedor
        Habilitada
        Usuario
        IdTransportista
        PuedeModificarPrecio
        PrecioConImpuestos
    End Enum
#End Region

End Class

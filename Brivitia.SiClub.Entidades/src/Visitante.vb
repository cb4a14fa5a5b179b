' Holds a visitor's record: document type and number, name, address, locality, phones, email,
' birth, registration and last-access dates, a photo and notes. Most properties are direct
' get/set. TipoDocVisitante and Localidad build an empty object on first read, and the read-only
' TipoDocumento passes through to the document type's own TipoDocumento text. Because the class is
' Serializable, the runtime serializer also needs the base class and the TipoDocumento, Localidad
' and Image values it holds to be serializable.
Imports System.ComponentModel
Imports System.Drawing
Imports Brivitia.Entidades
<Serializable()>
<DescriptionAttribute("Visitante")>
Public Class Visitante
    Inherits Entidad

    Private _tipoDocVisitante As TipoDocumento
    ''' <summary>
    ''' Int64, so numbers beyond the Int32 range fit; an unset number reads as 0.
    ''' </summary>
    Private _nroDocVisitante As Int64
    Private _nombreVisitante As String
    Private _direccion As String
    Private _localidad As Localidad
    Private _telefono As String
    Private _celular As String
    Private _correoElectronico As String
    ''' <summary>
    ''' These three DateTime fields default to DateTime.MinValue when never assigned, not Nothing.
    ''' </summary>
    Private _fechaNacimiento As DateTime
    Private _fechaAlta As DateTime
    ''' <summary>
    ''' The setter keeps the Image reference it receives, so the caller and this object share one
    ''' image, and disposing it elsewhere affects what Foto returns.
    ''' </summary>
    Private _foto As Image
    Private _fechaUltimoAcceso As DateTime
    Private _observacion As String

    Public Property TipoDocVisitante() As TipoDocumento
        Get
            ' Creating the TipoDocumento here keeps the read-only TipoDocumento property below
            ' from meeting Nothing.
            If _tipoDocVisitante Is Nothing Then
                _tipoDocVisitante = New TipoDocumento()
            End If
            Return _tipoDocVisitante
        End Get
        Set(ByVal value As TipoDocumento)
            _tipoDocVisitante = value
        End Set
    End Property
    Public Property NroDocVisitante() As Int64
        Get
            Return _nroDocVisitante
        End Get
        Set(ByVal value As Int64)
            _nroDocVisitante = value
        End Set
    End Property
    Public Property NombreVisitante() As String
        Get
            Return _nombreVisitante
        End Get
        Set(ByVal value As String)
            _nombreVisitante = value
        End Set
    End Property
    Public Property Direccion() As String
        Get
            Return _direccion
        End Get
        Set(ByVal value As String)
            _direccion = value
        End Set
    End Property
    Public Property Localidad() As Localidad
        Get
            If _localidad Is Nothing Then
                _localidad = New Localidad()
            End If
            Return _localidad
        End Get
        Set(ByVal value As Localidad)
            _localidad = value
        End Set
    End Property
    Public Property Telefono() As String
        Get
            Return _telefono
        End Get
        Set(ByVal value As String)
            _telefono = value
        End Set
    End Property
    Public Property Celular() As String
        Get
            Return _celular
        End Get
        Set(ByVal value As String)
            _celular = value
        End Set
    End Property
    Public Property CorreoElectronico() As String
        Get
            Return _correoElectronico
        End Get
        Set(ByVal value As String)
            _correoElectronico = value
        End Set
    End Property
    Public Property FechaNacimiento() As DateTime
        Get
            Return _fechaNacimiento
        End Get
        Set(ByVal value As DateTime)
            _fechaNacimiento = value
        End Set
    End Property
    Public Property FechaAlta() As DateTime
        Get
            Return _fechaAlta
        End Get
        Set(ByVal value As DateTime)
            _fechaAlta = value
        End Set
    End Property
    Public Property Foto() As Image
        Get
            Return _foto
        End Get
        Set(ByVal value As Image)
            _foto = value
        End Set
    End Property

    Public Property FechaUltimoAcceso() As DateTime
        Get
            Return _fechaUltimoAcceso
        End Get
        Set(ByVal value As DateTime)
            _fechaUltimoAcceso = value
        End Set
    End Property
    Public Property Observacion() As String
        Get
            Return _observacion
        End Get
        Set(ByVal value As String)
            _observacion = value
        End Set
    End Property

    Public ReadOnly Property TipoDocumento() As String
        Get
            ' With no document type assigned, this reads the blank TipoDocumento created by the
            ' getter and also leaves that blank object stored on the visitor.
            Return TipoDocVisitante.TipoDocumento
        End Get
    End Property

    ''' <summary>
    ''' Column names differ from the properties where the class holds an object: Localidad appears
    ''' as IdLocalidad and NombreLocalidad, and TipoDocVisitante keeps its name although the
    ''' property returns a TipoDocumento object.
    ''' </summary>
    Public Enum Columnas
        TipoDocVisitante
        NroDocVisitante
        NombreVisitante
        Direccion
        IdLocalidad
        NombreLocalidad
        Telefono
        Celular
        CorreoElectronico
        FechaNacimiento
        FechaAlta
        Foto
        FechaUltimoAcceso
        Observacion

    End Enum
End Class

''' <summary>
''' Holds one user record whose id is capped at 50 characters. A nested Actual class keeps a name, a
''' password and a branch in shared properties that are not tied to any Usuario instance. Columnas
''' names the record's fields as enum members.
''' </summary>
<Serializable()> _
Public Class Usuario
    Inherits Entidad

    ''' <summary>
    ''' Strings start empty rather than Nothing, so reading an unset value on a new instance yields
    ''' empty text.
    ''' </summary>
    Private _id As String = ""
    Private _nombre As String = ""
    Private _clave As String = ""
    Private _correo As String = ""
    Private _fechaUltimaModContraseña As Date
    Private _activo As Boolean

    ''' <summary>
    ''' Shadows hides any Columnas inherited from Entidad; members take the values 0 to 5 in
    ''' declaration order, so reordering changes their numbers.
    ''' </summary>
    Public Shadows Enum Columnas
        Id
        Nombre
        Clave
        CorreoElectronico
        FechaUltimaModContraseña
        Activo
    End Enum

    ''' <summary>
    ''' Shared fields belong to the type, so one value is visible to all code in the application
    ''' domain, and no locking guards them.
    ''' </summary>
    Public Shadows Class Actual
        Private Shared _nombre As String
        Private Shared _pwd As String
        Private Shared _sucursal As Brivitia.Entidades.Sucursal

        Public Shared Property Nombre() As String
            Get
                Return _nombre
            End Get
            Set(ByVal value As String)
                _nombre = value
            End Set
        End Property
        Public Shared Property Pwd() As String
            Get
                Return _pwd
            End Get
            Set(ByVal value As String)
                _pwd = value
            End Set
        End Property
        Public Shared Property Sucursal() As Brivitia.Entidades.Sucursal
            Get
                Return _sucursal
            End Get
            Set(ByVal value As Brivitia.Entidades.Sucursal)
                _sucursal = value
            End Set
        End Property
    End Class

    Public Property Id() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            ' A length of 50 is accepted and 51 throws; assigning Nothing throws
            ' NullReferenceException because Length is read first.
            If value.Length > 50 Then
                Throw New Exception("El ancho del id debe ser menor de 50")
            End If
            _id = value
        End Set
    End Property
    Public Property Nombre() As String
        Get
            Return _nombre
        End Get
        Set(ByVal value As String)
            _nombre = value
        End Set
    End Property
    Public Property Clave() As String
        Get
            Return _clave
        End Get
        Set(ByVal value As String)
            _clave = value
        End Set
    End Property
    Public Property CorreoElectronico() As String
        Get
            Return _correo
        End Get
        Set(ByVal value As String)
            _correo = value
        End Set
    End Property
    Public Property FechaUltimaModContraseña() As Date
        Get
            Return _fechaUltimaModContraseña
        End Get
        Set(ByVal value As Date)
            _fechaUltimaModContraseña = value
        End Set
    End Property
    Public Property Activo() As Boolean
        Get
            Return _activo
        End Get
        Set(ByVal value As Boolean)
            _activo = value
        End Set
    End Property
End Class

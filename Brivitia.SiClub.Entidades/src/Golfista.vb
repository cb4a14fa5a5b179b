''' <summary>
''' Holds one golfer's data: a registration number as Int32, name, club id, whole-number handicap,
''' birth date, sex as free text and category id. Every property is a direct get/set over its field
''' with no checks. The Columnas enum repeats the property names in the same order, so each property
''' can be referred to by column.
''' </summary>
Public Class Golfista
    Inherits Brivitia.Entidades.Entidad

#Region " Atributos "
    Private _matricula As Int32
    Private _nombre As String
    Private _idClub As Integer
    Private _handicap As Integer
    ''' <summary>
    ''' Date is a value type, so a golfer never given a birth date reads as Date.MinValue rather
    ''' than Nothing.
    ''' </summary>
    Private _fechaNacimiento As Date
    ''' <summary>
    ''' Stored as any String; nothing limits it to particular codes.
    ''' </summary>
    Private _sexo As String
    Private _idCategoria As Integer
#End Region

    Public Enum Columnas
        Matricula
        Nombre
        IdClub
        Handicap
        FechaNacimiento
        Sexo
        IdCategoria
    End Enum

#Region " Propiedades "
    Public Property Matricula() As Int32
        Get
            Return _matricula
        End Get
        Set(ByVal Value As Int32)
            _matricula = Value
        End Set
    End Property

    Public Property Nombre() As String
        Get
            Return _nombre
        End Get
        Set(ByVal Value As String)
            _nombre = Value
        End Set
    End Property

    Public Property IdClub() As Integer
        Get
            Return _idClub
        End Get
        Set(ByVal Value As Integer)
            _idClub = Value
        End Set
    End Property
    Public Property Handicap() As Integer
        Get
            Return _handicap
        End Get
        Set(ByVal Value As Integer)
            _handicap = Value
        End Set
    End Property
    Public Property FechaNacimiento() As Date
        Get
            Return _fechaNacimiento
        End Get
        Set(ByVal Value As Date)
            _fechaNacimiento = Value
        End Set
    End Property

    Public Property Sexo() As String
        Get
            Return _sexo
        End Get
        Set(ByVal value As String)
            _sexo = value
        End Set
    End Property

    Public Property IdCategoria() As Integer
        Get
            Return _idCategoria
        End Get
        Set(ByVal Value As Integer)
            _idCategoria = Value
        End Set
    End Property

#End Region

End Class

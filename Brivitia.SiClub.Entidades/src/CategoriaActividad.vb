' Holds one activity category row: its own id and name, the id and name of the activity it belongs
' to, a Decimal amount, and a product id and name. Every property is a plain get/set over its own
' private field with no validation, so values are stored exactly as assigned. The Serializable
' attribute makes the runtime serializer write all these fields, which also requires the Entidad
' base class to be serializable.
Imports Brivitia.Entidades
<Serializable()>
Public Class CategoriaActividad
    Inherits Entidad

    Private _idCategoriaActividad As Integer
    Private _nombreCategoriaActividad As String
    Private _idActividad As Integer
    Private _nombreActividad As String
    Private _ImporteCategoriaActividad As Decimal

    ''' <summary>
    ''' Unlike the other ids here, the product id is a String, so an unset value reads as Nothing
    ''' rather than 0.
    ''' </summary>
    Private _idProducto As String
    Private _nombreProducto As String


    Public Property IdCategoriaActividad() As Integer
        Get
            Return _idCategoriaActividad
        End Get
        Set(ByVal value As Integer)
            _idCategoriaActividad = value
        End Set
    End Property
    Public Property NombreCategoriaActividad() As String
        Get
            Return _nombreCategoriaActividad
        End Get
        Set(ByVal value As String)
            _nombreCategoriaActividad = value
        End Set
    End Property

    Public Property IdActividad() As Integer
        Get
            Return _idActividad
        End Get
        Set(ByVal value As Integer)
            _idActividad = value
        End Set
    End Property
    Public Property NombreActividad() As String
        Get
            Return _nombreActividad
        End Get
        Set(ByVal value As String)
            _nombreActividad = value
        End Set
    End Property

    Public Property ImporteCategoriaActividad() As Decimal
        Get
            Return _ImporteCategoriaActividad
        End Get
        Set(ByVal value As Decimal)
            _ImporteCategoriaActividad = value
        End Set
    End Property

    Public Property IdProducto() As String
        Get
            Return _idProducto
        End Get
        Set(ByVal value As String)
            _idProducto = value
        End Set
    End Property

    Public Property NombreProducto() As String
        Get
            Return _nombreProducto
        End Get
        Set(ByVal value As String)
            _nombreProducto = value
        End Set
    End Property

    ''' <summary>
    ''' Members are numbered from 0 in declaration order, so inserting or reordering names shifts
    ''' the numeric value of every member after them.
    ''' </summary>
    Public Enum Columnas
        IdCategoriaActividad
        NombreCategoriaActividad
        IdActividad
        NombreActividad
        ImporteCategoriaActividad
        IdProducto
    End Enum

End Class

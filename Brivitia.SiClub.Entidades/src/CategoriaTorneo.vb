''' <summary>
''' Holds a tournament category's id and name plus a flag for whether it may be removed; each
''' property simply reads or writes its private field.
''' </summary>
Public Class CategoriaTorneo
    Inherits Brivitia.Entidades.Entidad

    Private _idCategoriaTorneo As Int32
    Private _nombreCategoriaTorneo As String
    ''' <summary>
    ''' Indica si la categoria de torneo se crea automáticamente y por lo tanto no se puede eliminar
    ''' </summary>
    ''' <returns></returns>
    Public Property NoSePuedeEliminar() As Boolean
        Get
            Return _noSePuedeEliminar
        End Get
        Set(ByVal value As Boolean)
            _noSePuedeEliminar = value
        End Set
    End Property
    ''' <summary>
    ''' Only stored here: nothing in this class reads it or blocks a deletion, and it defaults to
    ''' False.
    ''' </summary>
    Private _noSePuedeEliminar As Boolean

    ''' <summary>
    ''' Lists only the id and name, so the deletion flag has no column name in this enum.
    ''' </summary>
    Public Enum Columnas
        IdCategoriaTorneo
        NombreCategoriaTorneo
    End Enum

    Public Property IdCategoriaTorneo() As Int32
        Get
            Return _idCategoriaTorneo
        End Get
        Set(ByVal value As Int32)
            _idCategoriaTorneo = value
        End Set
    End Property
    Public Property NombreCategoriaTorneo() As String
        Get
            Return _nombreCategoriaTorneo
        End Get
        Set(ByVal value As String)
            _nombreCategoriaTorneo = value
        End Set
    End Property
End Class

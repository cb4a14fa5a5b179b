' Links a route to one price list. The list's id and name are read through the referenced
' ListaDePrecios, which returns 0 and an empty string while that reference is Nothing.
Imports System.Runtime.Serialization
Imports Brivitia.Entidades

<DataContract()> _
Public Class RutaListaDePrecios
    Inherits Entidad

    Enum Columnas
        IdRuta
        IdListaPrecios
    End Enum

    ''' <summary>
    ''' IdRuta is kept as a plain number, while the list is held as an object.
    ''' </summary>
    Public Property ListaDePrecios As ListaDePrecios
    Public Property IdRuta As Integer
    Public Property NombreRuta As String

    Public ReadOnly Property IdListaPrecios As Integer
        Get
            If ListaDePrecios Is Nothing Then Return 0
            Return ListaDePrecios.IdListaPrecios
        End Get
    End Property

    Public ReadOnly Property NombreListaPrecios As String
        Get
            If ListaDePrecios Is Nothing Then Return String.Empty
            Return ListaDePrecios.NombreListaPrecios
        End Get
    End Property

End Class

' Holds a court type's id and name as plain get/set properties. The class is marked Serializable
' and tagged with a DescriptionAttribute whose text TypeDescriptor-based code can read.
Imports System.ComponentModel
Imports Brivitia.Entidades
<Serializable()>
<DescriptionAttribute("TipoCancha")>
Public Class TipoCancha
    Inherits Entidad

    Private _idTipoCancha As Integer
    Private _NombreTipoCancha As String

    Public Property idTipoCancha() As Integer
        Get
            Return _idTipoCancha
        End Get
        Set(ByVal value As Integer)
            _idTipoCancha = value
        End Set
    End Property

    Public Property NombreTipoCancha() As String
        Get
            Return _NombreTipoCancha
        End Get
        Set(ByVal value As String)
            _NombreTipoCancha = value
        End Set
    End Property

    ''' <summary>
    ''' Member names match the property names exactly, including the lower-case idTipoCancha.
    ''' </summary>
    Public Enum Columnas
        idTipoCancha
        NombreTipoCancha

    End Enum
End Class

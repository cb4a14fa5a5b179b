' Carries two string values, a base and a path, as serialized data members, and defines the
' three-choice Impreso enumeration.
Imports System.Runtime.Serialization

<DataContract()> _
Public Class General
    Inherits Entidad

#Region "Atributos"
    Private _path As String
    Private _base As String
#End Region

#Region "Propiedades"

    <DataMember()> _
    Public Property Base() As String
        Get
            Return _base
        End Get
        Set(ByVal value As String)
            _base = value
        End Set
    End Property

    <DataMember()> _
     Public Property Path() As String
        Get
            Return _path
        End Get
        Set(ByVal value As String)
            _path = value
        End Set
    End Property

#End Region

    Public Enum Impreso
        Todos
        NO
        SI
    End Enum

End Class

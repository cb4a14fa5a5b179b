' Lookup entity for a nationality: an integer id plus a name, both data members and mirrored by
' Columnas. Until set, the id is 0 and the name is Nothing.
Imports System.Runtime.Serialization

<DataContract()> _
Public Class Nacionalidad
    Inherits Entidad


#Region "Constructores"

    Sub New()
    End Sub

#End Region

#Region "Propiedades"

    Private _idNacionalidad As Int32
    <DataMember()> _
    Property IdNacionalidad() As Int32
        Get
            Return _idNacionalidad
        End Get
        Set(ByVal value As Int32)
            _idNacionalidad = value
        End Set
    End Property

    Private _nombreNacionalidad As String
    <DataMember()> _
    Property NombreNacionalidad() As String
        Get
            Return _nombreNacionalidad
        End Get
        Set(ByVal value As String)
            _nombreNacionalidad = value
        End Set
    End Property

#End Region

#Region "Enumeraciones"

    ''' <summary>
    ''' IdNacionalidad is 0 and NombreNacionalidad is 1, from declaration order. A new column
    ''' belongs at the end so that neither number shifts.
    ''' </summary>
    Enum Columnas
        IdNacionalidad
        NombreNacionalidad
    End Enum

#End Region

End Class

' Lookup entity for a marital status: an integer id and a display name. Both are data members and
' are listed again in Columnas.
Imports System.Runtime.Serialization

<DataContract()> _
Public Class EstadoCivil
    Inherits Entidad


#Region "Constructores"

    Sub New()
    End Sub

#End Region

#Region "Propiedades"

    Private _idEstadoCivil As Int32
    <DataMember()> _
    Property IdEstadoCivil() As Int32
        Get
            Return _idEstadoCivil
        End Get
        Set(ByVal value As Int32)
            _idEstadoCivil = value
        End Set
    End Property

    Private _nombreEstadoCivil As String
    <DataMember()> _
    Property NombreEstadoCivil() As String
        Get
            Return _nombreEstadoCivil
        End Get
        Set(ByVal value As String)
            _nombreEstadoCivil = value
        End Set
    End Property

#End Region

#Region "Enumeraciones"

    ''' <summary>
    ''' IdEstadoCivil is 0 and NombreEstadoCivil is 1, by declaration order, so reordering them
    ''' swaps the numbers.
    ''' </summary>
    Enum Columnas
        IdEstadoCivil
        NombreEstadoCivil
    End Enum

#End Region

End Class

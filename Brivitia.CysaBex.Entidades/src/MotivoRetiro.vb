' Lookup entity for a withdrawal reason, with an integer id and a name, both data members. Retiro
' stores an Int32 idMotivoRetiro of the same type as IdMotivoRetiro.
Imports System.Runtime.Serialization

<DataContract()> _
Public Class MotivoRetiro
    Inherits Entidad


#Region "Constructores"

    Sub New()
    End Sub

#End Region

#Region "Propiedades"

    Private _idMotivoRetiro As Int32
    <DataMember()> _
    Property IdMotivoRetiro() As Int32
        Get
            Return _idMotivoRetiro
        End Get
        Set(ByVal value As Int32)
            _idMotivoRetiro = value
        End Set
    End Property

    Private _nombreMotivoRetiro As String
    <DataMember()> _
    Property NombreMotivoRetiro() As String
        Get
            Return _nombreMotivoRetiro
        End Get
        Set(ByVal value As String)
            _nombreMotivoRetiro = value
        End Set
    End Property

#End Region

#Region "Enumeraciones"

    ''' <summary>
    ''' IdMotivoRetiro is 0 and NombreMotivoRetiro is 1, by declaration order, so reordering them
    ''' swaps the numbers.
    ''' </summary>
    Enum Columnas
        IdMotivoRetiro
        NombreMotivoRetiro
    End Enum

#End Region

End Class

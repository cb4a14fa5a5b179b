' Holds a family as a name and an integer id, both marked as data members so a data contract
' serializer carries them; the setters store values without checks.
Imports System.Runtime.Serialization

<DataContract()> _
Public Class Familia
    Inherits Entidad
#Region "Atributos"
    Private _nombreFamilia As String
    Private _idFamilia As Integer
#End Region
#Region "Propiedades"
    <DataMember()> _
    Public Property NombreFamilia() As String
        Get
            Return _nombreFamilia
        End Get
        Set(ByVal value As String)
            _nombreFamilia = value
        End Set
    End Property
    <DataMember()> _
    Public Property IdFamilia() As Integer
        Get
            Return _idFamilia
        End Get
        Set(ByVal value As Integer)
            _idFamilia = value
        End Set
    End Property
#End Region
#Region "Enumeraciones"
    ''' <summary>
    ''' Implicit values follow declaration order: IdFamilia is 0 and NombreFamilia is 1, the reverse
    ''' of the property order above.
    ''' </summary>
    Public Enum Columnas
        IdFamilia
        NombreFamilia
    End Enum
#End Region
End Class

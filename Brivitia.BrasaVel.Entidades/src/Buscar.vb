' Pairs a column name with a value of any type in a serializable entity built on the local
' Entidad.
Imports System.Runtime.Serialization
<DataContract()> _
Public Class Buscar
    Inherits Entidad

#Region "Propiedades"
    Private _valor As Object
    Private _columna As String

    <DataMember()> _
    Public Property Columna() As String
        Get
            Return _columna
        End Get
        Set(ByVal value As String)
            _columna = value
        End Set
    End Property

    ''' <summary>
    ''' Any object fits here, but DataContractSerializer can write it only if its runtime type is a
    ''' primitive or a declared known type.
    ''' </summary>
    <DataMember()> _
    Public Property Valor() As Object
        Get
            Return _valor
        End Get
        Set(ByVal value As Object)
            _valor = value
        End Set
    End Property
#End Region

End Class

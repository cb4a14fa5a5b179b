Imports System.Collections.ObjectModel

''' <summary>
''' A list that keeps the items removed from it in Borrados, so that whoever saves the list
''' deletes them as well.
''' </summary>
<Serializable()>
Public Class ListConBorrados(Of T)
    Inherits Collection(Of T)

    Private ReadOnly _borrados As New List(Of T)

    Public Sub New()
        MyBase.New(New List(Of T))
    End Sub

    Public Sub New(ByVal items As IEnumerable(Of T))
        MyBase.New(New List(Of T)(items))
    End Sub

    Public ReadOnly Property Borrados As List(Of T)
        Get
            Return _borrados
        End Get
    End Property

    Protected Overrides Sub RemoveItem(ByVal index As Integer)
        _borrados.Add(Me(index))
        MyBase.RemoveItem(index)
    End Sub

    Protected Overrides Sub ClearItems()
        _borrados.AddRange(Me)
        MyBase.ClearItems()
    End Sub

End Class

''' <summary>
''' Holds two integer counts, CantMaxItems and CantMaxItemsObserv, and the Imprime flag, with no
''' checks on any of them. Unlike the entity classes, it neither inherits Entidad nor carries
''' DataContract attributes. The constructor sets 0, 0 and False, which are already the field
''' defaults, so a new instance reads the same either way.
''' </summary>
Public Class CantidadLineas

#Region "Propiedades"
    Private _cantMaxItems As Integer
    Public Property CantMaxItems() As Integer
        Get
            Return _cantMaxItems
        End Get
        Set(ByVal value As Integer)
            _cantMaxItems = value
        End Set
    End Property

    Private _cantMaxItemsObserv As Integer
    Public Property CantMaxItemsObserv() As Integer
        Get
            Return _cantMaxItemsObserv
        End Get
        Set(ByVal value As Integer)
            _cantMaxItemsObserv = value
        End Set
    End Property

    Private _imprime As Boolean
    Public Property Imprime() As Boolean
        Get
            Return _imprime
        End Get
        Set(ByVal value As Boolean)
            _imprime = value
        End Set
    End Property

#End Region

    Public Sub New()
        Me.CantMaxItems = 0
        Me.CantMaxItemsObserv = 0
        Me.Imprime = False
    End Sub

End Class

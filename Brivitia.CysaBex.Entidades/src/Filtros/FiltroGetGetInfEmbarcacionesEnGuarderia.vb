' Carries optional filter values: a reception date range, a client id, an Embarcacion id and the
' SoloResponsableCargos flag. The class only stores these values; applying them is left to the
' code that reads the object.
Namespace Filtros
Public Class FiltroGetGetInfEmbarcacionesEnGuarderia

    ''' <summary>
    ''' The Nullable fields start with no value, so a caller can leave a criterion unset instead of
    ''' passing 0 or DateTime.MinValue. The two dates are stored as given, with no check on their
    ''' order.
    ''' </summary>
    Private _FechaRecepcionDesde As Nullable(Of DateTime)
    Private _FechaRecepcionHasta As Nullable(Of DateTime)
    Private _IdCliente As Nullable(Of Long)
    Private _IdEmbarcacion As Nullable(Of Long)
    ''' <summary>
    ''' A plain Boolean, so it defaults to False and, unlike the other criteria, cannot be left
    ''' unset.
    ''' </summary>
    Private _SoloResponsableCargos As Boolean


    Public Property FechaRecepcionDesde() As Nullable(Of DateTime)
        Get
            Return _FechaRecepcionDesde
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            _FechaRecepcionDesde = value
        End Set
    End Property

    Public Property FechaRecepcionHasta() As Nullable(Of DateTime)
        Get
            Return _FechaRecepcionHasta
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            _FechaRecepcionHasta = value
        End Set
    End Property

    Public Property IdCliente() As Nullable(Of Long)
        Get
            Return _IdCliente
        End Get
        Set(ByVal value As Nullable(Of Long))
            _IdCliente = value
        End Set
    End Property

    Public Property IdEmbarcacion() As Nullable(Of Long)
        Get
            Return _IdEmbarcacion
        End Get
        Set(ByVal value As Nullable(Of Long))
            _IdEmbarcacion = value
        End Set
    End Property

    Public Property SoloResponsableCargos() As Boolean
        Get
            Return _SoloResponsableCargos
        End Get
        Set(ByVal value As Boolean)
            _SoloResponsableCargos = value
        End Set
    End Property

End Class
End Namespace

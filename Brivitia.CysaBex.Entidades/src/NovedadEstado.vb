''' <summary>
''' Binary-serializable entity for a novelty state: a text id, a display name, an integer position
''' and a Boolean SolicitaUsuario flag, each kept in its own private field. The Columnas enum lists
''' the same four names in property order.
''' </summary>
<Serializable()> _
<System.ComponentModel.Description("NovedadEstado")> _
Public Class NovedadEstado
    Inherits Entidad

#Region " Atributos "

#End Region

#Region " Propiedades "

    ''' <summary>
    ''' Both text fields start as String.Empty. A new state, such as the one Novedad creates on
    ''' demand, therefore returns empty text instead of Nothing unless a caller assigns Nothing.
    ''' </summary>
    Private _idEstadoNovedad As String = String.Empty
    Public Property IdEstadoNovedad() As String
        Get
            Return Me._idEstadoNovedad
        End Get
        Set(ByVal value As String)
            Me._idEstadoNovedad = value
        End Set
    End Property

    Private _nombreEstadoNovedad As String = String.Empty
    Public Property NombreEstadoNovedad() As String
        Get
            Return Me._nombreEstadoNovedad
        End Get
        Set(ByVal value As String)
            Me._nombreEstadoNovedad = value
        End Set
    End Property

    Private _posicion As Integer
    Public Property Posicion() As Integer
        Get
            Return Me._posicion
        End Get
        Set(ByVal value As Integer)
            Me._posicion = value
        End Set
    End Property

    Private _solicitaUsuario As Boolean
    Public Property SolicitaUsuario() As Boolean
        Get
            Return Me._solicitaUsuario
        End Get
        Set(ByVal value As Boolean)
            Me._solicitaUsuario = value
        End Set
    End Property

#End Region

#Region " Enumerados "

    Public Enum Columnas
        IdEstadoNovedad
        NombreEstadoNovedad
        Posicion
        SolicitaUsuario
    End Enum

#End Region


End Class

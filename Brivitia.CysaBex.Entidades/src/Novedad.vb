''' <summary>
''' Binary-serializable entity for one novelty record: its id, dates, observation, assigned user,
''' comment and a NovedadEstado describing its state. Each property stores into its own private
''' field. The exception is NovedadEstado, which creates an empty state object the first time it is
''' read. The nested Columnas enum names column positions, including several that have no property
''' in this class.
''' </summary>
<Serializable()> _
<System.ComponentModel.Description("Novedad")> _
Public Class Novedad
    Inherits Entidad

#Region " Propiedades "

    Private _idNovedad As Integer
    Public Property IdNovedad() As Integer
        Get
            Return Me._idNovedad
        End Get
        Set(ByVal value As Integer)
            Me._idNovedad = value
        End Set
    End Property

    Private _FechaNovedad As DateTime
    Public Property FechaNovedad() As DateTime
        Get
            Return Me._FechaNovedad
        End Get
        Set(ByVal value As DateTime)
            Me._FechaNovedad = value
        End Set
    End Property

    Private _observacion As String
    Public Property Observacion() As String
        Get
            Return Me._observacion
        End Get
        Set(ByVal value As String)
            Me._observacion = value
        End Set
    End Property

    Private _fechaAlta As DateTime
    Public Property FechaAlta() As DateTime
        Get
            Return Me._fechaAlta
        End Get
        Set(ByVal value As DateTime)
            Me._fechaAlta = value
        End Set
    End Property

    Private _novedadEstado As NovedadEstado
    Public Property NovedadEstado() As NovedadEstado
        Get
            ' A fresh NovedadEstado has String.Empty for both its id and name, so reading the
            ' state of an unset novelty gives empty text instead of a null reference. Binary
            ' serialization copies the field itself, so it stays Nothing until this getter has run
            ' once.
            If Me._novedadEstado Is Nothing Then
                Me._novedadEstado = New NovedadEstado
            End If
            Return Me._novedadEstado
        End Get
        Set(ByVal value As NovedadEstado)
            Me._novedadEstado = value
        End Set
    End Property

    Private _fechaEstado As DateTime
    Public Property FechaEstado() As DateTime
        Get
            Return Me._fechaEstado
        End Get
        Set(ByVal value As DateTime)
            Me._fechaEstado = value
        End Set
    End Property

    Private _usuarioAsignado As String
    Public Property UsuarioAsignado() As String
        Get
            Return Me._usuarioAsignado
        End Get
        Set(ByVal value As String)
            Me._usuarioAsignado = value
        End Set
    End Property

    Private _comentario As String
    Public Property Comentario() As String
        Get
            Return Me._comentario
        End Get
        Set(ByVal value As String)
            Me._comentario = value
        End Set
    End Property


#End Region

#Region " Enumerados "

    ''' <summary>
    ''' Values run from 0 (IdNovedad) to 13 (Comentario) in declared order, so inserting a member
    ''' renumbers every later one. IdAreaComun, NombreAreaComun, IdPorteria, NombrePorteria and
    ''' Usuario have no property in this class.
    ''' </summary>
    Public Enum Columnas
        IdNovedad
        FechaNovedad
        IdAreaComun
        NombreAreaComun
        IdPorteria
        NombrePorteria
        Observacion
        FechaAlta
        Usuario
        IdEstadoNovedad
        NombreEstadoNovedad
        FechaEstado
        UsuarioAsignado
        Comentario
    End Enum

#End Region


End Class

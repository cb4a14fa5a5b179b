Imports System.Collections.Generic
Imports System.Runtime.Serialization

<DataContract()> _
Public Class DestinosRespuesta
    Inherits Entidad


    ''' <summary>
    ''' Unlike Errores, Destinos is never created on read, so it returns Nothing until a list is
    ''' assigned.
    ''' </summary>
    Private _destinos As List(Of Brivitia.Entidades.Destino)
    <DataMember()> _
    Public Overloads Property Destinos() As List(Of Brivitia.Entidades.Destino)
        Get
            Return Me._destinos
        End Get
        Set(ByVal value As List(Of Brivitia.Entidades.Destino))
            Me._destinos = value
        End Set
    End Property

    Private _errores As List(Of ErrorRespuesta)
    ''' <summary>
    ''' Never returns Nothing. An unset list is serialized as empty.
    ''' </summary>
    <DataMember()> _
    Public Overloads Property Errores() As List(Of ErrorRespuesta)
        Get
            If Me._errores Is Nothing Then
                ' The list is created on first read, so callers can add errors directly without
                ' assigning a list first.
                Me._errores = New List(Of ErrorRespuesta)
            End If
            Return Me._errores
        End Get
        Set(ByVal value As List(Of ErrorRespuesta))
            ' Assigning Nothing only clears the field, and the next read of Errores creates a new
            ' empty list.
            Me._errores = value
        End Set
    End Property

End Class

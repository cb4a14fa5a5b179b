' Data-contract reply describing one client: ids, name, address, e-mail, web key, document type
' and number, and the boats linked to it. Every property is a DataMember, so all of them are
' serialized.
Imports System.Collections.Generic
Imports System.Runtime.Serialization

<DataContract()> _
Public Class ClienteRespuesta

    <DataMember()> _
    Public Property IdCliente As Long

    <DataMember()> _
    Public Property CodigoCliente As Long

    <DataMember()> _
    Public Property NombreCliente As String

    <DataMember()> _
    Public Property Direccion As String

    <DataMember()> _
    Public Property CorreoElectronico As String

    <DataMember()> _
    Public Property ClaveWeb As String

    <DataMember()> _
    Public Property TipoDocCliente As String

    <DataMember()> _
    Public Property NroDocCliente As Long

    Private _embarcaciones As List(Of EmbarcacionRespuesta)
    <DataMember()> _
    Public Property Embarcaciones() As List(Of EmbarcacionRespuesta)
        Get
            ' Creating the list on first read means the property never hands out Nothing, and
            ' callers can Add boats directly. Assigning Nothing is replaced by a fresh empty list
            ' on the next read.
            If Me._embarcaciones Is Nothing Then
                Me._embarcaciones = New List(Of EmbarcacionRespuesta)
            End If
            Return Me._embarcaciones
        End Get
        Set(ByVal value As List(Of EmbarcacionRespuesta))
            Me._embarcaciones = value
        End Set
    End Property
End Class

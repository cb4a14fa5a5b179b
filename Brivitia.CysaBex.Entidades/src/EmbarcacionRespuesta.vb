' Data-contract description of one boat: id, code, name and registration, all serialized.
Imports System.Runtime.Serialization

<DataContract()> _
Public Class EmbarcacionRespuesta

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Chains to the empty constructor, then fills all four properties in one call. The
    ''' parameterless constructor stays available for code that builds the object first and sets
    ''' properties afterwards.
    ''' </summary>
    Public Sub New(idEmbarcacion As Long, codigoEmbarcacion As Long, nombreEmbarcacion As String, matricula As String)
        Me.New()

        Me.IdEmbarcacion = idEmbarcacion
        Me.CodigoEmbarcacion = codigoEmbarcacion
        Me.NombreEmbarcacion = nombreEmbarcacion
        Me.Matricula = matricula
    End Sub

    <DataMember()> _
    Public Property IdEmbarcacion As Long

    <DataMember()> _
    Public Property CodigoEmbarcacion As Long

    <DataMember()> _
    Public Property NombreEmbarcacion As String

    <DataMember()> _
    Public Property Matricula As String

End Class

' Data-contract error entry: an integer code with its text description, the item type of the
' Errores lists in the reply classes.
Imports System.Runtime.Serialization

<DataContract()> _
Public Class ErrorRespuesta

    Public Sub New()

    End Sub

    Public Sub New(codigo As Integer, descripcion As String)
        Me.New()

        Me.Descripcion = descripcion
        Me.Codigo = codigo
    End Sub

    <DataMember()> _
    Public Property Codigo As Integer

    <DataMember()> _
    Public Property Descripcion As String

End Class

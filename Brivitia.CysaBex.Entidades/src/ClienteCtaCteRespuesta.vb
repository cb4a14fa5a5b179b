' Data-contract reply that pairs a client id and a decimal balance with a list of errors, built on
' the shared Entidad base.
Imports System.Collections.Generic
Imports System.Runtime.Serialization

<DataContract()> _
Public Class ClienteCtaCteRespuesta
    Inherits Entidad

    <DataMember()> _
    Public Property IdCliente As Long

    ''' <summary>
    ''' Public auto-property without DataMember. Saldo reads and writes it directly, so the two
    ''' always hold the same value, but only Saldo is serialized.
    ''' </summary>
    Public Property _saldo As Decimal
    <DataMember()> _
    Public Overloads Property Saldo As Decimal
        Get
            Return Me._saldo
        End Get
        Set(ByVal value As Decimal)
            Me._saldo = value
        End Set
    End Property

    Private _errores As List(Of ErrorRespuesta)
    <DataMember()> _
    Public Overloads Property Errores() As List(Of ErrorRespuesta)
        Get
            If Me._errores Is Nothing Then
                Me._errores = New List(Of ErrorRespuesta)
            End If
            Return Me._errores
        End Get
        Set(ByVal value As List(Of ErrorRespuesta))
            Me._errores = value
        End Set
    End Property
End Class

Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization
Imports Brivitia.Entidades

<DataContract()>
Public Class Buscarlos
    Inherits Entidad
    Private _valor As String()
    Private _columna As String()

    Public Sub New()

    End Sub

    <DataMember()>
    Public Property Columna() As String()
        Get
            Return _columna
        End Get
        Set(value As String())
            ' Assigning Nothing clears it. First assignment stores a copy; later ones merge by Union
            ' and drop duplicates, e.g. {"a","b"} then {"b","c"} gives {"a","b","c"}.
            If IsNothing(value) Then
                _columna = Nothing
            ElseIf IsNothing(_columna) Then
                _columna = value.Clone
            Else
                _columna = _columna.Union(value).ToArray
            End If
        End Set
    End Property

    <DataMember()>
    Public Property Valor() As String()
        Get
            Return _valor
        End Get
        Set(value As String())
            ' Same rule as Columna: Nothing clears it; otherwise reassigning can add values but
            ' never remove any.
            If IsNothing(value) Then
                _valor = Nothing
            ElseIf IsNothing(_valor) Then
                _valor = value.Clone
            Else
                _valor = _valor.Union(value).ToArray
            End If
        End Set
    End Property

End Class 'Buscarlos

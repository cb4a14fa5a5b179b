' A serializable Entidad with Base and Path data members, plus a shared helper that turns an
' EmbarcacionCliente.TipoCliente member name into a display label.
Imports System.Runtime.Serialization

<DataContract()>
Public Class General
    Inherits Entidad

    Public Enum Impreso
        Todos
        NO
        SI
    End Enum

    Public Sub New()

    End Sub

    <DataMember>
    Public Property Base As String

    <DataMember>
    Public Property Path As String

    ''' <summary>
    ''' Compares the string with each member's name, so "A" gives "Autorizado" and "T" gives
    ''' "Titular", while any other text, or Nothing, gives "NO DECLARADO".
    ''' </summary>
    Public Shared Function getTipoResponsabilidad(ByVal e As String) As String

        Select Case e
            Case EmbarcacionCliente.TipoCliente.A.ToString
                Return "Autorizado"

            Case EmbarcacionCliente.TipoCliente.T.ToString
                Return "Titular"

            Case Else
                Return "NO DECLARADO"

        End Select

    End Function

End Class

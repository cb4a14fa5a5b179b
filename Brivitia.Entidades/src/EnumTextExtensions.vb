Imports System.Runtime.CompilerServices

Namespace Extensiones

    Public Module EnumTextExtensions

        ''' <summary>
        ''' The enum value that the text names (by name, without case, or by number), or porDefecto
        ''' when the text is empty or names none.
        ''' </summary>
        <Extension()>
        Public Function StringToEnum(Of T As Structure)(ByVal texto As String, ByVal porDefecto As T) As T
            Dim valor As T
            If Not String.IsNullOrWhiteSpace(texto) AndAlso [Enum].TryParse(texto.Trim(), True, valor) AndAlso [Enum].IsDefined(GetType(T), valor) Then
                Return valor
            End If
            Return porDefecto
        End Function

    End Module

End Namespace

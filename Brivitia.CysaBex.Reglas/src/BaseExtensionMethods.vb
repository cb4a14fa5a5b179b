''' <summary>
''' Turns a database value into Nullable(Of T), mapping DBNull to Nothing; the overload taking a
''' Base ignores that argument and forwards.
''' </summary>
Public Module BaseExtensionMethods

    Public Function CheckDBNullToNullable(Of T As Structure)(comunes As Brivitia.Reglas.Base, value As Object) As Nullable(Of T)
        Return CheckDBNullToNullable(Of T)(value)
    End Function

    Public Function CheckDBNullToNullable(Of T As Structure)(value As Object) As Nullable(Of T)
        Dim n As Nullable(Of T)
        If Not IsDBNull(value) Then
            ' Convert.ChangeType throws when value cannot become T.
            n = CType(Convert.ChangeType(value, GetType(T)), Nullable(Of T))
        Else
            n = Nothing
        End If
        Return n
    End Function

End Module

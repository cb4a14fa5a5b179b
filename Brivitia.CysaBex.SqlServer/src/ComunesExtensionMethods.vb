''' <summary>
''' Turns a nullable value into SQL text: its invariant-culture form, so 1.5 stays 1.5 under any
''' locale, or NULL when empty; the overload taking a Comunes ignores that argument and delegates.
''' </summary>
Module ComunesExtensionMethods

    Public Function GetStringFromNullable(Of T As Structure)(comunes As Brivitia.SqlServer.Comunes, value As Nullable(Of T)) As String
        Return GetStringFromNullable(value)
    End Function

    <Runtime.CompilerServices.Extension()>
    Public Function GetStringFromNullable(Of T As Structure)(value As Nullable(Of T)) As String
        If value.HasValue Then
            Return String.Format(Globalization.CultureInfo.InvariantCulture, "{0}", value.Value)
        End If
        Return "NULL"
    End Function

End Module

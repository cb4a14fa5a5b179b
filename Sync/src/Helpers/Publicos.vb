' Fills WinForms combo boxes from enum types using reflection. Each enum member becomes a
' key/value pair whose display text is its DescriptionAttribute, or else its name. Members marked
' Browsable(False) are skipped unless addBrowsables is set.
Imports System.Reflection
Imports System.ComponentModel

Namespace Helpers
    Public Class Publicos

        Public Shared Sub CargaComboDesdeEnum(combo As ComboBox, valores As Type, Optional ordenar As Boolean = False, Optional valueAsString As Boolean = False, Optional ByVal addBrowsables As Boolean = False)
            Dim data As Array = [Enum].GetValues(valores)
            If ordenar Then
                ' Sorts the values by member name, so the display order is alphabetical by name,
                ' not by description.
                Array.Sort([Enum].GetNames(valores), data)
            End If
            Dim lst As New List(Of KeyValuePair(Of Object, String))
            For Each e As [Enum] In data
                If addBrowsables OrElse CheckBrowsable(e) Then

                    If valueAsString Then
                        ' With valueAsString set, the key is the member name instead of the enum
                        ' value, so SelectedValue returns a string.
                        lst.Add(New KeyValuePair(Of Object, String)(e.ToString(), GetEnumString(e)))
                    Else
                        lst.Add(New KeyValuePair(Of Object, String)(e, GetEnumString(e)))
                    End If
                End If
            Next
            combo.DataSource = lst
            ' These name the Value and Key properties of KeyValuePair.
            combo.DisplayMember = "Value"
            combo.ValueMember = "Key"
        End Sub

        Public Shared Function CheckBrowsable(value As [Enum]) As Boolean

            Dim fi As FieldInfo = value.[GetType]().GetField(value.ToString())
            Dim attributes As BrowsableAttribute() = DirectCast(fi.GetCustomAttributes(GetType(BrowsableAttribute), False), BrowsableAttribute())
            ' A member with no BrowsableAttribute counts as browsable.
            Return attributes Is Nothing OrElse Not (attributes.Length > 0) OrElse attributes(0).Browsable
        End Function

        Public Shared Function GetEnumString(value As [Enum]) As String

            Dim fi As FieldInfo = value.[GetType]().GetField(value.ToString())
            Dim attributes As DescriptionAttribute() = DirectCast(fi.GetCustomAttributes(GetType(DescriptionAttribute), False), DescriptionAttribute())
            If attributes IsNot Nothing AndAlso attributes.Length > 0 Then
                Return attributes(0).Description
            End If
            ' Without a DescriptionAttribute, the member name is shown.
            Return value.ToString()
        End Function
    End Class
End Namespace

''' <summary>
''' Every locality.
''' </summary>
Partial Public Class Localidades

    Public Function Localidades_GA() As DataTable
        ' SelectTexto is the constant declared in the other part of this partial class.
        Return GetDataTable(SelectTexto & " ORDER BY NombreLocalidad")
    End Function

End Class

Imports Brivitia.Datos

Public Class ListasDePrecios
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function ListasDePrecios_GA() As DataTable
        ' Returns every price list, ordered by id. The SQL is fixed, so nothing is passed to
        ' GetDataTable.
        Return GetDataTable("SELECT IdListaPrecios, NombreListaPrecios FROM ListasDePrecios ORDER BY IdListaPrecios")
    End Function

End Class

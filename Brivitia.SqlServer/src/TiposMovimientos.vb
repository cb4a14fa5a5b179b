Imports Brivitia.Datos

Public Class TiposMovimientos
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function TiposMovimientos_GA() As DataTable
        ' The unfiltered list is sorted by name rather than by id, so anything filled from it
        ' reads alphabetically.
        Return GetDataTable("SELECT IdTipoMovimiento, NombreTipoMovimiento FROM TiposMovimientos ORDER BY NombreTipoMovimiento")
    End Function

End Class

Imports Brivitia.Datos
Imports Brivitia.SqlServer.SqlParametrizado

''' <summary>
''' The card art of each member category (table CategoriasImagenes).
''' </summary>
Public Class CategoriasImagenes
    Inherits Brivitia.SqlServer.Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function CategoriasImagenes_G1(ByVal idCategoria As Integer) As DataTable
        ' The category id is passed as the parameter @id, and the image and font-color columns
        ' come back from CategoriasImagenes alone, with no join.
        Return ConsultarConParametros(_da, "SELECT IdCategoria, Foto, FotoReverso, ColorFuente, ColorFuenteVto FROM CategoriasImagenes WHERE IdCategoria = @id", "@id", idCategoria)
    End Function

End Class

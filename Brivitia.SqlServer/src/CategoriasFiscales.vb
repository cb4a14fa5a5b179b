' Reads one fiscal category by its id, through the DataAccess kept by the Comunes base.
Imports Brivitia.Datos

Public Class CategoriasFiscales
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    Public Function CategoriasFiscales_G1(ByVal idCategoriaFiscal As Integer) As DataTable
        ' Returns all the columns of the matching row.
        Return Consultar(_da, "SELECT * FROM CategoriasFiscales WHERE IdCategoriaFiscal = @id", "@id", idCategoriaFiscal)
    End Function

End Class

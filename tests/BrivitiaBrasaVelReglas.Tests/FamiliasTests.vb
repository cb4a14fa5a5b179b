Imports Brivitia.BrasaVel.Entidades
Imports Brivitia.BrasaVel.Reglas

<Collection("brasavel")>
Public Class FamiliasTests

    <Fact>
    Public Sub UnaFamiliaSeGrabaConElCodigoPropuestoSeModificaYSeBorra()
        Dim familias As New Familias()
        ' The proposed code is inserted as is. The next proposal must then be exactly one higher.
        Dim id As Integer = familias.GetProximoId()
        familias.Insertar(New Familia With {.IdFamilia = id, .NombreFamilia = "Gaseosas"})
        Assert.Equal(id + 1, familias.GetProximoId())
        Assert.Contains(familias.GetTodos(), Function(f) f.IdFamilia = id AndAlso f.NombreFamilia = "Gaseosas")

        familias.Actualizar(New Familia With {.IdFamilia = id, .NombreFamilia = "Aguas"})
        Assert.Equal("Aguas", familias.GetUno(id).NombreFamilia)
        ' Searching "agua" must find "Aguas", so the search matches part of the name regardless of
        ' case.
        Assert.Equal(1, familias.Buscar(New Buscar With {.Columna = "NombreFamilia", .Valor = "agua"}).Rows.Count)

        familias.Borrar(New Familia With {.IdFamilia = id})
        ' Assert.Throws demands exactly Exception, so GetUno on a deleted id must throw that base
        ' type and not return Nothing.
        Assert.Throws(Of Exception)(Function() familias.GetUno(id))
    End Sub

End Class

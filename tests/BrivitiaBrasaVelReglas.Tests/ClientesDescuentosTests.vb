Imports Brivitia.BrasaVel.Reglas

<Collection("brasavel")>
Public Class ClientesDescuentosTests

    ''' <summary>
    ''' Each sub-rubro gets one row with a discount of five times its id. For example, 11 gives 55
    ''' and 12 gives 60.
    ''' </summary>
    Private Shared Function Listado(ByVal idCliente As Long, ParamArray subRubros() As Integer) As DataTable
        Dim dt As New DataTable()
        dt.Columns.Add("IdCliente", GetType(Long))
        dt.Columns.Add("IdSubRubro", GetType(Integer))
        dt.Columns.Add("DescuentoRecargo", GetType(Decimal))
        For Each s As Integer In subRubros
            dt.Rows.Add(idCliente, s, 5D * s)
        Next
        Return dt
    End Function

    <Fact>
    Public Sub LosDescuentosSeGrabanBorrandoAntesDeInsertarYSeLeenPorMarcaRubroYProducto()
        ' The brand, the rubro and the two sub-rubros are seeded first, so the reads below can
        ' return their names.
        BaseBrasaVel.Ejecutar("INSERT INTO Marcas (IdMarca, NombreMarca) VALUES (1, 'Marca')")
        BaseBrasaVel.Ejecutar("INSERT INTO Rubros (IdRubro, NombreRubro) VALUES (1, 'Bebidas')")
        BaseBrasaVel.Ejecutar("INSERT INTO SubRubros (IdSubRubro, NombreSubRubro, IdRubro, IdMarca) VALUES (11, 'Colas', 1, 1), (12, 'Aguas', 1, 1)")
        Dim marcas As New ClientesDescuentosMarcas()
        marcas.GrabarClientesDescuentosMarcas(Listado(700, 11, 12))

        Dim dt As DataTable = marcas.GetClientesDescuentosMarcas(700)
        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal("Marca", dt.Rows(0)("NombreMarca"))
        Dim rubros As DataTable = New ClientesDescuentosRubros().GetClientesDescuentosRubros(700)
        Assert.Equal("Bebidas", rubros.Rows(0)("NombreRubro"))
        ' One row is marked deleted and a new row for the same sub-rubro 11 is added with 7.5.
        ' Reading 7.5 later shows that the save replaced the earlier 55 instead of keeping both.
        dt.Rows(0).Delete()
        Dim nueva As DataRow = dt.NewRow()
        nueva("IdCliente") = 700L : nueva("IdSubRubro") = 11 : nueva("DescuentoRecargo") = 7.5D
        dt.Rows.Add(nueva)
        ' This save goes through the Productos class's method of the same name, and the result is
        ' then read through Rubros and Marcas.
        Call New ClientesDescuentosProductos().GrabarClientesDescuentosMarcas(dt)

        Assert.Equal(7.5D, New ClientesDescuentosRubros().GetUno(700, 11).DescuentoRecargo)
        Assert.Equal("Aguas", marcas.GetUno(700, 12).NombreSubRubro)
        ' Sub-rubro 13 has no row. The expected result is an object with IdSubRubro 0, not
        ' Nothing.
        Assert.Equal(0, marcas.GetUno(700, 13).IdSubRubro)
        ' There are still two rows after the save, for sub-rubros 11 and 12.
        Assert.Equal(2, New ClientesDescuentosProductos().GetClientesDescuentosProductos(700).Rows.Count)
    End Sub

End Class

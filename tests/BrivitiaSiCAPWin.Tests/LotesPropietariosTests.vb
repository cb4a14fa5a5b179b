''' <summary>
''' The lot owners screen (as the menu opens it): the lot number shows its owners; a client chosen from the list is
''' added, marked as the one who pays the expenses and saved.
''' </summary>
<Collection("sicap_win")>
Public Class LotesPropietariosTests

    <Fact>
    Public Sub UnPropietarioElegidoSeAgregaAlLoteYSeGraba()
        SqlPrueba.Ejecutar("INSERT INTO Inmuebles (IdInmueble, Direccion, Superficie, CoefParticipacion, IdTipoInmueble, IdSector, PagaExpensas, NumeroCatastro)" &
                              " VALUES (71, 'Manzana 71', 400, 50, 'CASA', 'NORTE', 1, 'C-71')")
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("InmueblesPropietarios")
            Ctl(Of Control)(f, "txtNroLote").Text = "71"
            Application.DoEvents()
            Dim lote = Ctl(Of DataGridView)(f, "dgvPropietariosInmuebles")
            Assert.Equal(0, lote.Rows.Count)

            Dim clientes = Ctl(Of DataGridView)(f, "dgvPropietarios")
            clientes.ClearSelection()
            clientes.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells("NombreCliente").Value.ToString() = "Gomez Autoriza").Selected = True
            Ctl(Of Button)(f, "btnAgregar").PerformClick()
            Assert.Equal(1, lote.Rows.Count)
            CType(lote.DataSource, DataTable).Rows(0)("Expensas") = True
            Ctl(Of Button)(f, "btnAceptar").PerformClick()
            Application.DoEvents()
            f.Close()
            Assert.Contains("El Lote han sido modificado con exito!!", d.Mensajes)
        End Using

        Dim fila = SqlPrueba.Consultar("SELECT IdCliente, Expensas FROM InmueblesPropietarios WHERE IdInmueble = 71").Rows(0)
        Assert.Equal(8L, CLng(fila("IdCliente")))
        Assert.True(CBool(fila("Expensas")))
    End Sub

End Class

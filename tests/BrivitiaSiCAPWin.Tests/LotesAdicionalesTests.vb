''' <summary>
''' Extra charges per lot (Adicionales por lote, as the menu opens it): with a lot selected, ticking an extra charge
''' assigns it to the lot at its standard amount, and saving stores the assignment.
''' </summary>
<Collection("sicap_win")>
Public Class LotesAdicionalesTests

    <Fact>
    Public Sub UnAdicionalMarcadoSeAsignaAlLote()
        ' Lot 72 has client 7 as owner (next insert), which lets it appear on the screen to be
        ' picked.
        SqlPrueba.Ejecutar("INSERT INTO Inmuebles (IdInmueble, Direccion, Superficie, CoefParticipacion, IdTipoInmueble, IdSector, PagaExpensas, NumeroCatastro)" &
                              " VALUES (72, 'Manzana 72', 300, 30, 'CASA', 'NORTE', 1, 'C-72')")
        SqlPrueba.Ejecutar("INSERT INTO InmueblesPropietarios (IdInmueble, IdCliente, Expensas) VALUES (72, 7, 1)")
        ' Charge 41 has a standard amount of 900, the value the stored assignment must take.
        SqlPrueba.Ejecutar("INSERT INTO AdicionalesLiquidacion (IdAdicional, NombreAdicional, Monto, Activo, ImprimeVoucher, ModificaImporte, CantidadCuotas, CantidadMeses, CuotaActual)" &
                              " VALUES (41, 'Seguridad extra', 900, 1, 0, 0, 0, 0, 0)")
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("InmueblesAdicionales")
            Dim lotes = Ctl(Of DataGridView)(f, "dgvInmuebles")
            ' Clearing the selection first makes lot 72 the only selected row, so the screen loads
            ' that lot rather than the lot shown at opening.
            lotes.ClearSelection()
            lotes.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells("IdInmueble").Value.ToString() = "72").Selected = True
            ' Lets the selection change run its handling, which fills txtNumeroInmueble and the
            ' charges grid for lot 72, before they are checked.
            Application.DoEvents()
            Assert.Equal("72", Ctl(Of Control)(f, "txtNumeroInmueble").Text)
            Dim adicional = Ctl(Of DataGridView)(f, "dgvAdicionales").Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells("IdAdicional").Value.ToString() = "41")
            ' Ticking the Selec cell is what marks the charge for assignment when Grabar is
            ' pressed.
            adicional.Cells("Selec").Value = True
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbGrabar").PerformClick()
            Application.DoEvents()
            f.Close()
            Assert.True(d.Mensajes.Contains("Se actualizaron los datos correctamente."), String.Join(" | ", d.Mensajes))
        End Using
        ' A count of 1 shows that a single assignment row was written for lot 72 and charge 41.
        Dim fila = SqlPrueba.Consultar("SELECT Monto FROM InmueblesAdicionales WHERE IdInmueble = 72 AND IdAdicional = 41")
        Assert.Equal(1, fila.Rows.Count)
        Assert.Equal(900D, CDec(fila.Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' A lot with its own amount for a charge, then another lot picked: ticking that charge for the second lot assigns
    ''' the charge's standard amount, not the amount shown for the first lot.
    ''' </summary>
    <Fact>
    Public Sub UnAdicionalMarcadoTrasCambiarDeLoteSeAsignaConSuMontoEstandar()
        SqlPrueba.Ejecutar("INSERT INTO Inmuebles (IdInmueble, Direccion, Superficie, CoefParticipacion, IdTipoInmueble, IdSector, PagaExpensas, NumeroCatastro)" &
                              " VALUES (93, 'Manzana 93', 300, 30, 'CASA', 'NORTE', 1, 'C-93'), (94, 'Manzana 94', 300, 30, 'CASA', 'NORTE', 1, 'C-94')")
        SqlPrueba.Ejecutar("INSERT INTO InmueblesPropietarios (IdInmueble, IdCliente, Expensas) VALUES (93, 7, 1), (94, 7, 1)")
        SqlPrueba.Ejecutar("INSERT INTO AdicionalesLiquidacion (IdAdicional, NombreAdicional, Monto, Activo, ImprimeVoucher, ModificaImporte, CantidadCuotas, CantidadMeses, CuotaActual)" &
                              " VALUES (49, 'Cochera', 900, 1, 0, 0, 0, 0, 0)")
        ' Lot 93 gets its own amount of 1500 for charge 49, so the charges grid shows 1500 while
        ' lot 93 is selected.
        SqlPrueba.Ejecutar("INSERT INTO InmueblesAdicionales (IdInmueble, IdAdicional, Monto) VALUES (93, 49, 1500)")
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("InmueblesAdicionales")
            Dim lotes = Ctl(Of DataGridView)(f, "dgvInmuebles")
            ' Lot 93 is selected first and lot 94 second, so the charges grid changes lots before
            ' anything is ticked. An amount left over from lot 93 would then show up as 1500 on
            ' lot 94.
            For Each lote In {"93", "94"}
                lotes.ClearSelection()
                lotes.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells("IdInmueble").Value.ToString() = lote).Selected = True
                Application.DoEvents()
            Next
            Assert.Equal("94", Ctl(Of Control)(f, "txtNumeroInmueble").Text)
            Ctl(Of DataGridView)(f, "dgvAdicionales").Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells("IdAdicional").Value.ToString() = "49").Cells("Selec").Value = True
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbGrabar").PerformClick()
            Application.DoEvents()
            f.Close()
            Assert.True(d.Mensajes.Contains("Se actualizaron los datos correctamente."), String.Join(" | ", d.Mensajes))
        End Using
        ' Lot 94 must take the standard 900 and not 1500 carried over from lot 93.
        Assert.Equal(900D, CDec(SqlPrueba.Consultar("SELECT Monto FROM InmueblesAdicionales WHERE IdInmueble = 94 AND IdAdicional = 49").Rows(0)(0)))
        ' Saving for lot 94 must leave lot 93's own 1500 untouched.
        Assert.Equal(1500D, CDec(SqlPrueba.Consultar("SELECT Monto FROM InmueblesAdicionales WHERE IdInmueble = 93 AND IdAdicional = 49").Rows(0)(0)))
    End Sub

End Class

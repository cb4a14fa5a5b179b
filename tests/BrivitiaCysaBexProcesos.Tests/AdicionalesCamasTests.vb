Imports Brivitia.CysaBex.Entidades
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The add-ons per rack as their menu row opens them (AdicionalesCamas): an add-on ticked for a rack and saved.
''' </summary>
<Collection("cysabex_procesos")>
Public Class AdicionalesCamasTests

    <Fact>
    Public Sub ElAdicionalMarcadoALaCamaSeGrabaDesdeLaPantalla()
        ' The second argument, 55, is the Monto expected back after saving.
        Dim adicional = CargosTests.NuevoAdicional("Agua", 55D)
        Dim cama = BaseProcesos.NuevaEmbarcacion("Adicional Cama").Cama

        ' No message may appear while the screen loads.
        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("AdicionalesCamas")
            Assert.Empty(mensajes.Textos)
            Dim camas = Ctl(Of UltraGrid)(pantalla, "dgvCamas")
            ' Selecting the rack by IdCama makes the add-on grid and the save refer to that rack.
            camas.ActiveRow = camas.Rows.Cast(Of UltraGridRow)().First(Function(r) CLng(r.Cells("IdCama").Value) = cama.IdCama)
            Dim grilla = Ctl(Of UltraGrid)(pantalla, "dgvAdicionales")
            ' The add-on's row is found by its id; its Index addresses the same row in the display
            ' grid below.
            Dim fila = grilla.Rows.Cast(Of UltraGridRow)().Single(Function(r) CInt(r.Cells("IdAdicional").Value) = adicional.IdAdicionalLiquidacion)
            ' The user's tick in the Selec cell, on the grid's display.
            Dim vista = grilla.Controls(0).Controls.OfType(Of DataGridView)().Single()
            vista.Rows(fila.Index).Cells("Selec").Value = True
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbGrabar").PerformClick()
            ' Lets the save and its message finish before the values are read back.
            Application.DoEvents()

            ' Read back through the rules by rack and add-on; exactly one row, with Monto 55, must
            ' exist.
            Dim guardado = New Brivitia.CysaBex.Reglas.AdicionalesCamas().Get(cama.IdCama, adicional.IdAdicionalLiquidacion, False)
            Assert.Equal(55D, CDec(Assert.Single(guardado.Rows.Cast(Of DataRow)())("Monto")))
            Assert.Contains(mensajes.Textos, Function(t) t.Contains("Se actualizaron los adicionales"))
        End Using
    End Sub

    <Fact>
    Public Sub TodosLosAdicionalesTildadosDeUnaVezSeGrabanParaLaCama()
        Dim adicional = CargosTests.NuevoAdicional("Luz", 35D)
        Dim cama = BaseProcesos.NuevaEmbarcacion("Adicionales Todos").Cama

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("AdicionalesCamas")
            Dim camas = Ctl(Of UltraGrid)(pantalla, "dgvCamas")
            camas.ActiveRow = camas.Rows.Cast(Of UltraGridRow)().First(Function(r) CLng(r.Cells("IdCama").Value) = cama.IdCama)
            ' No single tick here: chbTodos alone must mark every add-on, so the new one is saved
            ' with its 35.
            Ctl(Of CheckBox)(pantalla, "chbTodos").Checked = True
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbGrabar").PerformClick()
            Application.DoEvents()

            Dim guardado = New Brivitia.CysaBex.Reglas.AdicionalesCamas().Get(cama.IdCama, adicional.IdAdicionalLiquidacion, False)
            Assert.Equal(35D, CDec(Assert.Single(guardado.Rows.Cast(Of DataRow)())("Monto")))
        End Using
    End Sub

End Class

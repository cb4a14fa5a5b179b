Imports Brivitia.CysaBex.Entidades
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The add-on charges as their menu rows open them: the bulk change of an add-on's amount over the racks, or the clients,
''' that carry it.
''' </summary>
<Collection("cysabex_procesos")>
Public Class CargosTests

    ''' <summary>A new add-on whose amount may be changed, at monto.</summary>
    Friend Shared Function NuevoAdicional(ByVal nombre As String, ByVal monto As Decimal) As AdicionalLiquidacion
        ' The same rules object supplies the highest code in use and stores the new add-on, so the
        ' new id is one above the current maximum: with codes up to 7 taken, the add-on gets 8.
        ' Its flags make it active and changeable in both amount and quantity.
        Dim adicionales As New Brivitia.CysaBex.Reglas.AdicionalesLiquidacion()
        Dim adicional As New AdicionalLiquidacion With {.IdAdicionalLiquidacion = adicionales.GetCodigoMaximo() + 1, .NombreAdicionalLiquidacion = nombre,
                                                        .Monto = monto, .Activo = True, .ModificaImporte = True, .ModificaCantidad = True, .CantidadMeses = 1}
        adicionales.Insertar(adicional)
        ' The inserted object is returned as is, so callers read its id and default Monto from it
        ' without a reload.
        Return adicional
    End Function

    ''' <summary>Picks the add-on on the screen, lists its holders, marks the one whose columna is id, applies the amount and saves.</summary>
    Private Shared Sub AplicarImporteAlMarcado(ByVal pantalla As Form, ByVal adicional As AdicionalLiquidacion, ByVal grilla As String, ByVal columna As String, ByVal id As Long)
        ' The add-on's code is typed into the finder and its button is pressed, as a user would
        ' load it. The listing and the amount change below act on whatever add-on is loaded here.
        Dim codigo = Ctl(Of Brivitia.Controles.Buscador)(pantalla, "bscIdAdicional")
        codigo.Text = adicional.IdAdicionalLiquidacion.ToString()
        codigo.PresionarBoton()
        ' The holders that carry the loaded add-on are listed into the grid named by grilla. The
        ' grid must be filled before any row can be marked.
        Ctl(Of Button)(pantalla, "btnModificarValor").PerformClick()
        ' Every row is set explicitly, true only where its id column equals id, so no other holder
        ' stays ticked. With id 42, only the row holding 42 is checked and every other row is
        ' cleared.
        For Each fila As UltraGridRow In Ctl(Of UltraGrid)(pantalla, grilla).Rows
            fila.Cells("Check").Value = CLng(fila.Cells(columna).Value) = id
        Next
        ' The new amount is applied to the checked rows before saving. Saving first would store
        ' the old amounts.
        Ctl(Of Button)(pantalla, "btnActualizaImporte").PerformClick()
        Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbGrabar").PerformClick()
        ' Lets the window messages queued by the clicks be processed before the callers read the
        ' database and the captured messages.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub ElImporteDelAdicionalSeAplicaALasCamasMarcadasYSeGraba()
        ' Both racks get the add-on at 100. The unmarked rack then shows that the change reached
        ' only the marked row: the marked rack goes from 100 to 150, the other stays at 100.
        Dim adicional = NuevoAdicional("Luz", 150D)
        Dim marcada = BaseProcesos.NuevaEmbarcacion("Adicional A").Cama, otra = BaseProcesos.NuevaEmbarcacion("Adicional B").Cama
        For Each cama In {marcada, otra}
            Call New Brivitia.CysaBex.Reglas.AdicionalesCamas().Insertar(New AdicionalCama With {.IdCama = cama.IdCama, .IdAdicionalLiquidacion = adicional.IdAdicionalLiquidacion,
                                                                                                  .Monto = 100D, .Cantidad = 1D})
        Next

        ' Mensajes is created before the screen, so it holds the texts shown while the screen is
        ' in use, including the save confirmation asserted below.
        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("ModificarImporteAdicional")
            AplicarImporteAlMarcado(pantalla, adicional, "ugvCamas", "IdCama", marcada.IdCama)

            Assert.Equal(150D, New Brivitia.CysaBex.Reglas.AdicionalesCamas().GetUno(marcada.IdCama, adicional.IdAdicionalLiquidacion).Monto)
            Assert.Equal(100D, New Brivitia.CysaBex.Reglas.AdicionalesCamas().GetUno(otra.IdCama, adicional.IdAdicionalLiquidacion).Monto)
            Assert.Contains(mensajes.Textos, Function(t) t.Contains("grabados exitosamente"))
        End Using
    End Sub

    <Fact>
    Public Sub ElImporteDelAdicionalSeAplicaALosClientesMarcadosYSeGraba()
        Dim adicional = NuevoAdicional("Seguro", 80D)
        ' Clientes.Single() relies on NuevaEmbarcacion linking exactly one client to each boat.
        Dim marcado = BaseProcesos.NuevaEmbarcacion("Adicional C").Clientes.Single().IdCliente, otro = BaseProcesos.NuevaEmbarcacion("Adicional D").Clientes.Single().IdCliente
        For Each cliente In {marcado, otro}
            Call New Brivitia.CysaBex.Reglas.AdicionalesClientes().Insertar(New AdicionalCliente With {.IdCliente = cliente, .IdAdicionalLiquidacion = adicional.IdAdicionalLiquidacion,
                                                                                                       .Monto = 50D, .Cantidad = 1D})
        Next

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("ModificarImporteAdicionalPorCliente")
            AplicarImporteAlMarcado(pantalla, adicional, "ugvClientes", "IdCliente", marcado)

            ' With Nothing for the client, the result holds the rows of both clients for this
            ' add-on, which are then picked apart with Select by IdCliente.
            Dim montos = New Brivitia.CysaBex.Reglas.AdicionalesClientes().Get(Nothing, adicional.IdAdicionalLiquidacion, False)
            ' The marked client goes from 50 to the add-on's 80, while the other keeps 50.
            Assert.Equal(80D, CDec(montos.Select("IdCliente = " & marcado).Single()("Monto")))
            Assert.Equal(50D, CDec(montos.Select("IdCliente = " & otro).Single()("Monto")))
            Assert.Contains(mensajes.Textos, Function(t) t.Contains("grabados exitosamente"))
        End Using
    End Sub

    <Fact>
    Public Sub ElAdicionalMarcadoAlClienteSeGrabaDesdeLaPantalla()
        Dim adicional = NuevoAdicional("Amarra", 70D)
        Dim cliente = BaseProcesos.NuevaEmbarcacion("Adicional E").Clientes.Single().Cliente

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("AdicionalesClientes")
            ' Opening the screen on its own must show no message.
            Assert.Empty(mensajes.Textos)
            Dim clientes = Ctl(Of UltraGrid)(pantalla, "dgvClientes")
            ' The new client's row is made active before the add-on is ticked and saved. Single
            ' fails if the client is missing or listed twice.
            clientes.ActiveRow = clientes.Rows.Cast(Of UltraGridRow)().Single(Function(r) CLng(r.Cells("IdCliente").Value) = cliente.IdCliente)
            Dim adicionales = Ctl(Of UltraGrid)(pantalla, "dgvAdicionales")
            Dim fila = adicionales.Rows.Cast(Of UltraGridRow)().Single(Function(r) CInt(r.Cells("IdAdicional").Value) = adicional.IdAdicionalLiquidacion)
            ' The user's tick in the Selec cell, on the grid's display.
            Dim vista = adicionales.Controls(0).Controls.OfType(Of DataGridView)().Single()
            ' The tick goes into the DataGridView hosted inside the UltraGrid, at the UltraGrid
            ' row's index, because that is the cell a user's click reaches. This assumes both
            ' grids list rows in the same order.
            vista.Rows(fila.Index).Cells("Selec").Value = True
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbGrabar").PerformClick()
            Application.DoEvents()

            Dim guardado = New Brivitia.CysaBex.Reglas.AdicionalesClientes().Get(cliente.IdCliente, adicional.IdAdicionalLiquidacion, False)
            ' Exactly one row is saved for the client and add-on pair, and its amount is the
            ' add-on's own 70, since nothing on the screen changed it.
            Assert.Equal(70D, CDec(Assert.Single(guardado.Rows.Cast(Of DataRow)())("Monto")))
            Assert.Contains(mensajes.Textos, Function(t) t.Contains("Se actualizaron los adicionales"))
        End Using
    End Sub

    <Fact>
    Public Sub TodosLosAdicionalesTildadosDeUnaVezSeGrabanParaElCliente()
        Dim adicional = NuevoAdicional("Vigilancia", 40D)
        Dim cliente = BaseProcesos.NuevaEmbarcacion("Adicionales Cliente Todos").Clientes.Single().Cliente

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("AdicionalesClientes")
            Dim clientes = Ctl(Of UltraGrid)(pantalla, "dgvClientes")
            clientes.ActiveRow = clientes.Rows.Cast(Of UltraGridRow)().Single(Function(r) CLng(r.Cells("IdCliente").Value) = cliente.IdCliente)
            ' chbTodos ticks every listed add-on at once, so no single row is ticked by hand. The
            ' new add-on is saved along with the others.
            Ctl(Of CheckBox)(pantalla, "chbTodos").Checked = True
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbGrabar").PerformClick()
            Application.DoEvents()

            Dim guardado = New Brivitia.CysaBex.Reglas.AdicionalesClientes().Get(cliente.IdCliente, adicional.IdAdicionalLiquidacion, False)
            ' The saved amount is the add-on's default of 40.
            Assert.Equal(40D, CDec(Assert.Single(guardado.Rows.Cast(Of DataRow)())("Monto")))
        End Using
    End Sub

End Class

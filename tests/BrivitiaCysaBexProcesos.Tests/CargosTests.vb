Imports Brivitia.CysaBex.Entidades
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The add-on charges as their menu rows open them: the bulk change of an add-on's amount over the racks that carry it.
''' </summary>
<Collection("cysabex22_procesos")>
Public Class CargosTests

    <Fact>
    Public Sub ElImporteDelAdicionalSeAplicaALasCamasMarcadasYSeGraba()
        Dim adicionales As New Brivitia.CysaBex.Reglas.AdicionalesLiquidacion()
        Dim adicional As New AdicionalLiquidacion With {.IdAdicionalLiquidacion = adicionales.GetCodigoMaximo() + 1, .NombreAdicionalLiquidacion = "Luz",
                                                        .Monto = 150D, .Activo = True, .ModificaImporte = True, .ModificaCantidad = True, .CantidadMeses = 1}
        adicionales.Insertar(adicional)
        Dim marcada = BaseProcesos.NuevaEmbarcacion("Adicional A").Cama, otra = BaseProcesos.NuevaEmbarcacion("Adicional B").Cama
        For Each cama In {marcada, otra}
            Call New Brivitia.CysaBex.Reglas.AdicionalesCamas().Insertar(New AdicionalCama With {.IdCama = cama.IdCama, .IdAdicionalLiquidacion = adicional.IdAdicionalLiquidacion,
                                                                                                  .Monto = 100D, .Cantidad = 1D})
        Next

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("ModificarImporteAdicional")
            Dim codigo = Ctl(Of Brivitia.Controles.Buscador)(pantalla, "bscIdAdicional")
            codigo.Text = adicional.IdAdicionalLiquidacion.ToString()
            codigo.PresionarBoton()
            Ctl(Of Button)(pantalla, "btnModificarValor").PerformClick()
            Dim grilla = Ctl(Of UltraGrid)(pantalla, "ugvCamas")
            For Each fila As UltraGridRow In grilla.Rows
                fila.Cells("Check").Value = CLng(fila.Cells("IdCama").Value) = marcada.IdCama
            Next
            Ctl(Of Button)(pantalla, "btnActualizaImporte").PerformClick()
            Ctl(Of ToolStrip)(pantalla, "tstBarra").Items("tsbGrabar").PerformClick()
            Application.DoEvents()

            Assert.Equal(150D, New Brivitia.CysaBex.Reglas.AdicionalesCamas().GetUno(CInt(marcada.IdCama), adicional.IdAdicionalLiquidacion).Monto)
            Assert.Equal(100D, New Brivitia.CysaBex.Reglas.AdicionalesCamas().GetUno(CInt(otra.IdCama), adicional.IdAdicionalLiquidacion).Monto)
            Assert.Contains(mensajes.Textos, Function(t) t.Contains("grabados exitosamente"))
        End Using
    End Sub

End Class

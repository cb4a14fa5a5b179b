Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The clients' and boats' reports and their audits as their menu rows open them: what their grid holds.
''' </summary>
<Collection("cysabex22_procesos")>
Public Class InformesClientesEmbarcacionesTests

    Private Shared Function Grilla(ByVal pantalla As Form) As DataTable
        Return DirectCast(Ctl(Of UltraGrid)(pantalla, "ugDetalle").DataSource, DataTable)
    End Function

    <Fact>
    Public Sub ElInformeDeClientesMuestraCadaClienteConSusEmbarcacionesEnColumnas()
        Dim emb = BaseProcesos.NuevaEmbarcacion("Informe " & Guid.NewGuid().ToString("N").Substring(0, 6))
        Dim cliente = emb.Clientes.Single().Cliente

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("InfClientes")
            Dim fila = Assert.Single(Grilla(pantalla).Select("IdCliente = " & cliente.IdCliente))
            Assert.Equal(cliente.NombreCliente, fila("NombreCliente").ToString())
            Assert.Equal(emb.NombreEmbarcacion, fila("NombreEmbarcacion1").ToString())
            Assert.Empty(mensajes.Textos)
        End Using
    End Sub

End Class

Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Brivitia.BrasaVel.Entidades
Imports Brivitia.BrasaVel.Reglas

Public Class PedidosWebTests

    <Fact>
    Public Sub UnaDescargaFallidaLlegaAlCallbackSinLista()
        ' A port that nobody listens on: the connection is refused.
        Dim libre As New TcpListener(IPAddress.Loopback, 0)
        ' Port 0 makes the system pick a free port. Stopping the listener right away leaves a port
        ' where the connection is refused.
        libre.Start()
        Dim puerto As Integer = CType(libre.LocalEndpoint, IPEndPoint).Port
        libre.Stop()
        Dim llamado As New ManualResetEventSlim(False)
        Dim lista As New List(Of PedidoWeb)

        ' The callback may run on another thread, so it signals the event for the test thread to
        ' wait on.
        Call New PedidosWeb().GetPedidosAsync(New Uri("http://127.0.0.1:" & puerto & "/pedidos"),
                                              Sub(r)
                                                  lista = r
                                                  llamado.Set()
                                              End Sub)

        Assert.True(llamado.Wait(TimeSpan.FromSeconds(10)))
        ' The list starts out empty and not Nothing, so this only passes if the callback was
        ' handed Nothing for the failed download.
        Assert.Null(lista)
    End Sub

End Class

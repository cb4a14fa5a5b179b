Imports Brivitia.CysaBex.Entidades

''' <summary>A charge invoiced to a client for a boat and its rack, as the invoicing of charges posts each one.</summary>
<Collection("cysabex")>
Public Class FacturacionTests

    ''' <summary>
    ''' xUnit hands in the shared cysabex collection fixture. The body keeps nothing from it,
    ''' because the tests reach the database through BaseCysaBex's shared members.
    ''' </summary>
    Public Sub New(ByVal bd As BaseCysaBex)
    End Sub

    <Fact>
    Public Sub UnCargoSeFacturaConSuEmbarcacionYSuCamaYQuedaEnLaCuentaCorriente()
        ' The rack is of shed 1 (Datos' default), so it is saved in ALTA with no possession date.
        Dim cama As Cama = Datos.NuevaCama("F")
        Dim cliente As Cliente = Datos.NuevoCliente("Factura Uno")
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(cliente)
        ' The client is reloaded through the rules layer using the IdCliente that Insertar set, so
        ' the invoice gets the client as stored.
        cliente = New Brivitia.CysaBex.Reglas.Clientes().GetUno(cliente.IdCliente)
        Dim emb As Embarcacion = Datos.NuevaEmbarcacion("Facturable", cliente, cama)
        ' The boat is never inserted. 555 is only the code that the posted sale row must carry in
        ' CodigoEmbarcacion.
        emb.CodigoEmbarcacion = 555

        Dim venta As Brivitia.Entidades.Venta = Datos.NuevaFacturaDeCargos(cliente, emb, cama)

        Dim fila As DataRow = BaseCysaBex.Consultar("SELECT ImporteTotal, IdCliente, CodigoEmbarcacion FROM Ventas WHERE NumeroComprobante = " & venta.NumeroComprobante &
                                                    " AND IdTipoComprobante = 'FACTCARGOS'").Rows(0)
        ' 1210 is the single line of Datos: quantity 1 × list price 1210.
        Assert.Equal(1210D, CDec(fila("ImporteTotal")))
        Assert.Equal(555L, CLng(fila("CodigoEmbarcacion")))
        Dim cc As DataRow = BaseCysaBex.Consultar("SELECT Saldo FROM CuentasCorrientes WHERE IdTipoComprobante = 'FACTCARGOS' AND NumeroComprobante = " & venta.NumeroComprobante).Rows(0)
        Assert.Equal(1210D, CDec(cc("Saldo")))
        ' The test expects the first FACTCARGOS row of VentasNumeros to hold the number just
        ' posted.
        Assert.Equal(venta.NumeroComprobante, CLng(BaseCysaBex.Consultar("SELECT Numero FROM VentasNumeros WHERE IdTipoComprobante = 'FACTCARGOS'").Rows(0)(0)))
    End Sub

End Class

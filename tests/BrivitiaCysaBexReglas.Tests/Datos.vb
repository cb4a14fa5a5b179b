Imports Brivitia.CysaBex.Entidades

''' <summary>Racks, clients and boats as their detail screens fill them before Aceptar.</summary>
Friend Module Datos

    Private _siguiente As Integer = 100

    Friend Function NuevaCama(ByVal codigo As String, Optional ByVal idNave As Short = 1, Optional ByVal idCategoriaCama As Integer = 1) As Cama
        _siguiente += 1
        Dim cama As New Cama With {.IdCama = _siguiente, .CodigoCama = codigo & "-" & _siguiente, .IdNave = idNave, .Lado = "A", .Fila = "1", .Columna = "1", .Posicion = 1,
                                   .m3 = 10D, .Estado = Cama.Estados.ALTA.ToString, .Coeficiente = 1D, .SeUtilizaEnCargos = False}
        ' A rack of another shed is one held since today (the shed's expenses share over held racks).
        If idNave <> 1 Then cama.FechaPosesion = Today : cama.Estado = Cama.Estados.OCUPADO.ToString
        cama.CategoriaCama.IdCategoriaCama = idCategoriaCama
        Call New Brivitia.CysaBex.Cliente.Camas().Insertar(cama)
        Return cama
    End Function

    ''' <summary>A share of the complex, as the share screen saves it.</summary>
    Friend Function NuevaAccion(Optional ByVal idCategoriaAccion As Integer = 1) As Accion
        _siguiente += 1
        Dim a As New Accion With {.CodigoAccion = "AC-" & _siguiente, .Nombre = "Accion " & _siguiente, .IdCategoriaAccion = idCategoriaAccion, .Pies = 22D, .Coeficiente = 1D, .SeUtilizaEnCargos = True}
        Call New Brivitia.CysaBex.Cliente.Acciones().Insertar(a)
        Return a
    End Function

    Friend Function NuevoCliente(ByVal nombre As String) As Cliente
        _siguiente += 1
        Dim c As New Cliente With {.CodigoCliente = _siguiente, .NombreCliente = nombre, .NroDocCliente = 20000000 + _siguiente, .IdTipoPersona = "F",
                                   .Direccion = "San Martin 100", .Telefono = "", .Celular = "", .CorreoElectronico = "", .FechaAlta = Today, .Activo = True,
                                   .Usuario = "admin", .IdSucursal = 1, .IdCobrador = 1}
        c.Categoria.IdCategoria = 1
        c.CategoriaFiscal.IdCategoriaFiscal = 1
        c.TipoDocCliente.TipoDocumento = "DNI"
        c.Localidad.IdLocalidad = 1
        Return c
    End Function

    Friend Function NuevaEmbarcacion(ByVal nombre As String, ByVal titular As Cliente, ByVal cama As Cama) As Embarcacion
        _siguiente += 1
        Dim e As New Embarcacion With {.CodigoEmbarcacion = _siguiente, .NombreEmbarcacion = nombre, .Matricula = "REY-" & _siguiente, .Color = "Blanco", .Anio = 2015,
                                       .Eslora = 6.5D, .Manga = 2.3D, .Activo = True, .Usuario = "admin", .FechaAlta = Today,
                                       .Estado = Embarcacion.Estados.ALTA.ToString, .Situacion = Embarcacion.Situaciones.ALTA.ToString, .IdMonedaImporteAsegurado = 1}
        e.CategoriaEmbarcacion.IdCategoriaEmbarcacion = 1
        e.MarcaEmbarcacion.IdMarcaEmbarcacion = 1
        e.ModeloEmbarcacion.IdModeloEmbarcacion = 1
        e.Cama = cama
        e.Clientes.Add(New EmbarcacionCliente With {.IdCliente = titular.IdCliente, .Cliente = titular, .Tipo = EmbarcacionCliente.TipoCliente.T.ToString, .ResponsableCargos = True, .Activo = True})
        Return e
    End Function

    ''' <summary>A new client (mail address correo), holder with charges of the rack, saved as the client screen saves it.</summary>
    Friend Function NuevoTitular(ByVal nombre As String, ByVal cama As Cama, Optional ByVal correo As String = "") As Cliente
        Dim titular As Cliente = NuevoCliente(nombre)
        titular.CorreoElectronico = correo
        titular.Camas.Add(New CamaCliente With {.IdCama = cama.IdCama, .Tipo = CamaCliente.TipoCliente.TITULAR.ToString, .Cargos = True})
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(titular)
        Return titular
    End Function

    ''' <summary>An invoice of charges (FACTCARGOS, payment form 2) of one 1210 expenses line for the client's boat and rack, as the invoicing of charges posts it.</summary>
    Friend Function NuevaFacturaDeCargos(ByVal cliente As Cliente, ByVal emb As Embarcacion, ByVal cama As Cama) As Brivitia.Entidades.Venta
        Dim linea As New Brivitia.Entidades.VentaProducto With {.Producto = New Brivitia.Entidades.Producto With {.IdProducto = "EXPENSAS", .NombreProducto = "Expensas", .Alicuota = 21D},
                                                               .Cantidad = 1D, .PrecioLista = 1210D}
        Return New Brivitia.CysaBex.Reglas.Ventas().GrabarComprobanteAutomatico(
            1, "FACTCARGOS", cliente, Today, 1, 2, "Expensas del período", 1, cliente.Categoria,
            New List(Of Brivitia.Entidades.VentaProducto) From {linea}, New List(Of Brivitia.Entidades.VentaObservacion),
            Brivitia.Entidades.Entidad.MetodoGrabacion.Automatica, "GenerarFacturasDeCargos", emb, cama)
    End Function

    ''' <summary>The part importe of line 1 (concept idConcepto) of purchase FACTPROV A 1-numero of the supplier, to be passed to a settlement.</summary>
    Friend Function ParteDeCompra(ByVal numero As Long, ByVal idProveedor As Long, ByVal idConcepto As Integer, ByVal importe As Decimal) As ComprasLiquidacion
        Dim parte As New ComprasLiquidacion With {.Sucursal = 1, .TipoComprobante = New Brivitia.Entidades.TipoComprobante With {.IdTipoComprobante = "FACTPROV"}, .Letra = "A",
                                                  .CentroEmisor = 1, .NumeroComprobante = numero, .Orden = 1, .IdConcepto = idConcepto, .ImporteALiquidar = importe}
        parte.Proveedor.IdProveedor = idProveedor
        Return parte
    End Function

End Module

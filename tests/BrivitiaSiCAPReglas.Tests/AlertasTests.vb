Imports Brivitia.Entidades
Imports Brivitia.SiCAP.Reglas

<Collection("sicap")>
Public Class AlertasTests

    <Fact>
    Public Sub PropietariosSobreElLimiteYTarjetasVencidas()
        Dim idCliente = NuevoPropietario("Dueño Deudor")
        ' Inserts one overdue EXPENSA entry of 200000 for the new owner. @p1 fills both the date
        ' and the due date, and the number comes from Siguiente so it does not repeat another
        ' entry's.
        SqlPrueba.Ejecutar("INSERT INTO CuentasCorrientes (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, Fecha, FechaVencimiento, ImporteTotal, IdCliente, Saldo)" &
                           " VALUES (1, 'EXPENSA', 'X', 1, @p0, @p1, @p1, 200000, @p2, 200000)", CLng(Siguiente()), #1/10/2024#, idCliente)
        Dim p = NuevaPersona("Tito Vencido")
        Call New Personas().Insertar(p)
        ' The card's validity ended yesterday, yet the card is still marked active.
        Call New Brivitia.SiCAP.Reglas.PersonasTarjetas().Insertar(New Brivitia.SiCAP.Entidades.PersonasTarjetas With {
            .TipoDocPersona = "DNI", .NroDocPersona = p.NroDocPersona, .IdTarjetaIdentificacion = "V-9", .FechaValidaDesde = Date.Today.AddDays(-10),
            .FechaValidaHasta = Date.Today.AddDays(-1), .Activa = True, .IdUsuarioAlta = "admin", .Observacion = ""})

        ' The holder of the expired card is still inside the plant.
        Dim ie As New Brivitia.SiCAP.Entidades.IngresoEgreso With {.FechaIngreso = Date.Now, .TipoDocPersona = "DNI", .NroDocPersona = p.NroDocPersona,
                                                                   .CaminandoIngreso = True, .AccesoPermitido = True, .LogIngreso = "", .IdUsuario = "admin",
                                                                   .IdAreaComun = "PLANTA", .CantidadPersonas = 1, .Comentarios = "", .Carga = ""}
        ie.PorteriaIngreso.IdPorteria = "PRINCIPAL"
        ie.TipoAcceso.IdTipoAcceso = "CONTRATISTA"
        Call New IngresosEgresos().Insertar(ie)

        ' Alerts are computed for admin at branch 1, the user that BaseSiCAP signs in.
        Dim alertas = New Alertas().GetAlertas("admin", 1)

        ' Single also requires exactly one alert of this type. Its message is expected to quote
        ' the threshold that the 200000 balance exceeds.
        Dim saldo = alertas.Single(Function(a) a.Key = Alerta.Tipos.Propietarios_con_Saldo_en_CtaCte)
        Assert.Contains(" >= 50000", saldo.MensajeDeAlerta)
        Assert.Contains(alertas, Function(a) a.Key = Alerta.Tipos.Asociacion_Tarjetas_Temporales)
    End Sub

End Class

Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas

<Collection("sicap")>
Public Class AccesosTests

    ''' <summary>A vehicle as the vehicle screen fills it (model 1 of make 1, access type PROPIETARIO).</summary>
    Private Shared Function NuevoVehiculo(ByVal patente As String, ByVal idCliente As Long) As Vehiculo
        ' Insurance, RUTA and VTV dates are set a year ahead. The model is read back from row 1,
        ' which BaseSiCAP seeds.
        Dim v As New Vehiculo With {.PatenteVehiculo = patente, .Color = "Rojo", .VencimientoSeguro = Date.Today.AddYears(1), .RUTA = Date.Today.AddYears(1),
                                    .VTV = Date.Today.AddYears(1), .Activo = True}
        v.ModeloVehiculo = New ModelosVehiculos().GetUna(1)
        v.TipoAcceso.IdTipoAcceso = "PROPIETARIO"
        v.Propietario.IdCliente = idCliente
        Return v
    End Function

    ''' <summary>The entry of the vehicle gate's detail screen: gatehouse, area, access type, owner, visitors.</summary>
    Private Shared Function NuevoAcceso(ByVal patente As String, ByVal idCliente As Long) As Acceso
        ' The entry is dated 30 minutes ago in area BARRIO, so it counts as inside that area until
        ' IndicarSalida records the exit.
        Dim a As New Acceso With {.PatenteVehiculo = patente, .FechaIngreso = Date.Now.AddMinutes(-30), .IdAreaComun = "BARRIO", .CantidadPersonas = 2,
                                  .Comentarios = "", .IdCliente = idCliente, .Carga = "", .VencimientoSeguro = Date.Today.AddYears(1)}
        a.PorteriaIngreso.IdPorteria = "PRINCIPAL"
        a.TipoAcceso.IdTipoAcceso = "PROPIETARIO"
        Return a
    End Function

    <Fact>
    Public Sub IngresoDeVehiculoSeRegistraSuSalidaSeMarcaYSeListanLosDeUnArea()
        Dim idCliente = NuevoPropietario("Propietario Acceso")
        ' Siguiente draws from a counter shared by every test in the assembly, so each plate is
        ' unique. Its first call yields 101, which gives AB101CD.
        Dim patente = "AB" & Siguiente() & "CD"
        Call New Vehiculos().Insertar(NuevoVehiculo(patente, idCliente))
        Dim reglas As New Accesos()
        Dim a = NuevoAcceso(patente, idCliente)
        ' Insertar is expected to fill a.NumeroAcceso, which GetUno later uses to read the entry
        ' back.
        reglas.Insertar(a)

        Dim adentro = reglas.GetTodosEnElInterior(New List(Of String) From {"BARRIO"})
        Dim fila = adentro.Rows.Cast(Of DataRow).Single(Function(r) r("PatenteVehiculo").ToString = patente)
        Assert.Equal("Propietario Acceso", fila("NombreCliente"))
        ' A vehicle inside BARRIO must not be listed when only PLANTA is requested.
        Assert.Empty(reglas.GetTodosEnElInterior(New List(Of String) From {"PLANTA"}).Rows.Cast(Of DataRow).Where(Function(r) r("PatenteVehiculo").ToString = patente))
        ' Recording the entry is expected to update the vehicle's last-entry date as well; only
        ' the day is compared.
        Assert.Equal(a.FechaIngreso.Date, New Vehiculos().GetUno(patente).FechaUltimoIngreso.Date)

        Dim leido = reglas.GetUno(a.NumeroAcceso)
        Assert.Equal("PRINCIPAL", leido.PorteriaIngreso.IdPorteria)
        leido.FechaEgreso = Date.Now
        leido.IdPorteriaEgreso = "PRINCIPAL"
        reglas.IndicarSalida(leido)

        ' After the exit, the vehicle should drop out of the inside list, appear among today's
        ' exits for BARRIO, and carry today as its last exit.
        Assert.DoesNotContain(reglas.GetTodosEnElInterior(New List(Of String) From {"BARRIO"}).Rows.Cast(Of DataRow), Function(r) r("PatenteVehiculo").ToString = patente)
        Assert.Contains(reglas.GetEgresosPorDiaYArea(Date.Today, New List(Of String) From {"BARRIO"}).Rows.Cast(Of DataRow), Function(r) r("PatenteVehiculo").ToString = patente)
        Assert.Equal(Date.Today, New Vehiculos().GetUno(patente).FechaUltimoEgreso.Date)
    End Sub

    <Fact>
    Public Sub LosRegistrosDeUnaPatentePasanAUnaNueva()
        Dim idCliente = NuevoPropietario("Propietario Patente")
        Dim origen = "OR" & Siguiente()
        Dim destino = "DE" & Siguiente()
        Call New Vehiculos().Insertar(NuevoVehiculo(origen, idCliente))
        Dim a = NuevoAcceso(origen, idCliente)
        Call New Accesos().Insertar(a)

        ' CambiarCodigo renames the plate. The test expects existing access rows to follow the new
        ' plate and no vehicle row to remain under the old one.
        Call New Vehiculos().CambiarCodigo(origen, destino)

        Assert.Equal(destino, New Accesos().GetUno(a.NumeroAcceso).PatenteVehiculo)
        Assert.Equal("Rojo", New Vehiculos().GetUno(destino).Color)
        ' Get1 returns a DataTable, and the old plate is expected to give zero rows.
        Assert.Equal(0, New Vehiculos().Get1(origen).Rows.Count)
    End Sub

    <Fact>
    Public Sub AccesoInexistenteLanzaYElUltimoDeUnaPatenteSinAccesosEsVacio()
        ' A missing access number is expected to throw, whereas a plate with no accesses yields an
        ' Acceso whose NumeroAcceso is 0.
        Assert.ThrowsAny(Of Exception)(Sub() Call New Accesos().GetUno(-5))
        Assert.Equal(0L, New Accesos().GetUltimoAccesoVehiculo("NOEXISTE").NumeroAcceso)
    End Sub

End Class

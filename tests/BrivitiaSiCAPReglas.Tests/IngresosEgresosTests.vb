Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas

<Collection("sicap")>
Public Class IngresosEgresosTests

    ''' <summary>The plant gate's entry of a person on foot, allowed or refused with its log line.</summary>
    Private Shared Function NuevoIngreso(ByVal p As Persona, ByVal permitido As Boolean, ByVal log As String) As IngresoEgreso
        ' The entry is dated an hour ago, on foot, at the plant through PRINCIPAL. permitido and
        ' log record whether the gate let the person in and the text that explains it.
        Dim ie As New IngresoEgreso With {.FechaIngreso = Date.Now.AddHours(-1), .TipoDocPersona = "DNI", .NroDocPersona = p.NroDocPersona,
                                          .CaminandoIngreso = True, .Comentarios = "", .AccesoPermitido = permitido, .LogIngreso = log,
                                          .IdUsuario = "admin", .IdAreaComun = "PLANTA", .CantidadPersonas = 1, .Carga = ""}
        ie.PorteriaIngreso.IdPorteria = "PRINCIPAL"
        ie.TipoAcceso.IdTipoAcceso = "CONTRATISTA"
        Return ie
    End Function

    <Fact>
    Public Sub IngresoYEgresoDeUnaPersonaALaPlanta()
        Dim p = NuevaPersona("Pedro Planta")
        Call New Personas().Insertar(p)
        Dim reglas As New IngresosEgresos()
        Dim ie = NuevoIngreso(p, True, "")
        ' Insertar is expected to fill NumeroIngresoEgreso, which is used next to read the record
        ' back together with the person's name.
        reglas.Insertar(ie)

        Assert.Contains(reglas.GetTodosEnElInterior(New List(Of String) From {"PLANTA"}, True).Rows.Cast(Of DataRow),
                        Function(r) CLng(r("NroDocPersona")) = p.NroDocPersona)
        Dim leido = reglas.GetUno(ie.NumeroIngresoEgreso)
        Assert.Equal("Pedro Planta", leido.NombrePersona)
        leido.FechaEgreso = Date.Now
        leido.CaminandoEgreso = True
        ' Once the exit is recorded on the record read back, the person should no longer be listed
        ' inside PLANTA.
        reglas.IndicarSalida(leido)
        Assert.DoesNotContain(reglas.GetTodosEnElInterior(New List(Of String) From {"PLANTA"}, True).Rows.Cast(Of DataRow),
                              Function(r) CLng(r("NroDocPersona")) = p.NroDocPersona)
    End Sub

    <Fact>
    Public Sub SalidaDeUnVehiculoDeLaPlantaGuardaLaHoraDeSalida()
        Dim p = NuevaPersona("Vera Camion")
        Call New Personas().Insertar(p)
        Dim patente = "PL" & Siguiente() & "AA"
        Dim v As New Vehiculo With {.PatenteVehiculo = patente, .Color = "Azul", .VencimientoSeguro = Date.Today.AddYears(1), .RUTA = Date.Today.AddYears(1),
                                    .VTV = Date.Today.AddYears(1), .Activo = True}
        v.ModeloVehiculo = New ModelosVehiculos().GetUna(1)
        v.TipoAcceso.IdTipoAcceso = "CONTRATISTA"
        Call New Vehiculos().Insertar(v)
        Dim reglas As New IngresosEgresos()
        Dim ie = NuevoIngreso(p, True, "")
        ' A fixed time and CaminandoIngreso False make this a vehicle entry, and the fixed times
        ' allow an exact comparison after the exit.
        ie.FechaIngreso = #3/4/2030 8:00:00 AM#
        ie.CaminandoIngreso = False
        ie.PatenteVehiculoIngreso = patente
        reglas.Insertar(ie)

        Dim leido = reglas.GetUno(ie.NumeroIngresoEgreso)
        leido.FechaEgreso = #3/4/2030 5:00:00 PM#
        leido.PatenteVehiculoEgreso = patente
        reglas.IndicarSalida(leido)
        ' The exact exit time, not only its day, is expected in the vehicle's last-exit field.
        Assert.Equal(#3/4/2030 5:00:00 PM#, New Vehiculos().GetUno(patente).FechaUltimoEgreso)
    End Sub

    <Fact>
    Public Sub InduccionVencidaDejaElIngresoRechazadoEntreLosNoAutorizados()
        ' The induction date is yesterday, so it has already expired.
        Dim p = NuevaPersona("Rita Vencida", Date.Today.AddDays(-1))
        Call New Personas().Insertar(p)
        Dim persona = New Personas().GetUno("DNI", p.NroDocPersona)
        Dim tipo = New TiposAccesos().GetUno(persona.IdTipoAcceso)
        ' Guards the premise: the stored person's access type must control induction expiry, and
        ' the date must be past. Otherwise the refusal below would prove nothing.
        Assert.True(tipo.ControlaVtoInduccSeg AndAlso persona.FechaVtoInduccSeguridad < Date.Today)

        ' The refusal is recorded as an entry with AccesoPermitido False and its reason in the
        ' log.
        Call New IngresosEgresos().Insertar(NuevoIngreso(p, False, "Inducción de seguridad vencida"))

        ' The window runs from yesterday to tomorrow and is narrowed to this person's document, so
        ' Single expects this refusal alone.
        Dim rechazados = New IngresosEgresos().GetIngresoNoAutorizados(Date.Today.AddDays(-1), Date.Today.AddDays(1), "DNI", p.NroDocPersona, "", 0)
        Assert.Equal("Inducción de seguridad vencida", rechazados.Rows.Cast(Of DataRow).Single()("LogIngreso").ToString)
    End Sub

End Class

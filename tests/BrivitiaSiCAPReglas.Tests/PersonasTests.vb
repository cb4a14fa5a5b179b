Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas

''' <summary>
''' Tests in the "sicap" collection run one after another, never in parallel with other classes of
''' that collection in this assembly.
''' </summary>
<Collection("sicap")>
Public Class PersonasTests

    <Fact>
    Public Sub PersonaConTipoDeAccesoYProveedorSeGrabaYSeEncuentra()
        Dim p = NuevaPersona("Juan Contratista")
        Dim reglas As New Personas()
        reglas.Insertar(p)

        ' The person is read back by document type and number. The assertions expect the person
        ' built by NuevaPersona to carry access type CONTRATISTA and provider 1, which comes back
        ' nested with its name.
        Dim leida = reglas.GetUno("DNI", p.NroDocPersona)
        Assert.Equal("Juan Contratista", leida.NombrePersona)
        Assert.Equal("CONTRATISTA", leida.IdTipoAcceso)
        Assert.Equal(1L, leida.Proveedor.IdProveedor)
        Assert.Equal("Proveedor Uno", leida.Proveedor.NombreProveedor)
        ' The search takes a column name and a partial value: "Contratista" matches the name "Juan
        ' Contratista".
        Dim hallada = reglas.Buscar(New Buscar With {.Columna = "NombrePersona", .Valor = "Contratista"})
        ' Contains rather than a row count, because other persons in the database may match the
        ' same text.
        Assert.Contains(hallada.Rows.Cast(Of DataRow), Function(r) CLng(r("NroDocPersona")) = p.NroDocPersona)
    End Sub

    <Fact>
    Public Sub PersonaInexistenteLanzaYGetUnoSinGuionDevuelveVacia()
        Dim reglas As New Personas()
        ' Assumes no person has DNI 1. GetUno throws for a missing person, while _GetUno returns
        ' an empty entity whose NroDocPersona is 0.
        Assert.ThrowsAny(Of Exception)(Sub() reglas.GetUno("DNI", 1L))
        Assert.Equal(0L, reglas._GetUno("DNI", 1L).NroDocPersona)
    End Sub

    <Fact>
    Public Sub TarjetaTemporalAsignadaAUnaPersona()
        Dim p = NuevaPersona("Ana Temporaria")
        ' The person is inserted first, so the card row has a holder.
        Call New Personas().Insertar(p)
        Dim reglas As New PersonasTarjetas()
        ' The card is valid from today through seven days ahead and starts active.
        Dim t As New Brivitia.SiCAP.Entidades.PersonasTarjetas With {.TipoDocPersona = "DNI", .NroDocPersona = p.NroDocPersona, .IdTarjetaIdentificacion = "T-01",
                                                                    .FechaValidaDesde = Date.Today, .FechaValidaHasta = Date.Today.AddDays(7), .Activa = True,
                                                                    .IdUsuarioAlta = "admin", .Observacion = ""}
        reglas.Insertar(t)

        Assert.Equal("T-01", reglas.GetTodos("DNI", p.NroDocPersona, True).Single().IdTarjetaIdentificacion)
        ' The card is in use: another person can't take it, while its holder can.
        Assert.True(reglas.GetTarjetaActiva("DNI", p.NroDocPersona + 1, "T-01"))
        Assert.False(reglas.GetTarjetaActiva("DNI", p.NroDocPersona, "T-01"))
        ' After inactivation the card is free for anyone, and it drops out of the holder's active
        ' list.
        reglas.InactivaTarjeta(t)
        Assert.False(reglas.GetTarjetaActiva("DNI", p.NroDocPersona + 1, "T-01"))
        Assert.Empty(reglas.GetTodos("DNI", p.NroDocPersona, True))
    End Sub

    <Fact>
    Public Sub PersonaSeEncuentraPorParteDelNumeroSinTipoDeDocumento()
        Dim p = NuevaPersona("Luis Parcial")
        Dim reglas As New Personas()
        reglas.Insertar(p)

        ' As the person searcher of the access screens asks when no document type is picked: an empty type and part of the number.
        Dim halladas = reglas.GetFiltradoPorTipoYNroDocumento("", p.NroDocPersona - 20000000, True)
        ' A partial number can match other persons too, so only inclusion is checked.
        Assert.Contains(halladas.Rows.Cast(Of DataRow), Function(r) CLng(r("NroDocPersona")) = p.NroDocPersona)
    End Sub

End Class

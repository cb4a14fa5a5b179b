Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas

<Collection("siclub")>
Public Class TarifasTests

    Public Sub New(ByVal bd As BaseSiClub)
    End Sub

    <Fact>
    Public Sub UnaTarifaDeCanchaConCentavosSeGrabaYSeActualizaConLaConfiguracionRegionalDeLosUsuarios()
        ' The amounts carry cents, so a decimal separator lost or misread on the way to the
        ' database would change the stored value.
        Dim tarifa As New Tarifa With {.idtarifa = 701, .horaDesde = "8:00", .horaHasta = "10:00", .idCancha = 1, .monto = 1500.5D, .MontoVisitante = 2000.25D}
        ' The users' locale, Spanish (Argentina), writes amounts with a decimal comma.
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        ' The culture changes on this thread only and is put back in Finally, so a failed
        ' assertion can't leave es-AR for later tests.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-AR")
        Try
            Call New Tarifas().Insertar(tarifa)
            ' The row's two values are compared in order, monto then MontoVisitante, each
            ' converted with CDec.
            Assert.Equal({1500.5D, 2000.25D}, BaseSiClub.Consultar("SELECT monto, MontoVisitante FROM tarifaCancha WHERE idTarifa = 701").Rows(0).ItemArray.Select(Function(v) CDec(v)))
            tarifa.monto = 1600.75D
            tarifa.MontoVisitante = 2100.5D
            ' The update runs under the same culture, with new cents in both amounts.
            Call New Tarifas().Actualizar(tarifa)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
        ' The row is read after the culture is restored, so only the stored values decide the
        ' result.
        Assert.Equal({1600.75D, 2100.5D}, BaseSiClub.Consultar("SELECT monto, MontoVisitante FROM tarifaCancha WHERE idTarifa = 701").Rows(0).ItemArray.Select(Function(v) CDec(v)))
    End Sub

    <Fact>
    Public Sub UnaTarifaDeGolfConCentavosSeGrabaConLaConfiguracionRegionalDeLosUsuarios()
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-AR")
        Try
            ' The same check applies to golf fees: MontoSugerido 1250.5 must be stored with its
            ' half.
            Call New TarifasGolf().Insertar(New TarifaGolf With {.IdTarifaGolf = 702, .NombreTarifaGolf = "Menores", .MontoSugerido = 1250.5D, .AñosDesde = 0, .AñosHasta = 17})
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
        Assert.Equal(1250.5D, CDec(BaseSiClub.Consultar("SELECT MontoSugerido FROM TarifasGolf WHERE IdTarifaGolf = 702").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub UnaTarifaDeGolfSeEncuentraPorSuNombre()
        BaseSiClub.Ejecutar("INSERT INTO TarifasGolf (IdTarifaGolf, NombreTarifaGolf, MontoSugerido, AñosDesde, AñosHasta) VALUES (703, 'Estudiantes', 900, 18, 25)")
        ' "Estudian" is only the start of the name, so Buscar matches part of the column, and
        ' Single needs fee 703 to be the only match.
        Dim encontradas As DataTable = New TarifasGolf().Buscar(New Brivitia.Entidades.Buscar With {.Columna = "NombreTarifaGolf", .Valor = "Estudian"})
        Assert.Equal(703, CInt(encontradas.Rows.Cast(Of DataRow)().Single()("IdTarifaGolf")))
    End Sub

End Class

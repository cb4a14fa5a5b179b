Imports System.Data.Common
Imports Brivitia.Datos
Imports Brivitia.SiCAP.SqlServer

''' <summary>
''' Brivitia.SiCAP.SqlServer's SQL builders on one real DataAccess, run through the SQL Server stand-in.
''' </summary>
<Collection("sicap")>
Public Class SqlServerSiCAPTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own DataAccess. Every
    ''' builder a test creates shares it, along with its connection and transaction.
    ''' </summary>
    Private ReadOnly da As New DataAccess()

    ''' <summary>Fixture rows for tables that Brivitia.SiCAP.SqlServer reads but does not write.</summary>
    Private Sub Insertar(sql As String, ParamArray valores() As Object)
        ' Values bind by position: the i-th value becomes @p<i>, so the SQL must name @p0, @p1...
        ' in the order of the array.
        da.Command.CommandText = sql
        For i As Integer = 0 To valores.Length - 1
            Dim p As DbParameter = da.Command.CreateParameter()
            p.ParameterName = "@p" & i
            p.Value = valores(i)
            da.Command.Parameters.Add(p)
        Next
        ' Insertar opens and closes the connection itself, so tests call it before their own
        ' OpenConection.
        da.OpenConection()
        Try
            da.ExecuteNonQuery(da.Command)
        Finally
            da.CloseConection()
        End Try
    End Sub

    <Fact>
    Public Sub Adicionales_InsertaActualizaFiltraYBorra()
        Dim sql As New Adicionales(da)
        ' One open connection serves every builder call in the test and is closed at the end.
        da.OpenConection()
        sql.Adicionales_I(1, "Seguridad", 150.5D, True, False, 3, True, 0)
        Dim fila As DataRow = sql.Adicionales_G1(1).Rows(0)
        Assert.True(CBool(fila("Activo")))
        Assert.False(CBool(fila("ImprimeVoucher")))
        Assert.Equal(150.5D, CDec(fila("Monto")))
        ' Right after the insert, the new row is listed by AdicionalesModificaImporte.
        Assert.Contains(sql.AdicionalesModificaImporte().Rows.Cast(Of DataRow)(), Function(r) CInt(r("IdAdicional")) = 1)

        sql.Adicionales_U(1, "Seguridad 24h", 200D, False, True, 3, False, 0, 0)
        fila = sql.Adicionales_G1(1).Rows(0)
        Assert.Equal("Seguridad 24h", fila("NombreAdicional"))
        Assert.False(CBool(fila("Activo")))
        Assert.True(CBool(fila("ImprimeVoucher")))
        ' The update changes several flags, and with them the row drops out of
        ' AdicionalesModificaImporte.
        Assert.DoesNotContain(sql.AdicionalesModificaImporte().Rows.Cast(Of DataRow)(), Function(r) CInt(r("IdAdicional")) = 1)

        sql.Adicionales_D(1)
        ' Deleting leaves G1 with an empty table rather than making it throw.
        Assert.Equal(0, sql.Adicionales_G1(1).Rows.Count)
        da.CloseConection()
    End Sub

    <Fact>
    Public Sub Canchas_IdNuevoPorMaximoYRangoConcatenado()
        Dim sql As New Canchas(da)
        da.OpenConection()
        Dim maximo As Object = sql.Cancha_GetIdMaximo().Rows(0)("maximo")
        ' MAX over an empty table gives DBNull, so the first id is 1. Otherwise it is one above
        ' the maximum, for example 5 gives courts 6 and 7.
        Dim id As Integer = If(IsDBNull(maximo), 0, CInt(maximo)) + 1
        ' Both courts are inserted with type 1, so that type row is written first.
        Call New TiposCancha(da).TiposCancha_I(1, "Paddle")
        sql.Cancha_I(id, "Cancha 1", 4, True, 1, "08:00", "22:30")
        sql.Cancha_I(id + 1, "Cancha 2", 4, False, 1, "09:00", "20:00")

        Assert.Equal(id + 1, CInt(sql.Cancha_GetIdMaximo().Rows(0)("maximo")))
        ' Only the hours of "08:00" and "22:30" are kept and joined with "/"; the 30 minutes are
        ' dropped.
        Assert.Equal("08/22", sql.GetRangoHorario(id))
        ' Cancha_GA(True) lists the court inserted with True in its fourth argument and leaves out
        ' the one inserted with False.
        Dim habilitadas = sql.Cancha_GA(True).Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("idCancha"))).ToList()
        Assert.Contains(id, habilitadas)
        Assert.DoesNotContain(id + 1, habilitadas)
        da.CloseConection()
    End Sub

    <Fact>
    Public Sub DocumentosEmpresas_VigentesElDiaPorConvert120()
        Insertar("INSERT INTO Proveedores (IdProveedor, NombreProveedor) VALUES (@p0, @p1)", 7, "Limpiezas SA")
        Dim hoy As Date = Date.Today
        da.OpenConection()
        ' The type, person, document and link are written in one transaction and committed
        ' together before the queries run.
        da.BeginTransaction()
        Call New TiposDocumentosControl(da).TiposDocumentosControl_I(3, "Seguro", "E")
        ' The person's last argument is supplier 7, the same supplier the document belongs to.
        Call New Personas(da).Personas_I("DNI", 30111222, "Perez Juan", "", 1, "", "", "", New Date(1980, 5, 1), hoy, Nothing, True, "PROV", "", 0, "A1", Nothing, 7)
        Dim documentos As New DocumentosEmpresas(da)
        ' The document runs from today at 10:00 to five days later at 18:00.
        documentos.DocumentosEmpresas_I(1, "3", 7, hoy, hoy.AddHours(10), hoy.AddDays(5).AddHours(18), "Póliza", "admin")
        Call New DocumentosEmpresasPersonas(da).DocumentosEmpresasPersonas_I(1, "DNI", 30111222)
        da.CommitTransaction()

        ' The document starts at 10:00 today: the day comparison counts today.
        Assert.Equal(1, documentos.DocumentosEmpresas_GDocumentosEmpresasPersonas("DNI", 30111222, hoy).Rows.Count)
        ' Midnight on the last day is still counted, although the document ends at 18:00 that day.
        Assert.Equal(1, documentos.DocumentosEmpresas_GDocumentosEmpresasPersonas("DNI", 30111222, hoy.AddDays(5)).Rows.Count)
        ' The day before the start and the day after the end both return no rows.
        Assert.Equal(0, documentos.DocumentosEmpresas_GDocumentosEmpresasPersonas("DNI", 30111222, hoy.AddDays(-1)).Rows.Count)
        Assert.Equal(0, documentos.DocumentosEmpresas_GDocumentosEmpresasPersonas("DNI", 30111222, hoy.AddDays(6)).Rows.Count)
        Dim fila As DataRow = documentos.DocumentosEmpresas_G1(1).Rows(0)
        Assert.Equal("Limpiezas SA", fila("NombreProveedor"))
        ' FechaDesde keeps its time of day.
        Assert.Equal(hoy.AddHours(10), CDate(fila("FechaDesde")))
        da.CloseConection()
    End Sub

    <Fact>
    Public Sub IngresosEgresos_UltimoIngresoYHorasDeVisita()
        Dim sql As New IngresosEgresos(da)
        Dim entrada As New Date(2024, 3, 4, 8, 0, 0)
        da.OpenConection()
        ' The entry is at 08:00 on 4 March and the exit at 10:30 the next day, so the stay is 26.5
        ' hours.
        sql.IngresosEgresos_I(1, entrada, "DNI", 20333444, True, "", "", 0, entrada.AddDays(1).AddHours(2.5), True, "", "", True, "", "admin", "1", "A1", 1, "1", "PROV", "", 0, "", 0, "", 0, 0D, 0)
        ' A later entry for the same person, two days on, with no exit.
        sql.IngresosEgresos_I(2, entrada.AddDays(2), "DNI", 20333444, True, "", "", 0, Nothing, True, "", "", True, "", "admin", "1", "A1", 1, "1", "PROV", "", 0, "", 0, "", 0, 0D, 0)

        ' The last entry is number 2, the later one, not the first one inserted.
        Assert.Equal(2L, CLng(sql.GetUltimoIngresosPorPersona("DNI", 20333444).Rows(0)("NumeroIngresoEgreso")))
        Dim horas As DataTable = sql.GetHorasIngresosEgresos(entrada.Date, entrada.AddDays(3), "", 0, "", 0, "")
        ' Exactly one row comes back for the document, and its Tiempo is the 26.5 hours of the
        ' closed stay. The open entry adds nothing to it.
        Assert.Equal(26.5, CDbl(horas.Rows.Cast(Of DataRow)().Single(Function(r) CLng(r("NroDocPersona")) = 20333444)("Tiempo")))
        da.CloseConection()
    End Sub

    <Fact>
    Public Sub ExpensasAdicionales_VoucherConFechasCalculadas()
        da.OpenConection()
        Call New Adicionales(da).Adicionales_I(5, "Pileta", 90D, True, True, 2, False, 0)
        Call New Expensas(da).Expensas_I(10, 202403, 1, 1D, 1000D, 1, "Gomez", New Date(2024, 3, 10), 1090D, New Date(2024, 3, 20), 1100D, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 0D, 0D)
        Call New ExpensasAdicionales(da).ExpensasAdicionales_I(10, 5, "Pileta", 90D, 0, 0)

        ' The voucher dates come from the period 202403, not from the dates passed to Expensas_I:
        ' issue on 1 March, due on 1 May.
        Dim fila As DataRow = New ExpensasAdicionales(da).GetAdicionalesVoucher(202403, 1).Rows(0)
        Assert.Equal(New Date(2024, 3, 1), CDate(fila("FechaEmision")))
        Assert.Equal(New Date(2024, 5, 1), CDate(fila("FechaVencimiento")))
        da.CloseConection()
    End Sub

    ''' <summary>Runs escribir under Spanish (Argentina), whose decimal separator is a comma, as the programs run.</summary>
    Private Sub EnCulturaConComa(ByVal escribir As Action)
        ' The thread's culture is saved and restored in Finally, so a failing write can't leave
        ' es-AR on the thread for later code.
        Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-AR")
        ' The connection stays open only around the writes. The assertions run afterwards through
        ' Valor, under the original culture.
        da.OpenConection()
        Try
            escribir()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
            da.CloseConection()
        End Try
    End Sub

    Private Function Valor(ByVal sql As String) As Decimal
        da.OpenConection()
        Try
            ' Reads the first column of the first row and opens its own connection. A query with
            ' no rows makes Rows(0) throw.
            Return CDec(da.GetDataTable(sql).Rows(0)(0))
        Finally
            da.CloseConection()
        End Try
    End Function

    <Fact>
    Public Sub Liquidacion_ImportesConCentavosBajoCulturaConComa()
        EnCulturaConComa(Sub()
                             ' Every amount has a fraction, so under es-AR each converts to text
                             ' with a comma (2345.67D gives "2345,67"). The read-back checks that
                             ' each was still stored with its fraction.
                             Call New Liquidaciones(da).Liquidaciones_I(202405, 2345.67D, New Date(2024, 5, 31))
                             Call New LiquidacionesDetalle(da).LiquidacionesDetalle_I(202405, 1, 2, 7, 1200.5D, "Limpieza", "Servicios", "Limpiezas SA", True)
                             Call New Expensas(da).Expensas_I(30, 202405, 3, 0.125D, 293.21D, 1, "Gomez", New Date(2024, 6, 10), 293.21D, New Date(2024, 6, 20), 307.87D,
                                                              New Date(2024, 6, 30), 322.53D, Nothing, Nothing, Nothing, Nothing, 10.5D, 0.75D)
                             Call New ExpensasAdicionales(da).ExpensasAdicionales_I(30, 5, "Pileta", 90.25D, 0, 0)
                         End Sub)

        Assert.Equal(2345.67D, Valor("SELECT TotalLiquidacion FROM Liquidaciones WHERE PeriodoLiquidacion = 202405"))
        Assert.Equal(1200.5D, Valor("SELECT ImporteConcepto FROM LiquidacionesDetalle WHERE PeriodoLiquidacion = 202405"))
        ' A coefficient with three decimals, 0.125, must keep all of them.
        Assert.Equal(0.125D, Valor("SELECT CoefParticipacion FROM Expensas WHERE IdExpensa = 30"))
        Assert.Equal(322.53D, Valor("SELECT ImporteTercerVto FROM Expensas WHERE IdExpensa = 30"))
        ' The last argument of Expensas_I, 0.75, is read back as SaldoConvenio.
        Assert.Equal(0.75D, Valor("SELECT SaldoConvenio FROM Expensas WHERE IdExpensa = 30"))
        Assert.Equal(90.25D, Valor("SELECT ImporteAdicional FROM ExpensasAdicionales WHERE IdExpensa = 30"))
    End Sub

    <Fact>
    Public Sub Maestros_ImportesConCentavosBajoCulturaConComa()
        EnCulturaConComa(Sub()
                             Dim adicionales As New Adicionales(da)
                             ' Each builder inserts and then updates, and the assertions expect
                             ' the value of the last write.
                             adicionales.Adicionales_I(40, "Vigilancia", 150.5D, True, False, 0, False, 0)
                             adicionales.Adicionales_U(40, "Vigilancia", 175.25D, True, False, 0, False, 0, 0)
                             Dim inmuebles As New Inmuebles(da)
                             inmuebles.Inmuebles_I(40, "Lote 40", 600.5D, 0.0125D, "LOTE", "NORTE", True, "")
                             inmuebles.Inmuebles_U(40, "Lote 40", 650.75D, 0.0135D, "LOTE", "NORTE", True, "")
                             ' CoefParticipacion_U runs after Inmuebles_U, so 0.0145 replaces the
                             ' 0.0135 just written.
                             inmuebles.CoefParticipacion_U(40, 0.0145D)
                             Dim inmueblesAdicionales As New InmueblesAdicionales(da)
                             inmueblesAdicionales.InmueblesAdicionales_I(40, 40, 10.5D)
                             inmueblesAdicionales.InmueblesAdicionales_U(40, 40, 11.5D)
                             ' Updating by additional 40 overwrites the 11.5 that
                             ' InmueblesAdicionales_U wrote for property 40.
                             inmueblesAdicionales.InmueblesAdicionales_UPorAdicional(40, 12.5D)
                             Dim tarifas As New Tarifas(da)
                             tarifas.Tarifa_I(40, "08:00", "09:00", 1, 1500.5D, 2000.5D)
                             tarifas.Tarifa_U(40, "08:00", "09:00", 1, 1600.25D, 2100.25D)
                             Dim infracciones As New Infracciones(da)
                             infracciones.Infracciones_I(40, "Ruidos molestos", 1, 2500.5D, True)
                             infracciones.Infracciones_U(40, "Ruidos molestos", 1, 2600.75D, True)
                             Dim servicios As New ServiciosEmbarcaciones(da)
                             servicios.ServiciosEmbarcaciones_I(40, "Botada", 1, 300.5D, True)
                             servicios.ServiciosEmbarcaciones_U(40, "Botada", 1, 310.25D, True)
                             Call New MovimientosInfracciones(da).MovimientosInfracciones_I(40, New Date(2024, 5, 2), 1, 3901.13D, Nothing, 0, "", "", "")
                             ' Quantity 1.5 times price 2600.75 is 3901.125, passed rounded as
                             ' 3901.13, the same total as the movement.
                             Call New MovimientosInfraccionesDetalles(da).MovimientosInfraccionDetalle_I(40, 40, 1.5D, 2600.75D, 3901.13D)
                             ' The amount with cents here, 1250.5, is read back as Kilos.
                             Call New IngresosEgresos(da).IngresosEgresos_I(40, New Date(2024, 5, 2, 9, 0, 0), "DNI", 20555666, False, "AB123CD", "", 0, Nothing, False, "", "", True, "",
                                                                            "admin", "PRINCIPAL", "PLANTA", 1, "", "CONTRATISTA", "Arena", 0, "", 0, "", 0, 1250.5D, 0)
                         End Sub)

        ' The additional's amount is stored in AdicionalesLiquidacion.
        Assert.Equal(175.25D, Valor("SELECT Monto FROM AdicionalesLiquidacion WHERE IdAdicional = 40"))
        Assert.Equal(650.75D, Valor("SELECT Superficie FROM Inmuebles WHERE IdInmueble = 40"))
        Assert.Equal(0.0145D, Valor("SELECT CoefParticipacion FROM Inmuebles WHERE IdInmueble = 40"))
        Assert.Equal(12.5D, Valor("SELECT Monto FROM InmueblesAdicionales WHERE IdInmueble = 40"))
        ' The tariff's last amount, 2100.25 after the update, is stored as MontoVisitante in
        ' tarifaCancha.
        Assert.Equal(2100.25D, Valor("SELECT MontoVisitante FROM tarifaCancha WHERE idTarifa = 40"))
        Assert.Equal(2600.75D, Valor("SELECT Precio FROM Infracciones WHERE IdInfraccion = 40"))
        Assert.Equal(310.25D, Valor("SELECT Precio FROM ServiciosEmbarcaciones WHERE IdServicioEmbarcacion = 40"))
        Assert.Equal(3901.13D, Valor("SELECT ImporteTotal FROM MovimientosInfracciones WHERE IdMovimientoInfraccion = 40"))
        Assert.Equal(1.5D, Valor("SELECT Cantidad FROM MovimientosInfraccionesDetalles WHERE IdMovimientoInfraccion = 40"))
        Assert.Equal(1250.5D, Valor("SELECT Kilos FROM IngresosEgresos WHERE NumeroIngresoEgreso = 40"))
    End Sub

    <Fact>
    Public Sub IngresosEgresos_PorteriaDeSalidaYUltimoMinutoDelDia()
        Insertar("INSERT INTO Porterias (IdPorteria, NombrePorteria) VALUES (@p0, @p1)", "NORTE", "Norte")
        Dim sql As New IngresosEgresos(da)
        Dim dia As New Date(2024, 4, 8)
        da.OpenConection()
        ' The entry is at 23:59:30 through gate PRINCIPAL and the exit is after midnight through
        ' NORTE.
        sql.IngresosEgresos_I(41, dia.AddHours(23).AddMinutes(59).AddSeconds(30), "DNI", 20444555, True, "", "", 0, dia.AddDays(1).AddHours(1), True, "", "", True, "",
                              "admin", "PRINCIPAL", "PLANTA", 1, "NORTE", "CONTRATISTA", "", 0, "", 0, "", 0, 0D, 0)

        ' Both range bounds are midnight of the same day, yet the 23:59:30 entry is found: the
        ' upper bound covers that whole day.
        Dim fila As DataRow = sql.GetIngresosEgresos(dia, dia, "DNI", 20444555, "", 0, False, False, "", "", True).Rows.Cast(Of DataRow)().Single()
        ' This test inserts no row for PRINCIPAL, so its name comes from data already in the
        ' database.
        Assert.Equal("Principal", fila("NombrePorteriaIngreso"))
        Assert.Equal("Norte", fila("NombrePorteriaEgreso"))
        da.CloseConection()
    End Sub

    <Fact>
    Public Sub Turnos_DuplicarSemanaConservaElSocio()
        Dim sql As New Turnos(da)
        Dim lunes As New Date(2024, 7, 1)
        da.OpenConection()
        sql.GrabarTurno(9, lunes, "10:00", False, 44, "", "")
        ' The week starting that Monday is copied for court 9 to the following week.
        sql.duplicarSemana(lunes, lunes, 9)

        ' Exactly one copy is expected on the next Monday, with the same client and still not
        ' fixed.
        Dim copia As DataRow = sql.RecuperarTurnos(lunes.AddDays(7), 9).Rows.Cast(Of DataRow)().Single()
        Assert.Equal(44L, CLng(copia("idCliente")))
        Assert.False(CBool(copia("TurnoFijo")))
        da.CloseConection()
    End Sub

    <Fact>
    Public Sub Turnos_QuitarUnTurnoFijoDejaElDeOtroDiaALaMismaHora()
        Dim sql As New Turnos(da)
        Dim martes As New Date(2024, 7, 2)
        da.OpenConection()
        ' A fixed booking writes a row for each week. The two visitors book Tuesday and Thursday
        ' at the same hour.
        sql.GrabarTurno(8, martes, "19:00", True, 0, "DNI", "22333444")
        sql.GrabarTurno(8, martes.AddDays(2), "19:00", True, 0, "DNI", "23444555")
        ' Removes the Tuesday fixed booking from two weeks on.
        sql.QuitarTruno(8, martes.AddDays(14), "19:00", True)

        ' The Thursday series keeps all 53 weekly rows.
        Assert.Equal(53, sql.GetDataTable("SELECT * FROM TurnoCancha WHERE idCancha = 8 AND NroDocVisitante = 23444555").Rows.Count)
        ' The Tuesday series keeps only 2 July and 9 July, the weeks before the removal date.
        Assert.Equal(2, sql.GetDataTable("SELECT * FROM TurnoCancha WHERE idCancha = 8 AND NroDocVisitante = 22333444").Rows.Count)
        da.CloseConection()
    End Sub

    <Fact>
    Public Sub Buscar_PorNombresDeTablasUnidas()
        Insertar("INSERT INTO Clientes (IdCliente, NombreCliente) VALUES (@p0, @p1)", 45, "Suarez Marta")
        da.OpenConection()
        Call New Personas(da).Personas_I("DNI", 30222333, "Lopez Ana", "", 1, "", "", "", New Date(1985, 2, 1), New Date(2024, 1, 2), "", True, "EMPLEADO", "", 0, "PLANTA", Nothing, 0)
        Call New MarcasVehiculos(da).MarcasVehiculos_I(45, "Fiat")
        Call New ModelosVehiculos(da).ModelosVehiculos_I(45, "Cronos", 45)
        Call New Vehiculos(da).Vehiculos_I("AA045BB", 45, 45, "Gris", New Date(2025, 1, 1), "EMPLEADO", 0, "", 0, False, Nothing, Nothing, True, "DNI", 30222333)
        Call New InmueblesPropietarios(da).InmueblesPropietarios_I(45, 45, True)
        Call New TiposAccesosImagenes(da).TipoAccesosImagenes_I(New Brivitia.SiCAP.Entidades.TipoAccesoImagen With {.IdTipoAccesoImagen = 45, .IdTipoAcceso = "CONTRATISTA", .ColorFuente = "Red"})

        ' The person is found through the joined area's name, by a partial text, not through the
        ' area id.
        Assert.Contains(New Personas(da).Buscar("NombreAreaComun", "Plant").Rows.Cast(Of DataRow)(), Function(r) CLng(r("NroDocPersona")) = 30222333)
        ' Vehicles are found by part of their holder's name, taken from the joined person row.
        Assert.Equal("AA045BB", New Vehiculos(da).Buscar("NombrePersona", "Lopez A").Rows(0)("PatenteVehiculo"))
        ' Property owners are found by the joined client name.
        Assert.Equal(45, CInt(New InmueblesPropietarios(da).Buscar("NombreCliente", "Suarez").Rows(0)("IdInmueble")))
        ' Access images are found by the joined access type name.
        Assert.Equal(45, CInt(New TiposAccesosImagenes(da).Buscar("NombreTipoAcceso", "Contrat").Rows(0)("IdTipoAccesoImagen")))
        da.CloseConection()
    End Sub

    <Fact>
    Public Sub ServiciosEmbarcaciones_MovimientosDeUnaSolaEmbarcacion()
        Insertar("INSERT INTO Embarcaciones (IdEmbarcacion, Matricula, NombreEmbarcacion) VALUES (@p0, @p1, @p2)", 60, "M-60", "Gaviota")
        Insertar("INSERT INTO Embarcaciones (IdEmbarcacion, Matricula, NombreEmbarcacion) VALUES (@p0, @p1, @p2)", 61, "M-61", "Albatros")
        Insertar("INSERT INTO MovimientosServicios (IdMovimientoServicio, Fecha, IdEmbarcacion, IdUsuario, ImporteTotal) VALUES (@p0, @p1, @p2, 'admin', 100)", 60, New Date(2024, 6, 3), 60)
        Insertar("INSERT INTO MovimientosServicios (IdMovimientoServicio, Fecha, IdEmbarcacion, IdUsuario, ImporteTotal) VALUES (@p0, @p1, @p2, 'admin', 100)", 61, New Date(2024, 6, 4), 61)
        da.OpenConection()

        ' With the third filter at -1 and the last at 61, only the Albatros movement of the two
        ' June movements comes back.
        Dim movimientos As DataTable = New ServiciosEmbarcaciones(da).GetPorRangoFechas(New Date(2024, 6, 1), New Date(2024, 6, 30), -1, 61)
        Assert.Equal("Albatros", movimientos.Rows.Cast(Of DataRow)().Single()("NombreEmbarcacion"))
        da.CloseConection()
    End Sub

    <Fact>
    Public Sub DocumentosEmpresas_RangoIncluyeElQueVenceElPrimerDia()
        Insertar("INSERT INTO Proveedores (IdProveedor, NombreProveedor) VALUES (@p0, @p1)", 8, "Fumigaciones SRL")
        Dim desde As New Date(2024, 9, 2, 9, 30, 0)
        da.OpenConection()
        Call New TiposDocumentosControl(da).TiposDocumentosControl_I(4, "ART", "E")
        Dim documentos As New DocumentosEmpresas(da)
        ' The document ends at 18:00 on the first day of the range queried below.
        documentos.DocumentosEmpresas_I(2, "4", 8, desde.AddDays(-40), desde.AddDays(-30), desde.Date.AddHours(18), "Seguro vencido el 2/9", "admin")

        ' That document, whose end falls on the range's first day, is counted.
        Assert.Equal(1, documentos.DocumentosEmpresas_GDocumentosEmpresas(8, desde, desde.AddDays(10), "", 0, True).Rows.Count)
        da.CloseConection()
    End Sub

    <Fact>
    Public Sub TiposAccesosDocumentos_InformeDelTipoDeAccesoYDocumentoPedidos()
        da.OpenConection()
        Call New TiposDocumentosControl(da).TiposDocumentosControl_I(5, "Carnet", "P")
        Call New TiposDocumentosControl(da).TiposDocumentosControl_I(6, "Seguro de vida", "P")
        Dim sql As New TiposAccesosDocumentos(da)
        ' Three links: the query below must pick out only the VISITA and document 5 pair.
        sql.TiposAccesosDocumentos_I("VISITA", 5, True)
        sql.TiposAccesosDocumentos_I("VISITA", 6, False)
        sql.TiposAccesosDocumentos_I("EMPLEADO", 5, False)

        Dim fila As DataRow = sql.GetInfTiposAccesosDocumentos("VISITA", 5).Rows.Cast(Of DataRow)().Single()
        ' The names come from the joined access type and document type rows. The Obligatorio flag
        ' is the one passed when linking.
        Assert.Equal("Visita", fila("NombreTipoAcceso"))
        Assert.Equal("Carnet", fila("NombreTipoDocumentoControl"))
        Assert.True(CBool(fila("Obligatorio")))
        da.CloseConection()
    End Sub

    <Fact>
    Public Sub Transaccion_RevertidaNoDejaFilas()
        Dim sql As New MotivosIngreso(da)
        da.OpenConection()
        da.BeginTransaction()
        ' Row 40 is written inside the outer transaction.
        sql.MotivosIngreso_I(40, "Entrega", False)
        ' A rule class that gets the same DataAccess opens and commits inside the caller's transaction.
        da.OpenConection()
        da.BeginTransaction()
        sql.MotivosIngreso_I(41, "Mudanza", True)
        ' This commit and close do not end the outer transaction: the rollback below still undoes
        ' both rows.
        da.CommitTransaction()
        da.CloseConection()
        ' The rollback discards row 40 and also row 41, which the inner block had committed.
        da.RollbakTransaction()
        da.CloseConection()

        Assert.Equal(0, sql.MotivosIngreso_G1(40).Rows.Count)
        Assert.Equal(0, sql.MotivosIngreso_G1(41).Rows.Count)
    End Sub

    <Fact>
    Public Sub ErrorDeSql_LlegaComoExcepcion()
        Dim sql As New MotivosIngreso(da)
        da.OpenConection()
        da.BeginTransaction()
        ' A 300-character name makes the statement fail, and the provider's DbException reaches
        ' the caller.
        Assert.ThrowsAny(Of DbException)(Sub() sql.MotivosIngreso_I(50, New String("x"c, 300), False))
        ' As on SQL Server, the failed statement does not end the transaction.
        sql.MotivosIngreso_I(51, "Visita", False)
        ' The commit keeps the row written after the failure. The later check finds exactly one
        ' row for 51.
        da.CommitTransaction()
        da.CloseConection()
        Assert.Equal(1, sql.MotivosIngreso_G1(51).Rows.Count)
    End Sub

End Class

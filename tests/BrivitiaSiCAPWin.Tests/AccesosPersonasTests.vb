Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The people gate calendar (as the menu opens it): a person inside is listed; the exit is recorded through the
''' detail the calendar opens for the active row, and the person moves to the day's exits.
''' </summary>
<Collection("sicap_win")>
Public Class AccesosPersonasTests

    ''' <summary>
    ''' Keeps the grid rows where any cell's text equals the document number; empty cells count as
    ''' "".
    ''' </summary>
    Private Shared Function Filas(ByVal f As Form, ByVal grilla As String, ByVal nroDoc As Long) As List(Of UltraGridRow)
        Return Ctl(Of UltraGrid)(f, grilla).Rows.Cast(Of UltraGridRow)().
            Where(Function(r) r.Cells.Cast(Of UltraGridCell)().Any(Function(c) If(c.Value, "").ToString() = nroDoc.ToString())).ToList()
    End Function

    <Fact>
    Public Sub LaSalidaDeUnaPersonaAdentroSeRegistra()
        ' The safety induction expiry, @p0, is six months ahead.
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor, TipoDocProveedor, NroDocProveedor)" &
                              " VALUES ('DNI', 27000007, 'Sara Saliente', '', 1, '', '', '', '1980-01-01', '2024-01-01', '', 1, 'CONTRATISTA', 'PLANTA', @p0, 1, 'CUIT', 30111111118)",
                              Date.Today.AddMonths(6))
        ' An entry 20 minutes old with no FechaEgreso, so the person is inside.
        SqlPrueba.Ejecutar("INSERT INTO IngresosEgresos (NumeroIngresoEgreso, TipoDocPersona, NroDocPersona, FechaIngreso, IdPorteriaIngreso, IdAreaComun," &
                              " IdTipoAcceso, AccesoPermitido, CaminandoIngreso, CantidadPersonas, LogIngreso, Comentarios, IdUsuario, IdCliente)" &
                              " VALUES (9501, 'DNI', 27000007, @p0, 'PRINCIPAL', 'PLANTA', 'CONTRATISTA', 1, 1, 1, '', '', 'admin', 7)", Date.Now.AddMinutes(-20))
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("ControlAccesosPersonas")
            Dim adentro = Filas(f, "ugdDetalle", 27000007)
            ' On failure, the messages the screen showed are printed with the assertion.
            Assert.True(1 = adentro.Count, String.Join(" | ", d.Mensajes))
            ' The exit acts on the active row, so the person's row is made active first.
            Ctl(Of UltraGrid)(f, "ugdDetalle").ActiveRow = adentro(0)
            ' The Dialogo scope is open while tsbSalida is clicked. Its handler then clicks
            ' tsbRegistrarSalida on the ControlAccesosPersonasDetalle the click opens.
            Using New Dialogo(Of Brivitia.SiCAP.Win.ControlAccesosPersonasDetalle)(Sub(det) Ctl(Of ToolStrip)(det, "tstBarra").Items("tsbRegistrarSalida").PerformClick())
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbSalida").PerformClick()
            End Using
            ' Lets pending UI work run before the grids and messages are checked.
            Application.DoEvents()
            Assert.True(d.Mensajes.Contains("Salida Registrada Exitosamente"), String.Join(" | ", d.Mensajes))
            Assert.Empty(Filas(f, "ugdDetalle", 27000007))
            ' After the exit, the person shows up once among the day's exits.
            Assert.Single(Filas(f, "ugdEgresos", 27000007))
            f.Close()
        End Using
        ' The exit is also written to the database: FechaEgreso is no longer null.
        Assert.False(IsDBNull(SqlPrueba.Consultar("SELECT FechaEgreso FROM IngresosEgresos WHERE NumeroIngresoEgreso = 9501").Rows(0)(0)))
    End Sub

End Class

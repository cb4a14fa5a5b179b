Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Refused entries (Accesos no autorizados, as the menu opens it): today's refused plant entry of a contractor is
''' listed with the person's name and the reason logged at the gate; a permitted entry is not.
''' </summary>
<Collection("sicap_win")>
Public Class NoAutorizadosTests

    <Fact>
    Public Sub ElIngresoRechazadoDeHoySeLista()
        ' The person's induction expiry (@p0) is three days before today, and is passed as a
        ' parameter so the test does not depend on a fixed date.
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor, TipoDocProveedor, NroDocProveedor)" &
                              " VALUES ('DNI', 27000004, 'Nora Negada', '', 1, '', '', '', '1980-01-01', '2024-01-01', '', 1, 'CONTRATISTA', 'PLANTA', @p0, 1, 'CUIT', 30111111118)",
                              Date.Today.AddDays(-3))
        ' Two entries for the same person: 9201, refused with the reason "Induccion vencida", and
        ' 9202, permitted with an empty log. Only the first should be listed.
        For Each permitido In {False, True}
            ' @p1 is used for both the entry and the exit time. It is today plus one minute, so
            ' both entries fall on today's date.
            SqlPrueba.Ejecutar("INSERT INTO IngresosEgresos (NumeroIngresoEgreso, TipoDocPersona, NroDocPersona, FechaIngreso, FechaEgreso, IdPorteriaIngreso, IdPorteriaEgreso, IdAreaComun," &
                                  " IdTipoAcceso, AccesoPermitido, CaminandoIngreso, CaminandoEgreso, CantidadPersonas, LogIngreso, Comentarios, IdUsuario)" &
                                  " VALUES (@p0, 'DNI', 27000004, @p1, @p1, 'PRINCIPAL', 'PRINCIPAL', 'PLANTA', 'CONTRATISTA', @p2, 1, 1, 1, @p3, '', 'admin')",
                                  If(permitido, 9202L, 9201L), Date.Today.AddMinutes(1), permitido, If(permitido, "", "Induccion vencida"))
        Next
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("ListadoAccesosNoAutorizados")
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Application.DoEvents()
            ' Any cell holding the name counts, so the match does not depend on column order.
            ' If(c.Value, "") stops empty cells from failing the ToString call.
            Dim filas = Ctl(Of UltraGrid)(f, "ugDetalle").Rows.Cast(Of UltraGridRow)().
                Where(Function(r) r.Cells.Cast(Of UltraGridCell)().Any(Function(c) If(c.Value, "").ToString() = "Nora Negada")).ToList()
            f.Close()
            ' Exactly one row: the permitted entry must not be listed, and the refused one must
            ' be. The dialog messages explain a failed query.
            Assert.True(1 = filas.Count, String.Join(" | ", d.Mensajes))
        End Using
    End Sub

End Class

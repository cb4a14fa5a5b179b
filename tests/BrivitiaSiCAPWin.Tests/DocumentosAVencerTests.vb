''' <summary>
''' Documents about to expire (Documentos a vencer, as the menu opens it): a provider's document covering one of its
''' people that expires today is listed for today's range, with the person under it, and counted in the footer.
''' </summary>
<Collection("sicap_win")>
Public Class DocumentosAVencerTests

    <Fact>
    Public Sub ElDocumentoQueVenceHoySeLista()
        SqlPrueba.Ejecutar("INSERT INTO TiposDocumentosControl (IdTipoDocumentoControl, NombreTipoDocumentoControl, Tipo) VALUES (2, 'ART', 'E')")
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor, TipoDocProveedor, NroDocProveedor)" &
                              " VALUES ('DNI', 27000013, 'Vicente Vencido', '', 1, '', '', '', '1980-01-01', '2024-01-01', '', 1, 'CONTRATISTA', 'PLANTA', @p0, 1, 'CUIT', 30111111118)",
                              Date.Today.AddMonths(6))
        ' Document 9801 of provider 1 has entry and start dates a year back (@p0 is used twice)
        ' and ends today at noon (@p1). Its expiry therefore falls inside today with a time of
        ' day.
        SqlPrueba.Ejecutar("INSERT INTO DocumentosEmpresas (IdDocumentoEmpresa, IdProveedor, IdTipoDocumentoControl, FechaIngreso, FechaDesde, FechaHasta, Detalle, IdUsuario)" &
                              " VALUES (9801, 1, 2, @p0, @p0, @p1, 'ART anual', 'admin')", Date.Today.AddYears(-1), Date.Today.AddHours(12))
        ' Links the seeded person to the document, which is what places her under it in the detail
        ' table.
        SqlPrueba.Ejecutar("INSERT INTO DocumentosEmpresasPersonas (IdDocumentoEmpresa, IdTipoDocumentoControl, TipoDocPersona, NrodocPersona) VALUES (9801, 2, 'DNI', 27000013)")
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("ListadoDocumAVencer")
            ' No dates are set, so the query runs on the range the screen starts with.
            Ctl(Of Brivitia.Controles.Button)(f, "btnConsultar").PerformClick()
            Application.DoEvents()
            ' CType throws if the grid is not bound to a DataSet.
            Dim datos = CType(Ctl(Of Infragistics.Win.UltraWinGrid.UltraGrid)(f, "ugDetalle").DataSource, DataSet)
            ' The footer text is read before the form is closed.
            Dim pie = Ctl(Of StatusStrip)(f, "stsStado").Items("tssRegistros").Text
            f.Close()
            Assert.True(datos IsNot Nothing AndAlso datos.Tables("Cabecera").Rows.Cast(Of DataRow)().Any(Function(r) CLng(r("IdDocumentoEmpresa")) = 9801), String.Join(" | ", d.Mensajes))
            Assert.Contains(datos.Tables("detalle1").Rows.Cast(Of DataRow)(), Function(r) r.ItemArray.Any(Function(v) v.ToString() = "27000013"))
            Assert.DoesNotContain("NO hay registros que cumplan con la selección !!!", d.Mensajes)
            ' The singular "1 Registro" means exactly one document falls in the range.
            Assert.Equal("1 Registro", pie)
        End Using
    End Sub

End Class

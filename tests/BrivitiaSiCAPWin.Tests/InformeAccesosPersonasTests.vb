''' <summary>
''' The people entries report (Informe de accesos de personas, as the menu opens it): the entries of a day made to an
''' owner are listed with the person's name.
''' </summary>
<Collection("sicap_win")>
Public Class InformeAccesosPersonasTests

    <Fact>
    Public Sub LosIngresosDelDiaSeInforman()
        ' The person row supplies the name the report must show. The entry row below refers to
        ' this person by the same document type and number.
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor, TipoDocProveedor, NroDocProveedor)" &
                              " VALUES ('DNI', 27000014, 'Irene Informada', '', 1, '', '', '', '1980-01-01', '2024-01-01', '', 1, 'CONTRATISTA', 'PLANTA', '2026-01-01', 1, 'CUIT', 30111111118)")
        ' A single entry and exit on 6 June 2025, from 09:00 to 17:00, for this person and owner
        ' 7. A query for that day therefore has exactly one row to find.
        SqlPrueba.Ejecutar("INSERT INTO IngresosEgresos (NumeroIngresoEgreso, TipoDocPersona, NroDocPersona, FechaIngreso, FechaEgreso, IdPorteriaIngreso, IdPorteriaEgreso, IdAreaComun," &
                              " IdTipoAcceso, AccesoPermitido, CaminandoIngreso, CaminandoEgreso, CantidadPersonas, LogIngreso, Comentarios, IdUsuario, IdCliente)" &
                              " VALUES (9901, 'DNI', 27000014, '2025-06-06 09:00', '2025-06-06 17:00', 'PRINCIPAL', 'PRINCIPAL', 'PLANTA', 'CONTRATISTA', 1, 1, 1, 1, '', '', 'admin', 7)")
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("InformeAccesosPersonas")
            Ctl(Of Brivitia.Controles.DateTimePicker)(f, "dtpDesde").Value = #6/6/2025#
            ' The end of the range is the last second of the same day, so the range covers all of
            ' 6 June, including the 09:00 entry.
            Ctl(Of Brivitia.Controles.DateTimePicker)(f, "dtpHasta").Value = #6/6/2025 11:59:59 PM#
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            ' Pending window messages from the click are processed before the grid's data source
            ' is read.
            Application.DoEvents()
            Dim tabla = CType(Ctl(Of Infragistics.Win.UltraWinGrid.UltraGrid)(f, "ugDetalle").DataSource, DataTable)
            f.Close()
            ' If the table is missing or has the wrong size, the joined screen messages become the
            ' failure text and tell why.
            Assert.True(tabla IsNot Nothing AndAlso tabla.Rows.Count = 1, String.Join(" | ", d.Mensajes))
            ' The name is searched across every column of the row, so the check does not depend on
            ' which column holds it.
            Assert.Contains(tabla.Rows(0).ItemArray, Function(v) v.ToString() = "Irene Informada")
        End Using
    End Sub

End Class

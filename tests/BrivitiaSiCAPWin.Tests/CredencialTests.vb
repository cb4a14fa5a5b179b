''' <summary>
''' Card printing (Impresión de credenciales, as the menu opens it): a person chosen by document is printed on the
''' card of their access type, with the type's picture and font colour, the person's name and document; the viewer takes a
''' page's width on the screen and shows each parameter's value beside its name.
''' </summary>
<Collection("sicap_win")>
Public Class CredencialTests

    <Fact>
    Public Sub LaCredencialDeLaPersonaSeImprime()
        ' A blank 4×4 PNG built in memory serves as the access type's picture; it only has to be a
        ' valid image.
        Dim png As Byte()
        Using bmp As New System.Drawing.Bitmap(4, 4), ms As New MemoryStream()
            bmp.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
            png = ms.ToArray()
        End Using
        ' Access type CONTRATISTA gets this picture and the Blue font colour, and the person
        ' inserted below has that type.
        SqlPrueba.Ejecutar("INSERT INTO TiposAccesosImagenes (IdTipoAccesoImagen, IdTipoAcceso, ColorFuente, Foto) VALUES (51, 'CONTRATISTA', 'Blue', @p0)", png)
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor, TipoDocProveedor, NroDocProveedor)" &
                              " VALUES ('DNI', 27000012, 'Carla Credencial', '', 1, '', '', '', '1980-01-01', '2024-01-01', '', 1, 'CONTRATISTA', 'PLANTA', @p0, 1, 'CUIT', 30111111118)",
                              Date.Today.AddMonths(6))
        ' These locals are filled by the viewer callback and asserted only after the screen has
        ' closed.
        Dim informe As String = Nothing
        Dim parametros As List(Of Microsoft.Reporting.WinForms.ReportParameter) = Nothing
        Dim anchoDePagina, enPantalla, columnasCaben As Boolean
        Dim filas As List(Of String) = Nothing
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("ImpresionCredencial")
            Ctl(Of Brivitia.Controles.ComboBox)(f, "cmbTipoDocPersona").SelectedValue = "DNI"
            Dim bsc = Ctl(Of Brivitia.Controles.Buscador)(f, "bscNroDocPersona")
            bsc.Text = "27000012"
            bsc.PresionarBoton()
            Application.DoEvents()
            Using New Dialogo(Of Brivitia.Win.VisorReportes)(Sub(v)
                                                              Dim li = v.rvReporte.LocalReport
                                                              informe = li.ReportEmbeddedResource
                                                              ' The report's parameters are read by reflection
                                                              ' from the local report's non-public Parameters
                                                              ' property.
                                                              parametros = CType(li.GetType().GetProperty("Parameters", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(li), IEnumerable(Of Microsoft.Reporting.WinForms.ReportParameter)).ToList()
                                                              Dim grilla = Ctl(Of DataGridView)(v, "Parametros")
                                                              ' PaperSize.Width is in hundredths of an inch, and
                                                              ' times 96 \ 100 gives pixels at 96 dpi: a width of
                                                              ' 850 becomes 81600 \ 100 = 816.
                                                              anchoDePagina = v.rvReporte.Width >= li.GetDefaultPageSettings().PaperSize.Width * 96 \ 100
                                                              ' The viewer must lie within the primary screen's
                                                              ' working area, and the report control within the
                                                              ' viewer's client area.
                                                              enPantalla = Screen.PrimaryScreen.WorkingArea.Contains(v.Bounds) AndAlso v.ClientRectangle.Contains(v.rvReporte.Bounds)
                                                              ' The column widths add up to no more than the
                                                              ' grid's client width.
                                                              columnasCaben = grilla.Columns.Cast(Of DataGridViewColumn)().Sum(Function(c) c.Width) <= grilla.ClientSize.Width
                                                              ' Each grid row becomes "name=value" from its first
                                                              ' two cells.
                                                              filas = grilla.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString() & "=" & r.Cells(1).Value.ToString()).ToList()
                                                          End Sub)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbImprimirCredencial").PerformClick()
            End Using
            f.Close()
            ' informe stays Nothing unless the viewer showed; the recorded messages explain why.
            Assert.True(informe IsNot Nothing, String.Join(" | ", d.Mensajes))
        End Using
        ' valor returns the first value of the single parameter with that name; Single throws if
        ' the name is missing or repeated.
        Dim valor = Function(n As String) parametros.Single(Function(p) p.Name = n).Values(0)
        Assert.Equal("Brivitia.SiCAP.Win.Credencial.rdlc", informe)
        Assert.Equal("Carla Credencial", valor("NombrePersona"))
        ' The document parameter joins the type and the number with a space.
        Assert.Equal("DNI 27000012", valor("Documento"))
        Assert.Equal("Blue", valor("ColorFuente"))
        Assert.Equal("image/png", valor("TipoAccesoImagenMime"))
        ' The picture parameter is only required not to be empty.
        Assert.NotEqual("", valor("TipoAccesoImagen"))
        Assert.True(anchoDePagina)
        Assert.True(enPantalla)
        Assert.True(columnasCaben)
        Assert.Contains("NombrePersona=Carla Credencial", filas)
        Assert.Contains("Documento=DNI 27000012", filas)
    End Sub

End Class

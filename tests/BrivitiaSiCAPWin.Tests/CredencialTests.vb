''' <summary>
''' Card printing (Impresión de credenciales, as the menu opens it): a person chosen by document is printed on the
''' card of their access type, with the type's picture and font colour, the person's name and document.
''' </summary>
<Collection("sicap_win")>
Public Class CredencialTests

    <Fact>
    Public Sub LaCredencialDeLaPersonaSeImprime()
        Dim png As Byte()
        Using bmp As New System.Drawing.Bitmap(4, 4), ms As New MemoryStream()
            bmp.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
            png = ms.ToArray()
        End Using
        SqlPrueba.Ejecutar("INSERT INTO TiposAccesosImagenes (IdTipoAccesoImagen, IdTipoAcceso, ColorFuente, Foto) VALUES (51, 'CONTRATISTA', 'Blue', @p0)", png)
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor, TipoDocProveedor, NroDocProveedor)" &
                              " VALUES ('DNI', 27000012, 'Carla Credencial', '', 1, '', '', '', '1980-01-01', '2024-01-01', '', 1, 'CONTRATISTA', 'PLANTA', @p0, 1, 'CUIT', 30111111118)",
                              Date.Today.AddMonths(6))
        Dim informe As String = Nothing
        Dim parametros As List(Of Microsoft.Reporting.WinForms.ReportParameter) = Nothing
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
                                                              parametros = CType(li.GetType().GetProperty("Parameters", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(li), IEnumerable(Of Microsoft.Reporting.WinForms.ReportParameter)).ToList()
                                                          End Sub)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbImprimirCredencial").PerformClick()
            End Using
            f.Close()
            Assert.True(informe IsNot Nothing, String.Join(" | ", d.Mensajes))
        End Using
        Dim valor = Function(n As String) parametros.Single(Function(p) p.Name = n).Values(0)
        Assert.Equal("Brivitia.SiCAP.Win.Credencial.rdlc", informe)
        Assert.Equal("Carla Credencial", valor("NombrePersona"))
        Assert.Equal("DNI 27000012", valor("Documento"))
        Assert.Equal("Blue", valor("ColorFuente"))
        Assert.Equal("image/png", valor("TipoAccesoImagenMime"))
        Assert.NotEqual("", valor("TipoAccesoImagen"))
    End Sub

End Class

Imports Brivitia.Win

''' <summary>
''' The credential and the boat identification, as the menu opens them: the client or boat found by code is printed
''' through the report viewer, which takes a page's width on the screen and shows each parameter's value beside its name.
''' </summary>
<Collection("cysabexwin_win")>
Public Class ImpresionesTests

    ''' <summary>
    ''' Opens the screen, finds the code with its search box and presses print; reads each viewer shown: whether it is a
    ''' page wide, whether the screen holds it, whether its parameters' columns fit, and its parameters' rows.
    ''' </summary>
    Private Function Imprimir(ByVal pantalla As String, ByVal buscador As String, ByVal codigo As String) As List(Of String)
        Dim leido As New List(Of String)
        Using mensajes As New Mensajes(), f = Abrir(Of Form)(pantalla), reloj As New Timer With {.Interval = 50}
            Dim bsc = Ctl(Of Brivitia.Controles.Buscador)(f, buscador)
            bsc.Text = codigo
            bsc.PresionarBoton()
            Application.DoEvents()
            AddHandler reloj.Tick, Sub()
                                       For Each v In Application.OpenForms.OfType(Of VisorReportes)().Where(Function(x) x.Visible).ToList()
                                           Dim grilla = Ctl(Of DataGridView)(v, "Parametros")
                                           leido.Add("ancho de pagina:" & (v.rvReporte.Width >= v.rvReporte.LocalReport.GetDefaultPageSettings().PaperSize.Width * 96 \ 100))
                                           leido.Add("en pantalla:" & (Screen.PrimaryScreen.WorkingArea.Contains(v.Bounds) AndAlso v.ClientRectangle.Contains(v.rvReporte.Bounds)))
                                           leido.Add("columnas caben:" & (grilla.Columns.Cast(Of DataGridViewColumn)().Sum(Function(c) c.Width) <= grilla.ClientSize.Width))
                                           leido.AddRange(grilla.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString() & "=" & r.Cells(1).Value.ToString()))
                                           v.Close()
                                       Next
                                   End Sub
            reloj.Start()
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbImprimirCredencial").PerformClick()
            Assert.Empty(mensajes.Textos)
        End Using
        Assert.Contains("ancho de pagina:True", leido)
        Assert.DoesNotContain("ancho de pagina:False", leido)
        Assert.DoesNotContain("en pantalla:False", leido)
        Assert.DoesNotContain("columnas caben:False", leido)
        Return leido
    End Function

    <Fact>
    Public Sub LaCredencialDelClienteSeLeeEnElVisor()
        ' The credential's art is chosen by the kind of shed of the client's boat.
        ClienteConAccion(761, "Socia Credencial", 661)
        EmbarcacionEnGuarderia(9331, "Petrel Credencial")
        Consultar("DELETE FROM EmbarcacionesClientes WHERE IdEmbarcacion = 9331; INSERT INTO EmbarcacionesClientes (IdEmbarcacion, IdCliente, Tipo) VALUES (9331, 761, 'T')")
        Dim leido = Imprimir("ImpresionCredencial", "bscCodigoCliente", "761")
        Assert.Contains("NombreCliente=Socia Credencial", leido)
        Assert.Contains("Documento=DNI 30000761", leido)
    End Sub

    <Fact>
    Public Sub LaIdentificacionDeLaEmbarcacionSeLeeEnElVisor()
        EmbarcacionEnGuarderia(9332, "Albatros")
        Dim leido = Imprimir("ImpresionIdentificacionEmbarcacion", "bscCodigoEmbarcacion", "9332")
        Assert.Contains("NombreEmbarcacion=Albatros", leido)
        Assert.Contains("CodigoCama=R-9332", leido)
    End Sub

End Class

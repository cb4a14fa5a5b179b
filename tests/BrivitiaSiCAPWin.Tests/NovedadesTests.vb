''' <summary>
''' Gatehouse notes (Novedades, as the menu opens it): a new note, entered through the detail that the list opens with
''' the state it proposes, is stored in that state.
''' </summary>
<Collection("sicap_win")>
Public Class NovedadesTests

    <Fact>
    Public Sub UnaNovedadNuevaSeGrabaSinAsignar()
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("NovedadesABM")
            Using New Dialogo(Of Brivitia.SiCAP.Win.NovedadesDetalle)(Sub(det)
                                                                        Ctl(Of ComboBox)(det, "cboAreaComun").SelectedValue = "BARRIO"
                                                                        Ctl(Of TextBox)(det, "txtObservacion").Text = "Portón"
                                                                        Ctl(Of TextBox)(det, "txtComentario").Text = "Portón trabado"
                                                                        Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                                    End Sub)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbNuevo").PerformClick()
            End Using
            Application.DoEvents()
            f.Close()
            Assert.True(d.Mensajes.Contains("Se ingreso el registro."), String.Join(" | ", d.Mensajes))
        End Using
        Assert.Equal("SINASIGNAR", SqlPrueba.Consultar("SELECT IdEstadoNovedad FROM Novedades WHERE Comentario = 'Portón trabado'").Rows(0)(0).ToString())
    End Sub

End Class

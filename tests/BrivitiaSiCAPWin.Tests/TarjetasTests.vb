Imports Brivitia.SiCAP.Win

''' <summary>
''' A temporary card assigned to a person, in the card detail as the temporary cards screen opens it; a card another
''' person holds is refused.
''' </summary>
<Collection("sicap_win")>
Public Class TarjetasTests

    Private Shared Function Asignar(ByVal nroDoc As Long, ByVal tarjeta As String) As List(Of String)
        ' The card is valid from today until one second before tomorrow, that is, until 23:59:59
        ' today.
        Using d As New Dialogos(), f As New AdministrarTarjetas(New Brivitia.SiCAP.Entidades.PersonasTarjetas With {
                .TipoDocPersona = "DNI", .NroDocPersona = nroDoc, .FechaValidaDesde = Date.Today, .FechaValidaHasta = Date.Today.AddDays(1).AddSeconds(-1)})
            f.StateForm = Brivitia.Win.StateForm.Insertar
            ' The form is shown and pumped before its text box is filled, so it has finished
            ' loading first.
            f.Show()
            Application.DoEvents()
            Ctl(Of TextBox)(f, "txtIdTarjetaIdentificacion").Text = tarjeta
            Ctl(Of Button)(f, "btnAceptar").PerformClick()
            Application.DoEvents()
            ' Returns the messages the form showed, which tell a stored card from a refused one.
            Return d.Mensajes
        End Using
    End Function

    <Fact>
    Public Sub UnaTarjetaTemporalSeAsignaYNoSePuedeDarAOtro()
        Assert.Contains("Se ingreso el registro.", Asignar(28000001, "TMP-7"))
        Dim t = New Brivitia.SiCAP.Reglas.PersonasTarjetas().GetTodos("DNI", 28000001, True).Single()
        Assert.Equal("TMP-7", t.IdTarjetaIdentificacion)
        Assert.Equal("admin", t.IdUsuarioAlta)

        ' The same card for a second document must be refused and leave that person with no card
        ' at all.
        Assert.Contains("La tarjeta se encuentra asignada a otra persona", Asignar(28000002, "TMP-7"))
        Assert.Empty(New Brivitia.SiCAP.Reglas.PersonasTarjetas().GetTodos("DNI", 28000002, True))
    End Sub

End Class

''' <summary>
''' The parameters screen (as the menu opens it) on the shipped parameters: saved as it opens, the alert amount for
''' owners' balances is kept whole. (Runs before ParametrosYHuellasTests, which changes that amount.)
''' </summary>
<Collection("sicap_win")>
Public Class ParametrosEntregadosTests

    <Fact>
    Public Sub LaAlertaEntregadaSeGrabaSinCambios()
        Dim entregada As Decimal = Brivitia.SiCAP.Reglas.Publicos.AlertaPropietariosSaldoCtaCte
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("ParametrosDelUsuario")
            Ctl(Of ToolStrip)(f, "tspFacturacion").Items("tsbGrabar").PerformClick()
            Application.DoEvents()
            f.Close()
        End Using
        Assert.Equal(entregada, Brivitia.SiCAP.Reglas.Publicos.AlertaPropietariosSaldoCtaCte)
    End Sub

End Class

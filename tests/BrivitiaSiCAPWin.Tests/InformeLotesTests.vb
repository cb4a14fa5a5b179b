''' <summary>
''' The lots and owners report (as the menu opens it): a lot chosen by number is listed with its paying owner, and the
''' list exported to PDF is written.
''' </summary>
<Collection("sicap_win")>
Public Class InformeLotesTests

    <Fact>
    Public Sub ElLoteSeInformaConSuTitularYSeExportaAPdf()
        ' Lot 73 pays expenses, so it has an owner row to report.
        SqlPrueba.Ejecutar("INSERT INTO Inmuebles (IdInmueble, Direccion, Superficie, CoefParticipacion, IdTipoInmueble, IdSector, PagaExpensas, NumeroCatastro)" &
                              " VALUES (73, 'Manzana 73', 350, 35, 'CASA', 'NORTE', 1, 'C-73')")
        ' Owner 8 is linked to lot 73 with Expensas = 1, which is the owner the report names with
        ' EsTitular "SI".
        SqlPrueba.Ejecutar("INSERT INTO InmueblesPropietarios (IdInmueble, IdCliente, Expensas) VALUES (73, 8, 1)")
        ' A fresh GUID in the temp file name keeps runs from colliding and from finding a PDF left
        ' by an earlier run.
        Dim pdf = Path.Combine(Path.GetTempPath(), "sicap_lotes_" & Guid.NewGuid().ToString("N") & ".pdf")
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("InfInmueblesPropietarios")
            Ctl(Of CheckBox)(f, "chbIdInmueble").Checked = True
            Ctl(Of Control)(f, "txtIdInmueble").Text = "73"
            Ctl(Of Button)(f, "btnConsultar").PerformClick()
            Application.DoEvents()
            Dim tabla = CType(Ctl(Of Infragistics.Win.UltraWinGrid.UltraGrid)(f, "ugDetalle").DataSource, DataTable)
            Assert.True(tabla IsNot Nothing AndAlso tabla.Rows.Count = 1, String.Join(" | ", d.Mensajes))
            Assert.Equal("Gomez Autoriza", tabla.Rows(0)("NombreCliente").ToString())
            Assert.Equal("SI", tabla.Rows(0)("EsTitular").ToString())
            Dim exportar = CType(Ctl(Of ToolStrip)(f, "tstBarra").Items("tsddExportar"), ToolStripDropDownItem)
            ' The PDF path is handed to PersonasEnPlantaTests.GuardarComo, which stays in scope
            ' only around the export click.
            Using PersonasEnPlantaTests.GuardarComo(pdf)
                exportar.DropDownItems("tsmiAPDF").PerformClick()
            End Using
            f.Close()
            Assert.True(File.Exists(pdf), String.Join(" | ", d.Mensajes))
        End Using
        ' The first five bytes must read "%PDF-", the header of every PDF file, so an empty or
        ' non-PDF file fails.
        Assert.Equal("%PDF-", Text.Encoding.ASCII.GetString(File.ReadAllBytes(pdf), 0, 5))
        File.Delete(pdf)
    End Sub

End Class

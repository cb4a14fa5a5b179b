Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' People inside the plant (Personas en planta, as the menu opens it): a contractor whose entry has no exit is listed,
''' the list exported to Excel holds the person's name, and the control list it opens shows the person too.
''' </summary>
<Collection("sicap_win")>
Public Class PersonasEnPlantaTests

    ''' <summary>Answers the next file dialog of a screen (Mono's own) with the given path.</summary>
    Friend Shared Function GuardarComo(ByVal ruta As String) As Timer
        ' Polls every 100 ms with a Windows Forms timer. The save dialog is modal, so the click
        ' that opens it does not return until the dialog closes. Only ticks pumped by the dialog's
        ' own message loop can reach it.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' The open forms are copied to a list first, because clicking
                                   ' the save button closes the dialog and changes
                                   ' Application.OpenForms while it is being walked.
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.GetType().Name <> "DialogForm" Then Continue For
                                       ' The dialog window reaches its FileDialog only through a
                                       ' private owner field, so reflection reads it; a DialogForm
                                       ' owned by anything else is passed over.
                                       Dim dialogo = f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
                                       If Not TypeOf dialogo Is FileDialog Then Continue For
                                       ' Stopping before the fields are filled makes one timer
                                       ' answer one dialog only.
                                       timer.Stop()
                                       Dim campo = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogo)
                                       CType(campo("fileNameComboBox"), ComboBox).Text = ruta
                                       CType(campo("openSaveButton"), Button).PerformClick()
                                   Next
                               End Sub
        timer.Start()
        ' Returned so the caller can dispose it with Using, which also ends the polling if no
        ' dialog ever appeared.
        Return timer
    End Function

    <Fact>
    Public Sub LaPersonaAdentroSeListaYSeExporta()
        ' The induction expiry (@p0) is six months from today, so the date moves with each run.
        SqlPrueba.Ejecutar("INSERT INTO Personas (TipoDocPersona, NroDocPersona, NombrePersona, Direccion, IdLocalidad, Telefono, Celular, CorreoElectronico, FechaNacimiento," &
                              " FechaAlta, Observacion, Activo, IdTipoAcceso, IdAreaComun, FechaVtoInduccSeguridad, IdProveedor, TipoDocProveedor, NroDocProveedor)" &
                              " VALUES ('DNI', 27000005, 'Adela Adentro', '', 1, '', '', '', '1980-01-01', '2024-01-01', '', 1, 'CONTRATISTA', 'PLANTA', @p0, 1, 'CUIT', 30111111118)",
                              Date.Today.AddMonths(6))
        ' The entry from two hours ago sets no exit columns, which is what leaves the person
        ' inside the plant.
        SqlPrueba.Ejecutar("INSERT INTO IngresosEgresos (NumeroIngresoEgreso, TipoDocPersona, NroDocPersona, FechaIngreso, IdPorteriaIngreso, IdAreaComun," &
                              " IdTipoAcceso, AccesoPermitido, CaminandoIngreso, CantidadPersonas, LogIngreso, Comentarios, IdUsuario)" &
                              " VALUES (9301, 'DNI', 27000005, @p0, 'PRINCIPAL', 'PLANTA', 'CONTRATISTA', 1, 1, 1, '', '', 'admin')", Date.Now.AddHours(-2))
        ' A fresh name per run keeps an older export from satisfying the File.Exists check below.
        Dim xls = Path.Combine(Path.GetTempPath(), "sicap_enplanta_" & Guid.NewGuid().ToString("N") & ".xls")
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("ConsultaPersonasPlanta")
            ' Rows match on any cell equal to the name, so the test does not depend on which
            ' column holds it; exactly one match is required.
            Dim filas = Ctl(Of UltraGrid)(f, "ugDetalle").Rows.Cast(Of UltraGridRow)().
                Where(Function(r) r.Cells.Cast(Of UltraGridCell)().Any(Function(c) If(c.Value, "").ToString() = "Adela Adentro")).ToList()
            Assert.True(1 = filas.Count, String.Join(" | ", d.Mensajes))
            Dim exportar = CType(Ctl(Of ToolStrip)(f, "tstBarra").Items("tsddExportar"), ToolStripDropDownItem)
            ' The answering timer starts before the click, since the click blocks inside the modal
            ' save dialog.
            Using GuardarComo(xls)
                exportar.DropDownItems("tsmiAExcel").PerformClick()
            End Using
            Dim enControl As Boolean = False
            ' enControl is set inside the lambda; a grid whose DataSource is not a DataTable
            ' leaves it False.
            Using New Dialogo(Of Brivitia.SiCAP.Win.ListadoDeControl)(Sub(c)
                                                                        Dim tabla = TryCast(Ctl(Of UltraGrid)(c, "ugDetalle").DataSource, DataTable)
                                                                        enControl = tabla IsNot Nothing AndAlso tabla.Rows.Cast(Of DataRow)().Any(Function(r) r.ItemArray.Any(Function(v) v.ToString() = "Adela Adentro"))
                                                                    End Sub)
                Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbListadoDeControl").PerformClick()
            End Using
            ' The screen is closed before the assertions, so a failing assertion does not leave it
            ' open.
            f.Close()
            Assert.True(enControl, String.Join(" | ", d.Mensajes))
            Assert.True(File.Exists(xls), String.Join(" | ", d.Mensajes))
        End Using
        Using s = File.OpenRead(xls)
            ' The export is read back with NPOI's HSSF workbook, the binary .xls format, and only
            ' its first sheet is searched.
            Dim hoja = New NPOI.HSSF.UserModel.HSSFWorkbook(s).GetSheetAt(0)
            ' LastRowNum is zero-based, hence the plus one; rows never written come back as
            ' Nothing and are skipped.
            Dim celdas = Enumerable.Range(0, hoja.LastRowNum + 1).Select(Function(i) hoja.GetRow(i)).Where(Function(r) r IsNot Nothing).
                SelectMany(Function(r) r.Cells).Select(Function(c) c.ToString()).ToList()
            Assert.Contains("Adela Adentro", celdas)
        End Using
        ' Reached only when every assertion passed; a failing run leaves the file in the temp
        ' folder.
        File.Delete(xls)
    End Sub

End Class

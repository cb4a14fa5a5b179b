Imports Brivitia.CysaBex.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The catalogs as their menu entries open them: a record typed in the detail is saved and shows in the list.
''' </summary>
<Collection("cysabexwin_win")>
Public Class CatalogosTests

    ''' <summary>
    ''' Nuevo types one text per control of the new detail and accepts it. The keys of campos must
    ''' be control names in the TDetalle form, and every value is a string set through Text, even
    ''' ids such as "7". The handler is registered first and the list's new button is clicked last,
    ''' so the typing happens during that click, on the detail it opens.
    ''' </summary>
    Private Shared Sub Nuevo(Of TDetalle As Form)(ByVal abm As Form, ByVal campos As Dictionary(Of String, String))
        AlAbrir(Of TDetalle)(Sub(det)
                                 ' Fields are filled in the dictionary's order. A detail that
                                 ' reacts to one field before another is filled in that order too.
                                 For Each c In campos
                                     Ctl(Of Control)(det, c.Key).Text = c.Value
                                 Next
                                 ' Accepting is the handler's last step, after every field in
                                 ' campos has been typed.
                                 Ctl(Of Button)(det, "btnAceptar").PerformClick()
                             End Sub)
        ' This click is what opens the detail. It must come after AlAbrir, or the handler would
        ' not be set up when the detail appears.
        Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
    End Sub

    ''' <summary>
    ''' Lista reads the list form's dgvDatos grid and returns one string per row from the named
    ''' column, in grid order. The column key is the grid's key, which is not always the detail
    ''' field's name (see "Nombre" below). Each row needs a value in that column, because ToString
    ''' is called on it.
    ''' </summary>
    Private Shared Function Lista(ByVal abm As Form, ByVal columna As String) As List(Of String)
        ' Rows is cast to UltraGridRow so LINQ can run over it; the row collection itself is not
        ' generically typed.
        Return Ctl(Of UltraGrid)(abm, "dgvDatos").Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Cells(columna).Value.ToString()).ToList()
    End Function

    <Fact>
    Public Sub UnTipoDeCombustibleNuevoApareceEnLaLista()
        ' Mensajes is declared before the form in the same Using, so the form is disposed first
        ' and Mensajes last.
        Using mensajes As New Mensajes(), abm = Abrir(Of TiposCombustiblesABM)("TiposCombustiblesABM")
            ' Id 7 and description "Nafta" go into the two detail fields. The grid and the
            ' database are checked separately below.
            Nuevo(Of TiposCombustiblesDetalle)(abm, New Dictionary(Of String, String) From {{"txtIdTipoCombustible", "7"}, {"txtDescripcionTipoCombustible", "Nafta"}})
            Assert.Contains("Nafta", Lista(abm, "DescripcionTipoCombustible"))
            ' The grid check alone would not prove the row was written, so the table is read back
            ' by the id typed above.
            Assert.Equal("Nafta", Consultar("SELECT DescripcionTipoCombustible FROM TiposCombustibles WHERE IdTipoCombustible = 7").Rows(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub UnaCondicionDeGananciasNuevaApareceEnLaLista()
        Using mensajes As New Mensajes(), abm = Abrir(Of CondicionesGananciasABM)("CondicionesGananciasABM")
            ' The abbreviation field is filled too, together with the id and name.
            Nuevo(Of CondicionesGananciasDetalle)(abm, New Dictionary(Of String, String) From {{"txtIdCondicionGanancias", "8"}, {"txtNombreCondicionGanancias", "Inscripto"}, {"txtNombreCondicionGananciasAbrev", "INS"}})
            Assert.Contains("Inscripto", Lista(abm, "NombreCondicionGanancias"))
        End Using
    End Sub

    <Fact>
    Public Sub UnaCondicionDeGananciasElegidaPorSuFilaSinCeldaActivaSeEdita()
        ' The row with id 31 is deleted and inserted again, so the test starts from the same
        ' record ("Monotributo", "MT", active) whatever earlier runs left.
        Consultar("DELETE FROM CondicionesGanancias WHERE IdCondicionGanancias = 31; INSERT INTO CondicionesGanancias (IdCondicionGanancias, NombreCondicionGanancias, NombreCondicionGananciasAbrev, Activo) VALUES (31, 'Monotributo', 'MT', 1)")
        Using mensajes As New Mensajes(), abm = Abrir(Of CondicionesGananciasABM)("CondicionesGananciasABM")
            Dim grilla = Ctl(Of UltraGrid)(abm, "dgvDatos")
            ' Only ActiveRow is set and no cell is made active, which is the case the test name
            ' describes. Single fails unless exactly one grid row has id 31.
            grilla.ActiveRow = grilla.Rows.Cast(Of UltraGridRow)().Single(Function(r) r.Cells("IdCondicionGanancias").Value.ToString() = "31")
            ' This handler edits the detail that the edit button opens. It only renames the
            ' condition and accepts.
            AlAbrir(Of CondicionesGananciasDetalle)(Sub(det)
                                                        Ctl(Of Control)(det, "txtNombreCondicionGanancias").Text = "Monotributista"
                                                        Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                    End Sub)
            ' The edit button acts on the row made active above.
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbEditar").PerformClick()
        End Using
        ' The database is read after the Using has closed the list form. The assertion therefore
        ' checks what was saved, not what the grid shows.
        Assert.Equal("Monotributista", Consultar("SELECT NombreCondicionGanancias FROM CondicionesGanancias WHERE IdCondicionGanancias = 31").Rows(0)(0).ToString())
    End Sub

    <Fact>
    Public Sub UnaCondicionDeIngresosBrutosNuevaApareceEnLaLista()
        Using mensajes As New Mensajes(), abm = Abrir(Of CondicionesIngresosBrutosABM)("CondicionesIngresosBrutosABM")
            ' A longer name with a space, "Convenio Multilateral", must come back whole from the
            ' grid.
            Nuevo(Of CondicionesIngresosBrutosDetalle)(abm, New Dictionary(Of String, String) From {{"txtIdCondicionIngresosBrutos", "9"}, {"txtNombreCondicionIngresosBrutos", "Convenio Multilateral"}, {"txtNombreCondicionIngresosBrutosAbrev", "CM"}})
            Assert.Contains("Convenio Multilateral", Lista(abm, "NombreCondicionIngresosBrutos"))
        End Using
    End Sub

    <Fact>
    Public Sub UnMotivoDeRetiroNuevoApareceEnLaLista()
        Using mensajes As New Mensajes(), abm = Abrir(Of MotivosRetirosABM)("MotivosRetirosABM")
            Nuevo(Of MotivosRetirosDetalle)(abm, New Dictionary(Of String, String) From {{"txtIdMotivoRetiro", "4"}, {"txtNombreMotivoRetiro", "Venta"}})
            Assert.Contains("Venta", Lista(abm, "NombreMotivoRetiro"))
        End Using
    End Sub

    <Fact>
    Public Sub UnEstadoDeNovedadNuevoApareceEnLaLista()
        Using mensajes As New Mensajes(), abm = Abrir(Of NovedadesEstadosABM)("NovedadesEstadosABM")
            ' TextBox1 is set by its control name like the other fields, here to "5".
            Nuevo(Of NovedadesEstadosDetalle)(abm, New Dictionary(Of String, String) From {{"txtIdEstadoNovedad", "5"}, {"txtNombreEstadoNovedad", "Resuelta"}, {"TextBox1", "5"}})
            Assert.Contains("Resuelta", Lista(abm, "NombreEstadoNovedad"))
        End Using
    End Sub

    <Fact>
    Public Sub UnAdicionalNuevoSeGrabaConSuMonto()
        Using mensajes As New Mensajes(), abm = Abrir(Of AdicionalesLiquidacionABM)("AdicionalesLiquidacionABM")
            ' The amount is typed as the text "1500" and is stored as a number.
            Nuevo(Of AdicionalesLiquidacionDetalle)(abm, New Dictionary(Of String, String) From {{"txtIdAdicionalLiquidacion", "3"}, {"txtNombreAdicionalLiquidacion", "Guardia nocturna"}, {"txtMonto", "1500"}})
            ' In this list the name column's key is "Nombre", not the detail's field name.
            Assert.Contains("Guardia nocturna", Lista(abm, "Nombre"))
            ' The stored Monto is converted with CDec and compared to the decimal literal 1500D.
            Assert.Equal(1500D, CDec(Consultar("SELECT Monto FROM AdicionalesLiquidacion WHERE IdAdicionalLiquidacion = 3").Rows(0)(0)))
        End Using
    End Sub

    <Fact>
    Public Sub UnTipoDeVencimientoAbiertoDesdeElMenuSeGrabaConSusDias()
        ' The detail is opened directly by its menu name, without a list, so no AlAbrir is needed
        ' and its controls are driven in place.
        Using mensajes As New Mensajes(), det = Abrir(Of TiposVencimientosEmbarcacionesDetalle)("TiposVencimientosEmbarcacionesDetalle")
            Ctl(Of Control)(det, "txtNombreTipoVencimientoEmbarcacion").Text = "Matricula anual"
            ' The year 2024 does not matter, because the assertion below formats only day and
            ' month.
            Ctl(Of DateTimePicker)(det, "dtpDiaMes").Value = New Date(2024, 3, 15)
            ' btnInsertar adds the day before btnAceptar saves. Without it, no row would exist in
            ' the days table for the join below.
            Ctl(Of Button)(det, "btnInsertar").PerformClick()
            Ctl(Of Button)(det, "btnAceptar").PerformClick()
            ' Equal against a one-element array requires exactly one message, the insert
            ' confirmation.
            Assert.Equal({"Se ingreso el registro."}, mensajes.Textos)
        End Using
        Dim dia = Consultar("SELECT D.DiaMes FROM TiposVencimientosEmbarcacionesDias D INNER JOIN TiposVencimientosEmbarcaciones T ON T.IdTipoVencimientoEmbarcacion = D.IdTipoVencimientoEmbarcacion WHERE T.NombreTipoVencimientoEmbarcacion = 'Matricula anual'")
        ' The stored day is formatted as dd/MM, so 15 March gives "15/03" whatever year is saved.
        Assert.Equal("15/03", CDate(dia.Rows(0)(0)).ToString("dd/MM"))
    End Sub

    <Fact>
    Public Sub UnaNovedadSeGrabaConSuEstado()
        ' State 'AP' is seeded with SolicitaUsuario 0, so choosing it does not ask for a user.
        Consultar("DELETE FROM NovedadesEstados WHERE IdEstadoNovedad = 'AP'; INSERT INTO NovedadesEstados (IdEstadoNovedad, NombreEstadoNovedad, Posicion, SolicitaUsuario) VALUES ('AP', 'Aprobada', 1, 0)")
        Using mensajes As New Mensajes(), abm = Abrir(Of NovedadesABM)("NovedadesABM")
            AlAbrir(Of NovedadesDetalle)(Sub(det)
                                             Ctl(Of Control)(det, "txtObservacion").Text = "Portón roto"
                                             ' The state is chosen by its value "AP", not by its
                                             ' position in the combo.
                                             Ctl(Of ComboBox)(det, "cboEstado").SelectedValue = "AP"
                                             Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                         End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
            ' Contains rather than Equal allows other messages besides the insert confirmation.
            Assert.Contains("Se ingreso el registro.", mensajes.Textos)
        End Using
        Assert.Equal("AP", Consultar("SELECT IdEstadoNovedad FROM Novedades WHERE Observacion = 'Portón roto'").Rows(0)(0).ToString())
    End Sub

    <Fact>
    Public Sub UnaNovedadDeUnEstadoSinUsuarioSeGrabaSinElUsuarioElegido()
        ' The same state, which asks for no user, is seeded again so this test does not depend on
        ' the previous one.
        Consultar("DELETE FROM NovedadesEstados WHERE IdEstadoNovedad = 'AP'; INSERT INTO NovedadesEstados (IdEstadoNovedad, NombreEstadoNovedad, Posicion, SolicitaUsuario) VALUES ('AP', 'Aprobada', 1, 0)")
        Using mensajes As New Mensajes(), abm = Abrir(Of NovedadesABM)("NovedadesABM")
            AlAbrir(Of NovedadesDetalle)(Sub(det)
                                             Ctl(Of Control)(det, "txtObservacion").Text = "Reja floja"
                                             Ctl(Of ComboBox)(det, "cboEstado").SelectedValue = "AP"
                                             ' A user is chosen even though the state asks for
                                             ' none. That choice is what the two accepts below
                                             ' work through.
                                             Ctl(Of ComboBox)(det, "cboUsuario").SelectedIndex = 0
                                             ' The first accept refuses the user and clears it; the second saves.
                                             Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                             ' This second accept runs only after the first has
                                             ' returned inside the same handler.
                                             Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                         End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
            Assert.Contains("Se ingreso el registro.", mensajes.Textos)
        End Using
        ' The expected value is an empty string. A DBNull converts to "" through ToString, so a
        ' null column also meets it.
        Assert.Equal("", Consultar("SELECT UsuarioAsignado FROM Novedades WHERE Observacion = 'Reja floja'").Rows(0)(0).ToString())
    End Sub

    <Fact>
    Public Sub UnServicioNuevoSeGrabaConElRubroEnviado()
        Using mensajes As New Mensajes(), abm = Abrir(Of ServiciosEmbarcacionesABM)("ServiciosEmbarcacionesABM")
            AlAbrir(Of ServiciosEmbarcacionesDetalle)(Sub(det)
                                                          Ctl(Of Control)(det, "txtNombreServicioEmbarcacion").Text = "Pintura"
                                                          Ctl(Of Control)(det, "txtPrecio").Text = "300"
                                                          ' The first rubro in the combo is chosen, and below
                                                          ' it is expected to be stored as rubro id 1.
                                                          Ctl(Of ComboBox)(det, "cmbRubroServicioEmbarcacion").SelectedIndex = 0
                                                          Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                      End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
            Assert.Contains("Pintura", Lista(abm, "NombreServicioEmbarcacion"))
        End Using
        ' The saved rubro is read by service name, so "Pintura" must be unique in the table.
        Assert.Equal(1, CInt(Consultar("SELECT IdRubroServicioEmbarcacion FROM ServiciosEmbarcaciones WHERE NombreServicioEmbarcacion = 'Pintura'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub UnaAccionNuevaSeGrabaConSuCategoria()
        Using mensajes As New Mensajes(), abm = Abrir(Of AccionesABM)("AccionesABM")
            AlAbrir(Of AccionesDetalle)(Sub(det)
                                            Ctl(Of Control)(det, "txtCodigoAccion").Text = "501"
                                            ' The first category in cmbPies is chosen, and it is
                                            ' expected to be stored as category 1.
                                            Ctl(Of ComboBox)(det, "cmbPies").SelectedIndex = 0
                                            Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                        End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
            ' The database is checked before the grid, inside the Using, while the list form is
            ' still open.
            Assert.Equal(1, CInt(Consultar("SELECT IdCategoriaAccion FROM Acciones WHERE CodigoAccion = '501'").Rows(0)(0)))
            Assert.Contains("501", Lista(abm, "CodigoAccion"))
        End Using
    End Sub

End Class

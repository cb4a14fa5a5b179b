Imports Brivitia.BrasaVel.Win
Imports Infragistics.Win.UltraWinGrid

<Collection("brasavel_win")>
Public Class RutasTests

    ''' <summary>
    ''' Returns the first grid row whose NombreRuta matches, or Nothing, so the test can assert both
    ''' presence and removal.
    ''' </summary>
    Private Shared Function Fila(ByVal abm As RutasABM, ByVal nombre As String) As UltraGridRow
        Return Ctl(Of UltraGrid)(abm, "dgvDatos").Rows.Cast(Of UltraGridRow)().FirstOrDefault(Function(r) r.Cells("NombreRuta").Value.ToString() = nombre)
    End Function

    <Fact>
    Public Sub UnaRutaSeCreaSeEditaConSusListasYSeBorraAvisandoSusClientes()
        Using dialogos As New Dialogos(), abm = Abrir(Of RutasABM)("RutasABM")
            ' The new route gets a name, the first vendor and the first price list ticked.
            CuandoAparezca(Of RutasDetalle)(Sub(d)
                                                Ctl(Of TextBox)(d, "txtNombreRuta").Text = "Norte"
                                                Ctl(Of ComboBox)(d, "cmbVendedor").SelectedIndex = 0
                                                Ctl(Of CheckedListBox)(d, "clbListasDePrecios").SetItemChecked(0, True)
                                                Ctl(Of Button)(d, "btnAceptar").PerformClick()
                                            End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
            Dim nueva = Fila(abm, "Norte")
            ' When the row is missing, the texts of the boxes answered so far become the failure
            ' message.
            Assert.True(nueva IsNot Nothing, String.Join(" | ", dialogos.Mensajes))
            Dim id As Integer = CInt(nueva.Cells("IdRuta").Value)
            Assert.Equal("Vendedor", nueva.Cells("NombreVendedor").Value)
            ' One RutasListasDePrecios row per ticked list.
            Assert.Equal(1, BaseBrasaVelWin.Consultar("SELECT * FROM RutasListasDePrecios WHERE IdRuta = " & id).Rows.Count)

            ' Editing acts on the grid's active row and cell, so both are set to the new route
            ' before tsbEditar is clicked.
            Ctl(Of UltraGrid)(abm, "dgvDatos").ActiveRow = nueva
            Ctl(Of UltraGrid)(abm, "dgvDatos").ActiveCell = nueva.Cells("IdRuta")
            CuandoAparezca(Of RutasDetalle)(Sub(d)
                                                Assert.Equal(id.ToString(), Ctl(Of TextBox)(d, "txtIdRuta").Text)
                                                Ctl(Of TextBox)(d, "txtNombreRuta").Text = "Norte 2"
                                                ' Unticking the only list must delete its row, as
                                                ' the check for 0 rows below shows, and the rename
                                                ' must reach MovilRutas too.
                                                Ctl(Of CheckedListBox)(d, "clbListasDePrecios").SetItemChecked(0, False)
                                                Ctl(Of Button)(d, "btnAceptar").PerformClick()
                                            End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbEditar").PerformClick()
            Assert.NotNull(Fila(abm, "Norte 2"))
            Assert.Equal(0, BaseBrasaVelWin.Consultar("SELECT * FROM RutasListasDePrecios WHERE IdRuta = " & id).Rows.Count)
            Assert.Equal("Norte 2", BaseBrasaVelWin.Consultar("SELECT NombreRuta FROM MovilRutas WHERE IdRuta = " & id).Rows(0)(0))

            ' A client on the route makes the delete warn with the client count; Dialogos answers
            ' Yes by default, so the route is still removed from the grid and from MovilRutas.
            BaseBrasaVelWin.Ejecutar("INSERT INTO RutasClientes (IdRuta, IdCliente, Dia, Orden) VALUES (" & id & ", 1, 1, 1)")
            ' The row is looked up again by its new name before it is made active.
            Ctl(Of UltraGrid)(abm, "dgvDatos").ActiveRow = Fila(abm, "Norte 2")
            Ctl(Of UltraGrid)(abm, "dgvDatos").ActiveCell = Fila(abm, "Norte 2").Cells("IdRuta")
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbBorrar").PerformClick()
            Assert.Contains(dialogos.Mensajes, Function(m) m.Contains("aún tiene 1 clientes asociados"))
            Assert.Null(Fila(abm, "Norte 2"))
            Assert.Equal(0, BaseBrasaVelWin.Consultar("SELECT * FROM MovilRutas WHERE IdRuta = " & id).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub UnCodigoEscritoQuedaTrasUnRechazoYDosRutasSeguidasLaSegundaConElCodigoSiguienteYElUsuarioEnAmbasTablas()
        Using dialogos As New Dialogos(), abm = Abrir(Of RutasABM)("RutasABM")
            Dim primera As Integer, trasElRechazo As String = Nothing
            CuandoAparezca(Of RutasDetalle)(Sub(d)
                                                ' The proposed code plus 5 is typed and the name
                                                ' left empty, so this first Aceptar is rejected with
                                                ' Nombre es requerido., and the typed code must
                                                ' survive the rejection.
                                                primera = CInt(Ctl(Of TextBox)(d, "txtIdRuta").Text) + 5
                                                Ctl(Of TextBox)(d, "txtIdRuta").Text = primera.ToString()
                                                Ctl(Of Button)(d, "btnAceptar").PerformClick()
                                                trasElRechazo = Ctl(Of TextBox)(d, "txtIdRuta").Text
                                                ' Este and then Oeste are saved in the same dialog;
                                                ' Oeste must get primera + 1, so a proposal of 3
                                                ' means 8 is typed and Oeste gets 9.
                                                For Each nombre As String In {"Este", "Oeste"}
                                                    Ctl(Of TextBox)(d, "txtNombreRuta").Text = nombre
                                                    Ctl(Of ComboBox)(d, "cmbVendedor").SelectedIndex = 0
                                                    Ctl(Of Button)(d, "btnAceptar").PerformClick()
                                                Next
                                            End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()

            Assert.Contains(dialogos.Mensajes, Function(m) m.Contains("Nombre es requerido."))
            Assert.Equal(primera.ToString(), trasElRechazo)
            Dim segunda = Fila(abm, "Oeste")
            Assert.True(segunda IsNot Nothing, String.Join(" | ", dialogos.Mensajes))
            Assert.Equal(primera + 1, CInt(segunda.Cells("IdRuta").Value))
            ' Both route tables must store the Nombre of the user the fixture logged in.
            For Each tabla As String In {"Rutas", "MovilRutas"}
                Assert.Equal(Brivitia.Entidades.Usuario.Actual.Nombre, BaseBrasaVelWin.Consultar("SELECT Usuario FROM " & tabla & " WHERE IdRuta = " & (primera + 1)).Rows(0)(0).ToString())
            Next
        End Using
    End Sub

End Class

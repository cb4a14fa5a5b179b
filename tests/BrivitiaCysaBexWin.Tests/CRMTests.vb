Imports Brivitia.CysaBex.Win
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The CRM screens as their menu entries open them: a kind of novelty with the boat field saved from its
''' list, and a novelty of that kind saved for a boat picked in the boat control of its detail, listed and
''' changed to another boat.
''' </summary>
<Collection("cysabexwin_win")>
Public Class CRMTests

    Private Shared Sub TipoConEmbarcacion(ByVal id As String)
        Consultar("DELETE FROM CRMNovedades WHERE IdTipoNovedad = '" & id & "'; DELETE FROM CRMTiposNovedadesDinamicos WHERE IdTipoNovedad = '" & id & "'; DELETE FROM CRMTiposNovedades WHERE IdTipoNovedad = '" & id & "'")
        Consultar("INSERT INTO CRMTiposNovedades (IdTipoNovedad, NombreTipoNovedad) VALUES ('" & id & "', 'Tipo " & id & "'); INSERT INTO CRMTiposNovedadesDinamicos (IdTipoNovedad, IdNombreDinamico) VALUES ('" & id & "', 'EMBARCACIONES')")
    End Sub

    ''' <summary>Removes the test's boats and racks, which other screens' searches would also list.</summary>
    Private Shared Sub QuitarEmbarcaciones(ByVal ParamArray ids() As Long)
        Dim lista = String.Join(", ", ids)
        Consultar("DELETE FROM Embarcaciones WHERE IdEmbarcacion IN (" & lista & "); DELETE FROM Camas WHERE IdCama IN (" & lista & ")")
    End Sub

    Private Shared Function AbrirDelTipo(ByVal tipo As String) As CRMNovedadesABM
        Dim f = Abrir(Of CRMNovedadesABM)("CRMNovedadesABM")
        CType(Ctl(Of ToolStrip)(f, "tstBarra").Items("tscTiposNovedades"), ToolStripComboBox).SelectedItem = tipo
        Return f
    End Function

    Private Shared Sub ElegirEmbarcacion(ByVal det As Form, ByVal codigo As String)
        Dim bsc = Ctl(Of Brivitia.Controles.Buscador2)(Ctl(Of Control)(det, "ucEMBARCACIONES"), "bscCodigoEmbarcacion")
        bsc.Text = codigo
        bsc.PresionarBoton()
    End Sub

    <Fact>
    Public Sub UnTipoDeNovedadConElCampoEmbarcacionSeGrabaDesdeSuLista()
        Consultar("DELETE FROM CRMTiposNovedadesDinamicos WHERE IdTipoNovedad = 'RECLAMO'; DELETE FROM CRMTiposNovedades WHERE IdTipoNovedad = 'RECLAMO'")
        Using mensajes As New Mensajes(), abm = Abrir(Of CRMTiposNovedadesABM)("CRMTiposNovedadesABM")
            AlAbrir(Of CRMTiposNovedadesDetalle)(Sub(det)
                                                     Ctl(Of Control)(det, "txtIdTipoNovedad").Text = "RECLAMO"
                                                     Ctl(Of Control)(det, "txtNombreTipoNovedad").Text = "Reclamos"
                                                     Ctl(Of ComboBox)(det, "cmbDinamicos").SelectedItem = "EMBARCACIONES"
                                                     Ctl(Of Button)(det, "btnAgregarDinamico").PerformClick()
                                                     Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                 End Sub)
            Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
            Assert.Contains("Reclamos", Ctl(Of UltraGrid)(abm, "dgvDatos").Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Cells("NombreTipoNovedad").Value.ToString()))
        End Using
        Assert.Equal("EMBARCACIONES", Consultar("SELECT IdNombreDinamico FROM CRMTiposNovedadesDinamicos WHERE IdTipoNovedad = 'RECLAMO'").Rows(0)(0).ToString())
    End Sub

    <Fact>
    Public Sub UnaNovedadSinEmbarcacionSeRechazaYConSuEmbarcacionSeGrabaYSeLista()
        TipoConEmbarcacion("AVERIA")
        EmbarcacionEnGuarderia(8801, "Albatros")
        Try
            Using mensajes As New Mensajes(), abm = AbrirDelTipo("AVERIA")
                AlAbrir(Of CRMNovedadesDetalle)(Sub(det)
                                                    Ctl(Of Control)(det, "txtDescripcion").Text = "Casco rayado"
                                                    Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                    Assert.Equal(0, Consultar("SELECT * FROM CRMNovedades WHERE IdTipoNovedad = 'AVERIA'").Rows.Count)
                                                    ElegirEmbarcacion(det, "8801")
                                                    Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                End Sub)
                Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
                Assert.Contains("La Embarcación es requerido.", mensajes.Textos)
                Assert.Equal(8801L, CLng(Consultar("SELECT IdEmbarcacion FROM CRMNovedades WHERE IdTipoNovedad = 'AVERIA'").Rows(0)(0)))
                Assert.Equal({"Albatros"}, Ctl(Of UltraGrid)(abm, "dgvDatos").Rows.Cast(Of UltraGridRow)().Select(Function(r) r.Cells("NombreEmbarcacion").Value.ToString()))
            End Using
        Finally
            QuitarEmbarcaciones(8801)
        End Try
    End Sub

    <Fact>
    Public Sub DosNovedadesGrabadasSeguidasTienenNumerosDistintos()
        TipoConEmbarcacion("ROTURA")
        EmbarcacionEnGuarderia(8804, "Petrel")
        Try
            Using mensajes As New Mensajes(), abm = AbrirDelTipo("ROTURA")
                AlAbrir(Of CRMNovedadesDetalle)(Sub(det)
                                                    For Each descripcion In {"Mástil", "Timón"}
                                                        Ctl(Of Control)(det, "txtDescripcion").Text = descripcion
                                                        ElegirEmbarcacion(det, "8804")
                                                        Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                    Next
                                                End Sub)
                Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbNuevo").PerformClick()
            End Using
        Finally
            QuitarEmbarcaciones(8804)
        End Try
        Dim numeros = Consultar("SELECT NumeroNovedad FROM CRMNovedades WHERE IdTipoNovedad = 'ROTURA'").Rows.Cast(Of DataRow)().Select(Function(r) CLng(r(0))).ToList()
        Assert.Equal(2, numeros.Distinct().Count())
    End Sub

    <Fact>
    Public Sub UnaNovedadAbiertaMuestraSuEmbarcacionYAlCambiarlaQuedaElSeguimiento()
        TipoConEmbarcacion("DANIO")
        EmbarcacionEnGuarderia(8802, "Gaviota")
        EmbarcacionEnGuarderia(8803, "Cormoran")
        Dim sucursal = Brivitia.Entidades.Usuario.Actual.Sucursal
        Consultar("INSERT INTO CRMNovedades (IdTipoNovedad, IdNovedad, NumeroNovedad, IdEmpresa, IdSucursal, Descripcion, Fecha, IdEstadoNovedad, IdEmbarcacion) VALUES ('DANIO', 9001, 9001, " &
                  sucursal.IdEmpresa & ", " & sucursal.Id & ", 'Golpe en proa', '2026-01-05', 0, 8802)")
        Dim mostrado As String = Nothing
        Try
            Using mensajes As New Mensajes(), abm = AbrirDelTipo("DANIO")
                Dim grilla = Ctl(Of UltraGrid)(abm, "dgvDatos")
                grilla.ActiveRow = grilla.Rows(0)
                AlAbrir(Of CRMNovedadesDetalle)(Sub(det)
                                                    mostrado = Ctl(Of Control)(Ctl(Of Control)(det, "ucEMBARCACIONES"), "bscNombreEmbarcacion").Text
                                                    ElegirEmbarcacion(det, "8803")
                                                    Ctl(Of Button)(det, "btnAceptar").PerformClick()
                                                End Sub)
                Ctl(Of ToolStrip)(abm, "tstBarra").Items("tsbEditar").PerformClick()
            End Using
        Finally
            QuitarEmbarcaciones(8802, 8803)
        End Try
        Assert.Equal("Gaviota", mostrado)
        Assert.Equal(8803L, CLng(Consultar("SELECT IdEmbarcacion FROM CRMNovedades WHERE IdNovedad = 9001").Rows(0)(0)))
        Assert.Equal("Cambió la Embarcación de Gaviota (8802) a Cormoran (8803).", Consultar("SELECT Comentario FROM CRMNovedadesSeguimiento WHERE IdNovedad = 9001").Rows(0)(0).ToString())
    End Sub

End Class

Imports System.Drawing
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The clients' and boats' reports and their audits as their menu rows open them: what their grid holds.
''' </summary>
<Collection("cysabex_procesos")>
Public Class InformesClientesEmbarcacionesTests

    Private Shared Function Grilla(ByVal pantalla As Form) As DataTable
        ' The grid's DataSource is read as a DataTable, so the checks see the data the screen
        ' bound and not the grid's display. The cast fails if the screen binds anything else.
        Return DirectCast(Ctl(Of UltraGrid)(pantalla, "ugDetalle").DataSource, DataTable)
    End Function

    <Fact>
    Public Sub ElInformeDeClientesMuestraCadaClienteConSusEmbarcacionesEnColumnas()
        ' The GUID suffix keeps the client and boat unique in the shared database, so
        ' Assert.Single finds just one row.
        Dim emb = BaseProcesos.NuevaEmbarcacion("Informe " & Guid.NewGuid().ToString("N").Substring(0, 6))
        Dim cliente = emb.Clientes.Single().Cliente

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("InfClientes")
            Dim fila = Assert.Single(Grilla(pantalla).Select("IdCliente = " & cliente.IdCliente))
            Assert.Equal(cliente.NombreCliente, fila("NombreCliente").ToString())
            ' The boats are spread into numbered columns. The client's only boat lands in the
            ' first one, NombreEmbarcacion1.
            Assert.Equal(emb.NombreEmbarcacion, fila("NombreEmbarcacion1").ToString())
            Assert.Empty(mensajes.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub ElInformeDeEmbarcacionesMuestraCadaEmbarcacionConSusMotoresEnColumnas()
        Dim emb = BaseProcesos.NuevaEmbarcacion("Motores " & Guid.NewGuid().ToString("N").Substring(0, 6))
        ' The motor row is inserted directly with parameters @p0 and @p1. Its serial number is
        ' built from the boat id, which keeps it distinct from other tests' motors.
        BaseCysaBex.Ejecutar("INSERT INTO EmbarcacionesMotores (IdEmbarcacion, IdMotor, IdMarcaMotor, PotenciaMotor, NumeroSerieMotor, Principal) VALUES (@p0, 1, 1, 90, @p1, 'True')",
                             emb.IdEmbarcacion, "S-" & emb.IdEmbarcacion)

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("InfEmbarcaciones")
            Dim fila = Assert.Single(Grilla(pantalla).Select("NombreEmbarcacion = '" & emb.NombreEmbarcacion & "'"))
            Assert.Equal(emb.CodigoEmbarcacion, CLng(fila("CodigoEmbarcacion")))
            ' The first motor fills the columns suffixed 1.
            Assert.Equal("A DEFINIR", fila("NombreMarcaMotor1").ToString())
            Assert.Equal(90, CInt(fila("PotenciaMotor1")))
            Assert.Equal(emb.Clientes.Single().Cliente.CodigoCliente.ToString(), fila("CodigoCliente").ToString())
            Assert.Empty(mensajes.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub LaAuditoriaDeClientesMarcaElCampoCambiadoEnLaModificacion()
        Dim cliente = BaseProcesos.NuevaEmbarcacion("Auditoria " & Guid.NewGuid().ToString("N").Substring(0, 6)).Clientes.Single().Cliente
        ' A change of the client's phone and the audit copy that the client rules' save records for it.
        BaseCysaBex.Ejecutar("UPDATE Clientes SET Telefono = @p0 WHERE IdCliente = @p1", "4222222", cliente.IdCliente)
        ' The phone is changed by direct SQL, which records no audit. An audit copy for the
        ' client's key filter is therefore inserted here through the audit rules, with the
        ' Modificacion operation.
        Call New Brivitia.Reglas.Auditorias().Insertar("Clientes", Brivitia.Entidades.OperacionesAuditorias.Modificacion, "admin", "IdCliente = " & cliente.IdCliente, False)

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("InfAuditoriaClientes")
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Application.DoEvents()

            ' The audit can hold several rows for the client, such as its insert and this change.
            ' Single on operation "M" picks the modification.
            Dim filas = Ctl(Of UltraGrid)(pantalla, "ugDetalle").Rows.Cast(Of UltraGridRow)().Where(Function(r) CLng(r.Cells("IdCliente").Value) = cliente.IdCliente).ToList()
            Dim modificada = filas.Single(Function(r) r.Cells("OperacionAuditoria").Value.ToString() = "M")
            Assert.Equal("4222222", modificada.Cells("Telefono").Value.ToString())
            ' Only the changed cell is painted SkyBlue, while the Modificado column is yellow.
            Assert.Equal(Color.SkyBlue, modificada.Cells("Telefono").Appearance.BackColor)
            Assert.NotEqual(Color.SkyBlue, modificada.Cells("NombreCliente").Appearance.BackColor)
            Assert.Equal(Color.Yellow, modificada.Cells("Modificado").Appearance.BackColor)
            Assert.Empty(mensajes.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub LaAuditoriaDeEmbarcacionesMarcaElCampoCambiadoEnLaModificacion()
        Dim emb = BaseProcesos.NuevaEmbarcacion("Auditada " & Guid.NewGuid().ToString("N").Substring(0, 6))
        ' A change of the boat's colour, saved as the boat screen saves it, which its audit records.
        Dim guardada = New Brivitia.CysaBex.Cliente.Embarcaciones().GetUno(emb.IdEmbarcacion)
        guardada.Color = "Verde agua"
        guardada.Usuario = "admin"
        ' This time the change goes through the boat rules' Actualizar with Usuario set, which
        ' records the audit itself. No audit row is inserted by hand.
        Call New Brivitia.CysaBex.Cliente.Embarcaciones().Actualizar(guardada)

        Using mensajes As New Mensajes(), pantalla = Abrir(Of Form)("InfAuditoriaEmbarcaciones")
            Ctl(Of Button)(pantalla, "btnConsultar").PerformClick()
            Application.DoEvents()

            Dim filas = Ctl(Of UltraGrid)(pantalla, "ugDetalle").Rows.Cast(Of UltraGridRow)().Where(Function(r) CLng(r.Cells("IdEmbarcacion").Value) = emb.IdEmbarcacion).ToList()
            ' The audit row is picked out by its new colour, since the boat also has rows from its
            ' creation.
            Dim modificada = filas.Single(Function(r) r.Cells("Color").Value.ToString() = "Verde agua")
            Assert.Equal(Color.SkyBlue, modificada.Cells("Color").Appearance.BackColor)
            Assert.NotEqual(Color.SkyBlue, modificada.Cells("NombreEmbarcacion").Appearance.BackColor)
            Assert.Empty(mensajes.Textos)
        End Using
    End Sub

End Class

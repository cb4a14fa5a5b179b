Imports Brivitia.Entidades

''' <summary>
''' Creates the cysabex_procesos database once (database/Brivitia.sql + CysaBex.sql) through the stand-in's command and
''' signs in the shipped user admin at the first branch, as the login does.
''' </summary>
Public Class BaseProcesos
    Public Sub New()
        Dim carpeta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "database")
        SqlServerStandIn.StandInDatabase.CreateDatabase("cysabex_procesos", Path.Combine(carpeta, "Brivitia.sql"), Path.Combine(carpeta, "CysaBex.sql"))
        Usuario.Actual = New Brivitia.Reglas.Usuarios().GetUno("admin")
    End Sub

    ''' <summary>Sets an application parameter as the settings screen stores it.</summary>
    Public Shared Sub Parametro(ByVal id As String, ByVal valor As String)
        Call New Brivitia.Reglas.Parametros().SetValor(id, valor)
    End Sub

    ''' <summary>
    ''' A client with a share, holder of a rack and of the boat in it, saved as the client and boat screens save them; datos fills in
    ''' what a job reads of the client before it is saved.
    ''' </summary>
    Public Shared Function NuevaEmbarcacion(ByVal nombre As String, Optional ByVal datos As Action(Of Brivitia.CysaBex.Entidades.Cliente) = Nothing) As Brivitia.CysaBex.Entidades.Embarcacion
        Dim cliente = BrivitiaCysaBexProcesos.Tests.Datos.NuevoCliente(nombre)
        cliente.Acciones.Add(New Brivitia.CysaBex.Entidades.AccionCliente With {.IdAccion = BrivitiaCysaBexProcesos.Tests.Datos.NuevaAccion().IdAccion,
                                                                              .Tipo = Brivitia.CysaBex.Entidades.AccionCliente.TipoCliente.T.ToString})
        Dim cama = BrivitiaCysaBexProcesos.Tests.Datos.NuevaCama("N1")
        cliente.Camas.Add(New Brivitia.CysaBex.Entidades.CamaCliente With {.IdCama = cama.IdCama, .Tipo = Brivitia.CysaBex.Entidades.CamaCliente.TipoCliente.TITULAR.ToString, .Cargos = True})
        If datos IsNot Nothing Then datos(cliente)
        Call New Brivitia.CysaBex.Cliente.Clientes().Insertar(cliente)
        Dim emb = BrivitiaCysaBexProcesos.Tests.Datos.NuevaEmbarcacion("Barco de " & nombre, cliente, cama)
        emb.FechaVtoPoliza = Today.AddDays(200)
        emb.FechaVtoElemSeguridad = Today.AddDays(200)
        Call New Brivitia.CysaBex.Cliente.Embarcaciones().Insertar(emb)
        Return emb
    End Function

    ''' <summary>A helmsman's licence class for the clients that carry a licence.</summary>
    Public Shared Sub TipoTimonel()
        Dim timoneles As New Brivitia.Reglas.TiposTimoneles()
        If timoneles.GetTodas().Count = 0 Then timoneles._Insertar(New Brivitia.Entidades.TipoTimonel With {.IdTipoTimonel = 1, .NombreTipoTimonel = "Timonel"})
    End Sub
End Class

<CollectionDefinition("cysabex_procesos")>
Public Class ColeccionProcesos
    Implements ICollectionFixture(Of BaseProcesos)
End Class

Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas

''' <summary>
''' The BaseSiClub parameter of the constructor is filled by the "siclub" collection. xUnit runs the
''' tests of one collection one after another, so they share the database without overlapping.
''' </summary>
<Collection("siclub")>
Public Class SociosTests

    ''' <summary>
    ''' Taking the fixture makes xUnit build it before any test of the class. The parameter is not
    ''' kept, because the tests call the shared members of BaseSiClub directly.
    ''' </summary>
    Public Sub New(ByVal bd As BaseSiClub)
    End Sub

    <Fact>
    Public Sub UnSocioSeCreaEditaYSeEncuentraConSuGrupoFamiliarYSusActividades()
        Dim idCategoria As Integer = NuevaCategoria(1000D)
        ' Activity 11 and its activity category 1 are inserted by SQL with fixed ids, and the call
        ' Actividades(11, 1) below names that pair.
        BaseSiClub.Ejecutar("INSERT INTO ActividadesSocios (IdActividad, NombreActividad) VALUES (11, 'Tenis')")
        BaseSiClub.Ejecutar("INSERT INTO CategoriasActividades (IdCategoriaActividad, NombreCategoriaActividad, IdActividad, ImporteCategoriaActividad) VALUES (1, 'Mensual', 11, 300)")
        Dim reglas As New Socios()

        ' The family member is inserted first, because the titular's family table lists its
        ' IdCliente, which the test reads back from the object after Insertar.
        Dim hijo As Socio = NuevoSocio("Gomez Ana", idCategoria)
        reglas.Insertar(hijo)
        Dim titular As Socio = NuevoSocio("Gomez Luis", idCategoria)
        titular.Actividades = Actividades(11, 1)
        ' The family table needs only an IdSocio column of type Long holding the IdCliente of each
        ' member.
        titular.GrupoFamiliar = New DataTable()
        titular.GrupoFamiliar.Columns.Add("IdSocio", GetType(Long))
        titular.GrupoFamiliar.Rows.Add(hijo.IdCliente)
        reglas.Insertar(titular)

        ' The titular is read back and edited, and Actividades is given again from the inserted
        ' object before Actualizar.
        Dim leido As Socio = reglas.GetUno(titular.IdCliente)
        leido.NombreCliente = "Gomez Luis Alberto"
        leido.Telefono = "4251111"
        leido.Usuario = "admin"
        leido.Actividades = titular.Actividades
        reglas.Actualizar(leido)

        ' "Luis Alberto" is only part of the new name, so GetPorNombre matches inside the name,
        ' and Single fails unless exactly one row matches.
        Dim encontrado As DataRow = reglas.GetPorNombre("Luis Alberto").Rows.Cast(Of DataRow).Single()
        Assert.Equal(titular.IdCliente, CLng(encontrado("IdCliente")))
        Dim otraVez As Socio = reglas.GetUno(titular.IdCliente)
        Assert.Equal("4251111", otraVez.Telefono)
        ' The edit doesn't touch the document number, which must survive Actualizar.
        Assert.Equal(titular.NroDocCliente, otraVez.NroDocCliente)
        ' Saving the family table links both ways: the child is listed in the titular's group, and
        ' its IdClienteCtaCte points to the titular.
        Assert.Equal(hijo.IdCliente, reglas.GetSociosFamiliar(titular.IdCliente).Single().IdSocio)
        Assert.Equal(titular.IdCliente, reglas.GetUno(hijo.IdCliente).IdClienteCtaCte)
        ' Each member is found with its own pair of flags: the titular with True, False and the
        ' family member with False, True.
        Assert.Equal(1, reglas.Get1PorCodigo(titular.CodigoCliente, True, False).Rows.Count)
        Assert.Equal(1, reglas.Get1PorCodigo(hijo.CodigoCliente, False, True).Rows.Count)
        Dim actividad As DataRow = New SociosActividades().GetSociosActividades(titular.IdCliente).Rows.Cast(Of DataRow).Single()
        Assert.Equal("Tenis", actividad("NombreActividad"))
        ' Two audit rows exist for the titular, one written by Insertar and one by Actualizar.
        Assert.Equal(2, BaseSiClub.Consultar("SELECT * FROM AuditoriaClientes WHERE IdCliente = " & titular.IdCliente).Rows.Count)
    End Sub

    <Fact>
    Public Sub ElInformeDeAuditoriaFiltraAltasYModificacionesDelSocio()
        Dim reglas As New Socios()
        Dim socio As Socio = NuevoSocio("Paz Elena", NuevaCategoria(500D))
        reglas.Insertar(socio)
        socio.Telefono = "155000"
        reglas.Actualizar(socio)
        ' Both dates are today, so the range covers the two writes just made; "A" keeps the insert
        ' and "M" keeps the update.
        Dim altas As DataTable = reglas.GetAuditoriaSocios(Date.Today, Date.Today, "DNI", socio.NroDocCliente, "A")
        Dim modificaciones As DataTable = reglas.GetAuditoriaSocios(Date.Today, Date.Today, "DNI", socio.NroDocCliente, "M")
        Assert.Equal("Paz Elena", altas.Rows.Cast(Of DataRow).Single()("NombreSocio"))
        Assert.Equal("155000", modificaciones.Rows.Cast(Of DataRow).Single()("Telefono"))
        ' "T" returns both rows.
        Assert.Equal(2, reglas.GetAuditoriaSocios(Date.Today, Date.Today, "DNI", socio.NroDocCliente, "T").Rows.Count)
    End Sub

    <Fact>
    Public Sub UnSocioSinTitularSeGrabaComoTitularYSeFacturaASiMismo()
        Dim reglas As New Socios()
        Dim socio As Socio = NuevoSocio("Ruiz Marta", NuevaCategoria(800D))
        reglas.Insertar(socio)
        Dim fila As DataRow = reglas.Get1PorCodigo(socio.CodigoCliente, True, False).Rows.Cast(Of DataRow).Single()
        ' No family or titular is given, so IdFacturarA holds the member's own IdCliente.
        Assert.Equal(socio.IdCliente, CLng(fila("IdFacturarA")))
    End Sub

    ''' <summary>The import's table with one row to import for the member's code.</summary>
    Private Shared Function FilaAImportar(ByVal socio As Socio) As DataTable
        ' Profession 1 is inserted only when it is missing, so every test can build a row, and
        ' NombreProfesion below names it.
        BaseSiClub.Ejecutar("INSERT INTO Profesiones (IdProfesion, NombreProfesion) SELECT 1, 'Contador' WHERE NOT EXISTS (SELECT 1 FROM Profesiones WHERE IdProfesion = 1)")
        ' Every column is untyped text, so flags and dates go in as strings such as "True" and
        ' "2020-03-01".
        Dim columnas = {"Importa", "CodigoCliente", "NombreCategoria", "Sexo", "FechaAlta", "FechaNacimiento", "NombreCobrador", "DireccionCobro", "NombreProfesion",
                        "TipoDocCliente", "NroDocCliente", "NombreCliente", "Direccion", "IdLocalidad", "Telefono", "CorreoElectronico", "Celular"}
        Dim dt As New DataTable()
        For Each c In columnas
            dt.Columns.Add(c)
        Next
        ' The address differs from the member's, so a test can tell that the import overwrote it;
        ' the category name is built from the member's IdCategoria.
        dt.Rows.Add("True", socio.CodigoCliente, "Categoria " & socio.IdCategoria, "M", "2020-03-01", "1980-05-10", "Cobrador", "Cordoba 100", "Contador",
                    "DNI", socio.NroDocCliente, socio.NombreCliente, "Cordoba 200", "1", "4300000", "", "")
        Return dt
    End Function

    <Fact>
    Public Sub ImportarUnSocioQueYaExisteConservaSusActividadesYSuFoto()
        BaseSiClub.Ejecutar("INSERT INTO ActividadesSocios (IdActividad, NombreActividad) VALUES (12, 'Natacion')")
        BaseSiClub.Ejecutar("INSERT INTO CategoriasActividades (IdCategoriaActividad, NombreCategoriaActividad, IdActividad, ImporteCategoriaActividad) VALUES (1, 'Libre', 12, 200)")
        Dim reglas As New Socios()
        Dim socio As Socio = NuevoSocio("Sosa Raul", NuevaCategoria(700D))
        socio.Actividades = Actividades(12, 1)
        socio.Foto = New Drawing.Bitmap(4, 4)
        reglas.Insertar(socio)

        ' The progress bar sits on no form, since ImportarSocios only needs an instance.
        reglas.ImportarSocios(1, FilaAImportar(socio), "admin", New Windows.Forms.ProgressBar())
        ' The imported address replaces the old one, while the activity and the photo, which the
        ' row doesn't carry, stay.
        Assert.Equal("Cordoba 200", reglas.GetUno(socio.IdCliente).Direccion)
        Assert.Equal(1, New SociosActividades().GetSociosActividades(socio.IdCliente).Rows.Count)
        Assert.NotNull(reglas.GetUno(socio.IdCliente).Foto)
    End Sub

    <Fact>
    Public Sub ImportarUnSocioQueYaExisteConservaSuSaldoPendiente()
        Dim reglas As New Socios()
        Dim socio As Socio = NuevoSocio("Ibarra Luz", NuevaCategoria(600D))
        reglas.Insertar(socio)
        ' A balance the shared customers table holds and no member screen writes.
        BaseSiClub.Ejecutar("UPDATE Clientes SET SaldoPendiente = 150 WHERE IdCliente = @p0", socio.IdCliente)

        reglas.ImportarSocios(1, FilaAImportar(socio), "admin", New Windows.Forms.ProgressBar())
        ' The balance must still be 150 after the import rewrote the customer row.
        Assert.Equal(150D, CDec(BaseSiClub.Consultar("SELECT SaldoPendiente FROM Clientes WHERE IdCliente = " & socio.IdCliente).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub UnSocioImportadoSinDocumentoSeLee()
        Dim reglas As New Socios()
        Dim socio As Socio = NuevoSocio("Rey Ana", NuevaCategoria(650D))
        Dim datos As DataTable = FilaAImportar(socio)
        ' The row to import carries a blank document type and number.
        datos.Rows(0)("TipoDocCliente") = ""
        datos.Rows(0)("NroDocCliente") = ""

        reglas.ImportarSocios(1, datos, "admin", New Windows.Forms.ProgressBar())
        ' The member is found by code, and its document number reads as 0.
        Assert.Equal(0L, reglas.GetUnoPorCodigo(socio.CodigoCliente).NroDocCliente)
    End Sub

    <Fact>
    Public Sub UnSocioQueNoExisteDaNadaPorCodigoYExcepcionPorId()
        Dim reglas As New Socios()
        ' A missing member gives Nothing when looked up by code but throws when looked up by id.
        Assert.Null(reglas.GetUnoPorCodigo(987654))
        Assert.Throws(Of Brivitia.Ayudantes.BrivitiaException)(Function() reglas.GetUno(987654))
    End Sub

End Class

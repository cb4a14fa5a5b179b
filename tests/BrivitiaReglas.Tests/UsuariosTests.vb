''' <summary>
''' Checks user sign-in and permissions against the database built by the shared BaseDeDatos
''' fixture. The constructor receives that fixture so xUnit creates it first. Sign-in is expected to
''' ignore case in the user id but not in the password. Menu entries and permissions are expected to
''' depend on the roles a user holds at the given branch.
''' </summary>
<Collection("Base")>
Public Class UsuariosTests

    Public Sub New(ByVal bd As BaseDeDatos)
    End Sub

    <Fact>
    Public Sub ElUsuarioEntregadoIngresaConSuSucursal()
        Dim usuarios As New Usuarios()
        ' The admin/admin user comes from the database script. The id is then looked up in
        ' capitals, so ids are expected to match regardless of case.
        Assert.True(usuarios.EsValido("admin", "admin"))
        Dim u As Brivitia.Entidades.Usuario = usuarios.GetUno("ADMIN")
        Assert.Equal("admin", u.Nombre)
        Assert.Equal(1, u.Sucursal.Id)
        Assert.Equal("admin", u.Sucursal.Usuario)
    End Sub

    <Fact>
    Public Sub UnaClaveEquivocadaOUnUsuarioInexistenteNoIngresan()
        Dim usuarios As New Usuarios()
        ' The password differs only in case and is expected to fail, so the password comparison is
        ' case-sensitive.
        Assert.False(usuarios.EsValido("admin", "Admin"))
        Assert.False(usuarios.EsValido("nadie", "admin"))
        ' EsValido returns False for an unknown id, but GetUno is expected to throw.
        Assert.Throws(Of Brivitia.Ayudantes.BrivitiaException)(Function() usuarios.GetUno("nadie"))
    End Sub

    <Fact>
    Public Sub ObtenerFuncionesDevuelveSoloLoQueLosRolesConcedenEnLaSucursalYElPadre()
        ' Ana holds CAJA at branch 1 and GERENCIA at branch 2. CAJA grants mnuVentas and Cobrar,
        ' and GERENCIA grants mnuVentas, Anular and mnuSueldos, so each branch should show a
        ' different menu.
        BaseDeDatos.Ejecutar(
            "INSERT INTO Sucursales (IdSucursal, IdEmpresa, Nombre, EstoyAca, SoyLaCentral) VALUES (2, 1, 'Norte', 0, 0);" &
            "INSERT INTO Usuarios (Id, Nombre, Clave, Activo) VALUES ('ana', 'Ana', 'x', 1);" &
            "INSERT INTO Roles (Id, Nombre) VALUES ('CAJA', 'Caja');" &
            "INSERT INTO Roles (Id, Nombre) VALUES ('GERENCIA', 'Gerencia');" &
            "INSERT INTO UsuariosRoles (IdUsuario, IdRol, IdSucursal) VALUES ('ana', 'CAJA', 1);" &
            "INSERT INTO UsuariosRoles (IdUsuario, IdRol, IdSucursal) VALUES ('ana', 'GERENCIA', 2);" &
            "INSERT INTO Funciones (Id, Nombre, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('mnuVentas', 'Ventas', 1, 0, 1, 1, NULL, 1, NULL, NULL);" &
            "INSERT INTO Funciones (Id, Nombre, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('mnuSueldos', 'Sueldos', 1, 0, 1, 1, NULL, 2, NULL, NULL);" &
            "INSERT INTO Funciones (Id, Nombre, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('Cobrar', 'Cobrar', 1, 1, 1, 1, 'mnuVentas', 1, 'Brivitia.X.Win', 'Cobros');" &
            "INSERT INTO Funciones (Id, Nombre, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla) VALUES ('Anular', 'Anular', 1, 1, 1, 1, 'mnuVentas', 2, 'Brivitia.X.Win', 'Anulaciones');" &
            "INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('CAJA', 'mnuVentas');" &
            "INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('CAJA', 'Cobrar');" &
            "INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('GERENCIA', 'mnuVentas');" &
            "INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('GERENCIA', 'Anular');" &
            "INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('GERENCIA', 'mnuSueldos');")
        Dim usuarios As New Usuarios()

        ' Nothing as parent asks for top-level entries. At branch 1 only CAJA counts, so
        ' mnuSueldos is left out.
        Dim raiz As DataTable = usuarios.ObtenerFunciones("ana", 1, Nothing)
        Assert.Equal({"mnuVentas"}, raiz.Rows.Cast(Of DataRow).Select(Function(r) r("Id").ToString()))
        ' Anular is also a child of mnuVentas, but only GERENCIA grants it, and Ana holds that
        ' role only at branch 2.
        Dim hijos As DataTable = usuarios.ObtenerFunciones("ana", 1, "mnuVentas")
        Assert.Equal({"Cobrar"}, hijos.Rows.Cast(Of DataRow).Select(Function(r) r("Id").ToString()))
        Assert.Equal("Brivitia.X.Win", hijos.Rows(0)("Archivo"))
        Assert.Equal("Cobros", hijos.Rows(0)("Pantalla"))
        Assert.True(CBool(hijos.Rows(0)("EsBoton")))

        ' Assert.Equal compares sequences in order, so the entries must come back in Posicion
        ' order, 1 then 2.
        Assert.Equal({"mnuVentas", "mnuSueldos"}, usuarios.ObtenerFunciones("ana", 2, Nothing).Rows.Cast(Of DataRow).Select(Function(r) r("Id").ToString()))
        Assert.True(usuarios.TienePermisos("ana", 2, "Anular"))
        Assert.False(usuarios.TienePermisos("ana", 1, "Anular"))
    End Sub

End Class

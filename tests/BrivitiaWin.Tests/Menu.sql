-- Test data: a user 'vendedor' (password 'clave') whose role VENTAS is granted one menu and the
-- screen under it; a second menu is granted to ADMIN only.
INSERT INTO Usuarios (Id, Nombre, Clave, Activo, NivelAutorizacion) VALUES ('vendedor', 'Vendedor', 'clave', 1, 1);
INSERT INTO Roles (Id, Nombre, Descripcion) VALUES ('VENTAS', 'Ventas', 'Ventas');
INSERT INTO UsuariosRoles (IdUsuario, IdRol, IdSucursal) VALUES ('vendedor', 'VENTAS', 1);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('MNU_VENTAS', 'Ventas', 'Ventas', 1, 0, 1, 1, NULL, 1, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('VISOR', 'Visor de reportes', 'Visor', 1, 0, 1, 1, 'MNU_VENTAS', 1, 'Brivitia.Win', 'VisorReportes');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('MNU_SISTEMA', 'Sistema', 'Sistema', 1, 0, 1, 1, NULL, 2, NULL, NULL);
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('VENTAS', 'MNU_VENTAS');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('VENTAS', 'VISOR');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'MNU_SISTEMA');

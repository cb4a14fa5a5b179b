-- Tablas compartidas por todos los sistemas: sucursales, usuarios, roles, funciones (filas del
-- menú y permisos), los vínculos entre ellos y los parámetros; con la primera sucursal y el
-- primer usuario (admin / admin) con el rol ADMIN en esa sucursal.
-- Cada vertical agrega sus Funciones (una por pantalla o informe) y las concede al rol ADMIN
-- en RolesFunciones.

CREATE TABLE Sucursales (
    IdSucursal int NOT NULL PRIMARY KEY,
    IdEmpresa int NOT NULL,
    Nombre varchar(100) NOT NULL,
    Direccion varchar(200) NULL,
    IdLocalidad int NULL,
    Telefono varchar(50) NULL,
    Correo varchar(100) NULL,
    FechaInicioActiv datetime NULL,
    EstoyAca bit NOT NULL,
    SoyLaCentral bit NOT NULL,
    IdSucursalAsociada int NULL,
    ColorSucursal int NULL
);

CREATE TABLE Usuarios (
    Id varchar(50) NOT NULL PRIMARY KEY,
    Nombre varchar(100) NOT NULL,
    Clave varchar(100) NOT NULL,
    Activo bit NOT NULL,
    NivelAutorizacion smallint NULL
);

CREATE TABLE Roles (
    Id varchar(50) NOT NULL PRIMARY KEY,
    Nombre varchar(100) NOT NULL,
    Descripcion varchar(250) NULL
);

CREATE TABLE UsuariosRoles (
    IdUsuario varchar(50) NOT NULL,
    IdRol varchar(50) NOT NULL,
    IdSucursal int NOT NULL,
    PRIMARY KEY (IdUsuario, IdRol, IdSucursal)
);

CREATE TABLE Funciones (
    Id varchar(100) NOT NULL PRIMARY KEY,
    Nombre varchar(100) NOT NULL,
    Descripcion varchar(250) NULL,
    EsMenu bit NOT NULL,
    EsBoton bit NOT NULL,
    Enabled bit NOT NULL,
    Visible bit NOT NULL,
    IdPadre varchar(100) NULL,
    Posicion int NOT NULL,
    Clase varchar(100) NULL,
    Archivo varchar(100) NULL,
    Pantalla varchar(100) NULL,
    Icono varbinary(max) NULL
);

CREATE TABLE RolesFunciones (
    IdRol varchar(50) NOT NULL,
    IdFuncion varchar(100) NOT NULL,
    PRIMARY KEY (IdRol, IdFuncion)
);

CREATE TABLE Parametros (
    IdEmpresa int NOT NULL DEFAULT 1,
    IdParametro varchar(100) NOT NULL,
    DescripcionParametro varchar(250) NULL,
    ValorParametro varchar(max) NULL,
    CategoriaParametro varchar(100) NULL,
    PRIMARY KEY (IdEmpresa, IdParametro)
);

INSERT INTO Sucursales (IdSucursal, IdEmpresa, Nombre, Direccion, Telefono, Correo, EstoyAca, SoyLaCentral)
VALUES (1, 1, 'Casa Central', '', '', '', 1, 1);

INSERT INTO Usuarios (Id, Nombre, Clave, Activo, NivelAutorizacion) VALUES ('admin', 'Administrador', 'admin', 1, 9);

INSERT INTO Roles (Id, Nombre, Descripcion) VALUES ('ADMIN', 'Administrador', 'Todas las funciones');

INSERT INTO UsuariosRoles (IdUsuario, IdRol, IdSucursal) VALUES ('admin', 'ADMIN', 1);

INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'NOMBREEMPRESA', 'Nombre de la empresa', 'Empresa');

-- Correo (Interfases): las bandejas que se copian del servidor (IdBandeja es la clave de sus
-- mensajes, RutaBandeja la carpeta del servidor), los mensajes copiados con su vínculo a un
-- cliente (CLI) o proveedor (PRV), los nombres de sus adjuntos y los correos de los contactos de
-- los clientes.
CREATE TABLE Bandejas (
    IdBandeja varchar(20) NOT NULL PRIMARY KEY,
    RutaBandeja varchar(200) NOT NULL,
    TipoBandeja varchar(20) NOT NULL
);

CREATE TABLE Mensajes (
    IdBandeja varchar(20) NOT NULL,
    IdMensaje int NOT NULL,
    IdUsuario varchar(50) NULL,
    Uids int NOT NULL,
    Asunto varchar(max) NULL,
    Remitente varchar(max) NULL,
    Destinatarios varchar(max) NULL,
    CopiaPara varchar(max) NULL,
    CopiaOculta varchar(max) NULL,
    FechaEnvio datetime NULL,
    CuerpoTexto varchar(max) NULL,
    CuerpoHtml varchar(max) NULL,
    Leido bit NOT NULL,
    TipoContacto varchar(3) NULL,
    IdCliente bigint NULL,
    IdProveedor bigint NULL,
    Adjuntos bit NOT NULL,
    PRIMARY KEY (IdBandeja, IdMensaje)
);

CREATE TABLE MensajesAdjuntos (
    IdBandeja varchar(20) NOT NULL,
    IdMensaje int NOT NULL,
    IdUsuario varchar(50) NULL,
    IdAdjunto int NOT NULL,
    NombAdjun varchar(500) NULL
);

CREATE TABLE ClientesContactos (
    IdCliente bigint NOT NULL,
    IdContacto int NOT NULL,
    CorreoElectronico varchar(100) NULL,
    PRIMARY KEY (IdCliente, IdContacto)
);

INSERT INTO Bandejas (IdBandeja, RutaBandeja, TipoBandeja) VALUES ('INBOX', 'INBOX', 'CORREO');
INSERT INTO Bandejas (IdBandeja, RutaBandeja, TipoBandeja) VALUES ('SENTS', 'Sent', 'CORREO');

-- Customers and suppliers in the columns that Interfases reads (code, name, WhatsApp, mobile, phone, mail).
-- The vertical that runs Interfases holds these tables in its own script; no script in database/ has the
-- WhatsApp column yet, so the tests create them here, with the contacts' mails of ClientesContactos
-- (database/Brivitia.sql).
CREATE TABLE Clientes (
    IdCliente bigint NOT NULL PRIMARY KEY,
    CodigoCliente bigint NOT NULL,
    NombreCliente varchar(100) NOT NULL,
    WhatsApp varchar(50) NULL,
    Celular varchar(50) NULL,
    Telefono varchar(50) NULL,
    CorreoElectronico varchar(100) NULL
);

CREATE TABLE Proveedores (
    IdProveedor bigint NOT NULL PRIMARY KEY,
    CodigoProveedor bigint NOT NULL,
    NombreProveedor varchar(100) NOT NULL,
    WhatsApp varchar(50) NULL,
    Celular varchar(50) NULL,
    Telefono varchar(50) NULL,
    CorreoElectronico varchar(100) NULL
);

INSERT INTO Clientes VALUES (1, 20, 'López Pérez', '+5493410001', '3410001', '4210001', 'lopez@cliente.com');
INSERT INTO Clientes VALUES (2, 1205, 'Ana Gómez', '+5493410002', '3410002', '4210002', 'ana@cliente.com');
INSERT INTO Clientes VALUES (3, 300, 'Carlos Perales', '+5493410003', '3410003', '4210003', NULL);

INSERT INTO ClientesContactos (IdCliente, IdContacto, CorreoElectronico) VALUES (3, 1, 'compras@perales.com');

INSERT INTO Proveedores VALUES (10, 1205, 'Zeta SA', '+5493410010', '3410010', '4210010', 'ventas@zeta.com');
INSERT INTO Proveedores VALUES (11, 20, 'Alfa SRL', '+5493410011', '3410011', '4210011', NULL);
INSERT INTO Proveedores VALUES (12, 33, 'Beta SA', '+5493410012', '3410012', '4210012', NULL);

-- CysaBex (marina) database, added to database/Brivitia.sql: the tables and rows of the marina's parts.

-- Menu rows of the CysaBex program (012): one per screen that nothing else opens, under the main window's
-- ribbon tabs (the Id of a top row is the key of a tab its designer holds), granted to the role ADMIN.
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Administracion', 'Administración', 'Administración', 1, 0, 1, 1, NULL, 100, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ClientesABM', 'Clientes', 'Clientes', 1, 0, 1, 1, 'Administracion', 101, 'Brivitia.CysaBex.Win', 'ClientesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.EmbarcacionesABM', 'Embarcaciones', 'Embarcaciones', 1, 0, 1, 1, 'Administracion', 102, 'Brivitia.CysaBex.Win', 'EmbarcacionesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.CamasABM', 'Camas', 'Camas', 1, 0, 1, 1, 'Administracion', 103, 'Brivitia.CysaBex.Win', 'CamasABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.AccionesABM', 'Acciones', 'Acciones', 1, 0, 1, 1, 'Administracion', 104, 'Brivitia.CysaBex.Win', 'AccionesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.EmbarcacionesClientes', 'Asociar Clientes a Embarcaciones', 'Asociar Clientes a Embarcaciones', 1, 0, 1, 1, 'Administracion', 105, 'Brivitia.CysaBex.Win', 'EmbarcacionesClientes');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.NovedadesABM', 'Novedades', 'Novedades', 1, 0, 1, 1, 'Administracion', 106, 'Brivitia.CysaBex.Win', 'NovedadesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.CRMNovedadesABM', 'Novedades CRM', 'Novedades CRM', 1, 0, 1, 1, 'Administracion', 107, 'Brivitia.CysaBex.Win', 'CRMNovedadesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ImpresionCredencial', 'Impresión de Credencial', 'Impresión de Credencial', 1, 0, 1, 1, 'Administracion', 108, 'Brivitia.CysaBex.Win', 'ImpresionCredencial');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ImpresionIdentificacionEmbarcacion', 'Impresión de Identificación de Embarcación', 'Impresión de Identificación de Embarcación', 1, 0, 1, 1, 'Administracion', 109, 'Brivitia.CysaBex.Win', 'ImpresionIdentificacionEmbarcacion');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ImportarEmbarcacionesExcel', 'Importar Embarcaciones desde Excel', 'Importar Embarcaciones desde Excel', 1, 0, 1, 1, 'Administracion', 110, 'Brivitia.CysaBex.Win', 'ImportarEmbarcacionesExcel');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ExportEmbarcacionePrefectura', 'Exportación de Embarcaciones para Prefectura', 'Exportación de Embarcaciones para Prefectura', 1, 0, 1, 1, 'Administracion', 111, 'Brivitia.CysaBex.Win', 'ExportEmbarcacionePrefectura');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Logistica', 'Logística', 'Logística', 1, 0, 1, 1, NULL, 200, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.RecepcionDeEmbarcaciones', 'Recepción de Embarcaciones', 'Recepción de Embarcaciones', 1, 0, 1, 1, 'Logistica', 201, 'Brivitia.CysaBex.Win', 'RecepcionDeEmbarcaciones');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.RetiroDeEmbarcaciones', 'Retiro de Embarcaciones', 'Retiro de Embarcaciones', 1, 0, 1, 1, 'Logistica', 202, 'Brivitia.CysaBex.Win', 'RetiroDeEmbarcaciones');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ReservasDeBotado', 'Reservas de Botado', 'Reservas de Botado', 1, 0, 1, 1, 'Logistica', 203, 'Brivitia.CysaBex.Win', 'ReservasDeBotado');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ReservasDeBotadoExpress', 'Reservas de Botado (Express)', 'Reservas de Botado (Express)', 1, 0, 1, 1, 'Logistica', 204, 'Brivitia.CysaBex.Win', 'ReservasDeBotadoExpress');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ReservasDeBotadoSeleccion', 'Reservas de Botado (Kiosco)', 'Reservas de Botado (Kiosco)', 1, 0, 1, 1, 'Logistica', 205, 'Brivitia.CysaBex.Win', 'ReservasDeBotadoSeleccion');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ReservasDeBotadoTactil', 'Reservas de Botado (Táctil)', 'Reservas de Botado (Táctil)', 1, 0, 1, 1, 'Logistica', 206, 'Brivitia.CysaBex.Win', 'ReservasDeBotadoTactil');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ConfirmarTurnoMovil', 'Confirmar Turno del Móvil', 'Confirmar Turno del Móvil', 1, 0, 1, 1, 'Logistica', 207, 'Brivitia.CysaBex.Win', 'ConfirmarTurnoMovil');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.Botado', 'Botado', 'Botado', 1, 0, 1, 1, 'Logistica', 208, 'Brivitia.CysaBex.Win', 'Botado');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.Izado', 'Izado', 'Izado', 1, 0, 1, 1, 'Logistica', 209, 'Brivitia.CysaBex.Win', 'Izado');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.TableroPartidas', 'Tablero de Partidas', 'Tablero de Partidas', 1, 0, 1, 1, 'Logistica', 210, 'Brivitia.CysaBex.Win', 'TableroPartidas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.TableroPartidasGral3', 'Tablero General de Partidas (3 naves)', 'Tablero General de Partidas (3 naves)', 1, 0, 1, 1, 'Logistica', 211, 'Brivitia.CysaBex.Win', 'TableroPartidasGral3');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.TableroPartidasGral2', 'Tablero General de Partidas (2 naves)', 'Tablero General de Partidas (2 naves)', 1, 0, 1, 1, 'Logistica', 212, 'Brivitia.CysaBex.Win', 'TableroPartidasGral2');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.TableroPartidasGral1', 'Tablero General de Partidas (1 nave)', 'Tablero General de Partidas (1 nave)', 1, 0, 1, 1, 'Logistica', 213, 'Brivitia.CysaBex.Win', 'TableroPartidasGral1');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.IngresoAlComplejo', 'Ingreso al Complejo', 'Ingreso al Complejo', 1, 0, 1, 1, 'Logistica', 214, 'Brivitia.CysaBex.Win', 'IngresoAlComplejo');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.TurnosABM', 'Turnos', 'Turnos', 1, 0, 1, 1, 'Logistica', 215, 'Brivitia.CysaBex.Win', 'TurnosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.AsignacionDeServicios', 'Asignación de Servicios', 'Asignación de Servicios', 1, 0, 1, 1, 'Logistica', 216, 'Brivitia.CysaBex.Win', 'AsignacionDeServicios');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CuentasCorrientes', 'Cuentas Corrientes Clientes', 'Cuentas Corrientes Clientes', 1, 0, 1, 1, NULL, 300, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.AdicionalesCamas', 'Asignación de Adicionales a Camas', 'Asignación de Adicionales a Camas', 1, 0, 1, 1, 'CuentasCorrientes', 301, 'Brivitia.CysaBex.Win', 'AdicionalesCamas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.AdicionalesClientes', 'Asignación de Adicionales a Clientes', 'Asignación de Adicionales a Clientes', 1, 0, 1, 1, 'CuentasCorrientes', 302, 'Brivitia.CysaBex.Win', 'AdicionalesClientes');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ModificarImporteAdicional', 'Modificar Importe de Adicional', 'Modificar Importe de Adicional', 1, 0, 1, 1, 'CuentasCorrientes', 303, 'Brivitia.CysaBex.Win', 'ModificarImporteAdicional');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ModificarImporteAdicionalPorCliente', 'Modificar Importe de Adicional por Cliente', 'Modificar Importe de Adicional por Cliente', 1, 0, 1, 1, 'CuentasCorrientes', 304, 'Brivitia.CysaBex.Win', 'ModificarImporteAdicionalPorCliente');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.GeneracionLiquidacion', 'Generar Liquidación de Cargos', 'Generar Liquidación de Cargos', 1, 0, 1, 1, 'CuentasCorrientes', 305, 'Brivitia.CysaBex.Win', 'GeneracionLiquidacion');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.GeneracionLiquidacionPorCama', 'Liquidación de Expensas', 'Liquidación de Expensas', 1, 0, 1, 1, 'CuentasCorrientes', 306, 'Brivitia.CysaBex.Win', 'GeneracionLiquidacionPorCama');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.GenerarFacturasDeCargos', 'Generar Facturas de Cargos', 'Generar Facturas de Cargos', 1, 0, 1, 1, 'CuentasCorrientes', 307, 'Brivitia.CysaBex.Win', 'GenerarFacturasDeCargos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.GenerarFacturasDeCargosHistoricos', 'Generar Facturas de Cargos (Histórico)', 'Generar Facturas de Cargos (Histórico)', 1, 0, 1, 1, 'CuentasCorrientes', 308, 'Brivitia.CysaBex.Win', 'GenerarFacturasDeCargosHistoricos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ImpresionCargos', 'Impresión de Cargos', 'Impresión de Cargos', 1, 0, 1, 1, 'CuentasCorrientes', 309, 'Brivitia.CysaBex.Win', 'ImpresionCargos');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ImpresionDeExpensas', 'Impresión de Expensas', 'Impresión de Expensas', 1, 0, 1, 1, 'CuentasCorrientes', 310, 'Brivitia.CysaBex.Win', 'ImpresionDeExpensas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Bancos', 'Bancos', 'Bancos', 1, 0, 1, 1, NULL, 400, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.GenerarGananciasAInversionistas', 'Generar Ganancias a Inversionistas', 'Generar Ganancias a Inversionistas', 1, 0, 1, 1, 'Bancos', 401, 'Brivitia.CysaBex.Win', 'GenerarGananciasAInversionistas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.GenerarGananciasPropietarios', 'Generar Ganancias a Propietarios', 'Generar Ganancias a Propietarios', 1, 0, 1, 1, 'Bancos', 402, 'Brivitia.CysaBex.Win', 'GenerarGananciasPropietarios');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.GenerarPagosAInversionistas', 'Generar Archivos de Pagos a Inversionistas', 'Generar Archivos de Pagos a Inversionistas', 1, 0, 1, 1, 'Bancos', 403, 'Brivitia.CysaBex.Win', 'GenerarPagosAInversionistas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.RecepPagoAInversionistas', 'Leer Archivo de Respuesta de Pago a Inversionistas', 'Leer Archivo de Respuesta de Pago a Inversionistas', 1, 0, 1, 1, 'Bancos', 404, 'Brivitia.CysaBex.Win', 'RecepPagoAInversionistas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Estadisticas', 'Estadísticas', 'Estadísticas', 1, 0, 1, 1, NULL, 500, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfAcciones', 'Informe de Acciones', 'Informe de Acciones', 1, 0, 1, 1, 'Estadisticas', 501, 'Brivitia.CysaBex.Win', 'InfAcciones');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfAuditoEmbarcacionesClientes', 'Informe de Auditoría Embarcaciones-Clientes', 'Informe de Auditoría Embarcaciones-Clientes', 1, 0, 1, 1, 'Estadisticas', 502, 'Brivitia.CysaBex.Win', 'InfAuditoEmbarcacionesClientes');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfAuditoriaClientes', 'Informe de Auditoría Clientes', 'Informe de Auditoría Clientes', 1, 0, 1, 1, 'Estadisticas', 503, 'Brivitia.CysaBex.Win', 'InfAuditoriaClientes');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfAuditoriaEmbarcaciones', 'Informe de Auditoría Embarcaciones', 'Informe de Auditoría Embarcaciones', 1, 0, 1, 1, 'Estadisticas', 504, 'Brivitia.CysaBex.Win', 'InfAuditoriaEmbarcaciones');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfClientes', 'Informe de Clientes', 'Informe de Clientes', 1, 0, 1, 1, 'Estadisticas', 505, 'Brivitia.CysaBex.Win', 'InfClientes');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfEmbarcaciones', 'Informe de Embarcaciones', 'Informe de Embarcaciones', 1, 0, 1, 1, 'Estadisticas', 506, 'Brivitia.CysaBex.Win', 'InfEmbarcaciones');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfEmbarcacionesEnGuarderia', 'Informe de Embarcaciones en Guardería', 'Informe de Embarcaciones en Guardería', 1, 0, 1, 1, 'Estadisticas', 507, 'Brivitia.CysaBex.Win', 'InfEmbarcacionesEnGuarderia');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfEmbarcacionesYClientes', 'Informe de Embarcaciones y Clientes', 'Informe de Embarcaciones y Clientes', 1, 0, 1, 1, 'Estadisticas', 508, 'Brivitia.CysaBex.Win', 'InfEmbarcacionesYClientes');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfReservas', 'Informe de Reservas', 'Informe de Reservas', 1, 0, 1, 1, 'Estadisticas', 509, 'Brivitia.CysaBex.Win', 'InfReservas');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfServicios', 'Informe de Servicios', 'Informe de Servicios', 1, 0, 1, 1, 'Estadisticas', 510, 'Brivitia.CysaBex.Win', 'InfServicios');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfTurnosCalendarios', 'Informe de Turnos', 'Informe de Turnos', 1, 0, 1, 1, 'Estadisticas', 511, 'Brivitia.CysaBex.Win', 'InfTurnosCalendarios');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.InfVencimientoDocumentacion', 'Informe de Vencimiento de Documentación', 'Informe de Vencimiento de Documentación', 1, 0, 1, 1, 'Estadisticas', 512, 'Brivitia.CysaBex.Win', 'InfVencimientoDocumentacion');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.CamasEstadosGrafico', 'Gráfico de Estados de Camas', 'Gráfico de Estados de Camas', 1, 0, 1, 1, 'Estadisticas', 513, 'Brivitia.CysaBex.Win', 'CamasEstadosGrafico');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.EmbarcacionesEstadosGrafico', 'Estados de Embarcaciones', 'Estados de Embarcaciones', 1, 0, 1, 1, 'Estadisticas', 514, 'Brivitia.CysaBex.Win', 'EmbarcacionesEstadosGrafico');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.EstadBotadoGrafico', 'Estadística de Botados', 'Estadística de Botados', 1, 0, 1, 1, 'Estadisticas', 515, 'Brivitia.CysaBex.Win', 'EstadBotadoGrafico');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Configuracion', 'Configuración', 'Configuración', 1, 0, 1, 1, NULL, 600, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.AdicionalesLiquidacionABM', 'Adicionales', 'Adicionales', 1, 0, 1, 1, 'Configuracion', 601, 'Brivitia.CysaBex.Win', 'AdicionalesLiquidacionABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.CondicionesGananciasABM', 'Condiciones de Ganancias', 'Condiciones de Ganancias', 1, 0, 1, 1, 'Configuracion', 602, 'Brivitia.CysaBex.Win', 'CondicionesGananciasABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.CondicionesIngresosBrutosABM', 'Condiciones de Ingresos Brutos', 'Condiciones de Ingresos Brutos', 1, 0, 1, 1, 'Configuracion', 603, 'Brivitia.CysaBex.Win', 'CondicionesIngresosBrutosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.MotivosRetirosABM', 'Motivos de Retiros', 'Motivos de Retiros', 1, 0, 1, 1, 'Configuracion', 604, 'Brivitia.CysaBex.Win', 'MotivosRetirosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.NovedadesEstadosABM', 'Estados de Novedades', 'Estados de Novedades', 1, 0, 1, 1, 'Configuracion', 605, 'Brivitia.CysaBex.Win', 'NovedadesEstadosABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ServiciosEmbarcacionesABM', 'Servicios de Embarcaciones', 'Servicios de Embarcaciones', 1, 0, 1, 1, 'Configuracion', 606, 'Brivitia.CysaBex.Win', 'ServiciosEmbarcacionesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.TiposCombustiblesABM', 'Combustibles', 'Combustibles', 1, 0, 1, 1, 'Configuracion', 607, 'Brivitia.CysaBex.Win', 'TiposCombustiblesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.TiposVencimientosEmbarcacionesDetalle', 'Tipos de Vencimientos de Embarcaciones', 'Tipos de Vencimientos de Embarcaciones', 1, 0, 1, 1, 'Configuracion', 608, 'Brivitia.CysaBex.Win', 'TiposVencimientosEmbarcacionesDetalle');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.CRMTiposNovedadesABM', 'Tipos de Novedades CRM', 'Tipos de Novedades CRM', 1, 0, 1, 1, 'Configuracion', 609, 'Brivitia.CysaBex.Win', 'CRMTiposNovedadesABM');
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('CysaBex.ParametrosAplicacion', 'Parámetros Adicionales', 'Parámetros Adicionales', 1, 0, 1, 1, 'Configuracion', 610, 'Brivitia.CysaBex.Win', 'ParametrosAplicacion');
-- Permissions that the client detail screen asks for (not menu entries).
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Clientes-ImprimirCredencial', 'Imprimir Credencial', 'Imprimir la credencial del cliente', 0, 0, 1, 1, NULL, 900, NULL, NULL);
INSERT INTO Funciones (Id, Nombre, Descripcion, EsMenu, EsBoton, Enabled, Visible, IdPadre, Posicion, Archivo, Pantalla)
VALUES ('Clientes-NivelAutorizacion', 'Nivel de Autorización', 'Ver el nivel de autorización del cliente', 0, 0, 1, 1, NULL, 901, NULL, NULL);
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Administracion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ClientesABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.EmbarcacionesABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.CamasABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.AccionesABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.EmbarcacionesClientes');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.NovedadesABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.CRMNovedadesABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ImpresionCredencial');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ImpresionIdentificacionEmbarcacion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ImportarEmbarcacionesExcel');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ExportEmbarcacionePrefectura');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Logistica');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.RecepcionDeEmbarcaciones');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.RetiroDeEmbarcaciones');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ReservasDeBotado');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ReservasDeBotadoExpress');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ReservasDeBotadoSeleccion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ReservasDeBotadoTactil');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ConfirmarTurnoMovil');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.Botado');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.Izado');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.TableroPartidas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.TableroPartidasGral3');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.TableroPartidasGral2');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.TableroPartidasGral1');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.IngresoAlComplejo');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.TurnosABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.AsignacionDeServicios');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CuentasCorrientes');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.AdicionalesCamas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.AdicionalesClientes');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ModificarImporteAdicional');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ModificarImporteAdicionalPorCliente');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.GeneracionLiquidacion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.GeneracionLiquidacionPorCama');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.GenerarFacturasDeCargos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.GenerarFacturasDeCargosHistoricos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ImpresionCargos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ImpresionDeExpensas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Bancos');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.GenerarGananciasAInversionistas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.GenerarGananciasPropietarios');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.GenerarPagosAInversionistas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.RecepPagoAInversionistas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Estadisticas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfAcciones');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfAuditoEmbarcacionesClientes');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfAuditoriaClientes');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfAuditoriaEmbarcaciones');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfClientes');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfEmbarcaciones');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfEmbarcacionesEnGuarderia');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfEmbarcacionesYClientes');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfReservas');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfServicios');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfTurnosCalendarios');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.InfVencimientoDocumentacion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.CamasEstadosGrafico');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.EmbarcacionesEstadosGrafico');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.EstadBotadoGrafico');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Configuracion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.AdicionalesLiquidacionABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.CondicionesGananciasABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.CondicionesIngresosBrutosABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.MotivosRetirosABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.NovedadesEstadosABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ServiciosEmbarcacionesABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.TiposCombustiblesABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.TiposVencimientosEmbarcacionesDetalle');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.CRMTiposNovedadesABM');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'CysaBex.ParametrosAplicacion');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Clientes-ImprimirCredencial');
INSERT INTO RolesFunciones (IdRol, IdFuncion) VALUES ('ADMIN', 'Clientes-NivelAutorizacion');

using System;
using System.Data;
using System.Windows.Forms;
using Brivitia.Controles;

namespace Brivitia.Win
{
    /// <summary>
    /// Helpers shared by the screens: the company name and the loading of combo boxes.
    /// </summary>
    public class Publicos
    {
        public static string NombreEmpresa
        {
            get { return Brivitia.Reglas.Publicos.NombreEmpresa; }
        }

        /// <summary>
        /// The company logo: LOGOEMPRESA.jpeg in the system's local folder (the reports take it as a parameter).
        /// </summary>
        public static string NombreLogo
        {
            get { return Brivitia.Entidades.Publicos.CarpetaBrivitia + "LOGOEMPRESA.jpeg"; }
        }

        /// <summary>
        /// Which of a client's addresses the mails go to (a Brivitia.Entidades.Cliente.ConfiguracionMail name, stored as
        /// the parameter ConfiguracionMail; by default CorreoElectronico).
        /// </summary>
        public static string ConfiguraciónMail
        {
            get { return new Brivitia.Reglas.Parametros().GetValorPD("ConfiguracionMail", Brivitia.Entidades.Cliente.ConfiguracionMail.CorreoElectronico.ToString()); }
        }

        public static bool PasajeComprasIncluyeImpuestos
        {
            get { return Brivitia.Reglas.Publicos.PasajeComprasIncluyeImpuestos; }
        }

        /// <summary>
        /// The enum value's name with "_" shown as a space.
        /// </summary>
        public static string GetEnumString(Enum valor)
        {
            return valor.ToString().Replace("_", " ");
        }

        /// <summary>
        /// Fills cmb with the values of tipo (value: the enum value, text: its name). conTodos adds a
        /// first row "TODOS" with value -1; seleccionaPrimero selects the first row.
        /// </summary>
        public void CargaComboDesdeEnum(Brivitia.Controles.ComboBox cmb, Type tipo, bool conTodos, bool seleccionaPrimero,
            bool valorComoTexto = false, string textoTodos = "TODOS")
        {
            var dt = new DataTable();
            dt.Columns.Add("Valor", valorComoTexto ? typeof(string) : typeof(object));
            dt.Columns.Add("Nombre", typeof(string));
            if (conTodos)
            {
                dt.Rows.Add(valorComoTexto ? (object)textoTodos : -1, textoTodos);
            }
            foreach (Enum valor in Enum.GetValues(tipo))
            {
                dt.Rows.Add(valorComoTexto ? (object)valor.ToString() : valor, GetEnumString(valor));
            }
            cmb.DataSource = null;
            cmb.DisplayMember = "Nombre";
            cmb.ValueMember = "Valor";
            cmb.DataSource = dt;
            cmb.SelectedIndex = seleccionaPrimero && dt.Rows.Count > 0 ? 0 : -1;
        }

        /// <summary>
        /// Fills cmb with the users (value and text: the user id).
        /// </summary>
        public void CargaComboUsuarios(Brivitia.Controles.ComboBox cmb)
        {
            DataTable dt = new Brivitia.Reglas.Usuarios().GetAll();
            cmb.DataSource = null;
            cmb.DisplayMember = dt.Columns[0].ColumnName;
            cmb.ValueMember = dt.Columns[0].ColumnName;
            cmb.DataSource = dt;
            cmb.SelectedIndex = -1;
        }

        /// <summary>
        /// Fills cmb with the forms of payment of one kind of document (value: IdFormasPago, text:
        /// NombreFormasPago) and selects seleccionado when given, else the first.
        /// </summary>
        public void CargaComboFormasDePago(Brivitia.Controles.ComboBox cmb, string tipo, object seleccionado)
        {
            DataTable dt = new Brivitia.Reglas.VentasFormasPago().GetPorTipo(tipo);
            cmb.DataSource = null;
            cmb.DisplayMember = "NombreFormasPago";
            cmb.ValueMember = "IdFormasPago";
            cmb.DataSource = dt;
            if (seleccionado != null) cmb.SelectedValue = seleccionado;
            else cmb.SelectedIndex = dt.Rows.Count > 0 ? 0 : -1;
        }

        /// <summary>
        /// Fills cmb with the kinds of movement (value: IdTipoMovimiento, text: NombreTipoMovimiento), none selected.
        /// </summary>
        public void CargaComboTiposMovimientos(Brivitia.Controles.ComboBox cmb)
        {
            DataTable dt = new Brivitia.Reglas.TiposMovimientos().GetAll();
            cmb.DataSource = null;
            cmb.DisplayMember = "NombreTipoMovimiento";
            cmb.ValueMember = "IdTipoMovimiento";
            cmb.DataSource = dt;
            cmb.SelectedIndex = -1;
        }

        /// <summary>
        /// A searcher that shows every column of its data as it comes, under the title.
        /// </summary>
        public static void PreparaGrillaAutomatico(Brivitia.Controles.Buscador2 buscador, string titulo)
        {
            if (buscador.ConfigBuscador == null) buscador.ConfigBuscador = new Brivitia.Controles.ConfigBuscador();
            buscador.ConfigBuscador.Titulo = titulo;
            buscador.ConfigBuscador.Automatico = true;
            buscador.ColumnasVisibles.Clear();
        }

        /// <summary>
        /// Fills cmb with the document types (value and text: the type code), none selected. TODOS adds a
        /// first entry "TODOS"; SI and NO list the types alone.
        /// </summary>
        public void CargaComboTipoDocumento(Brivitia.Controles.ComboBox cmb,
            Brivitia.Entidades.Publicos.SiNoTodos todos = Brivitia.Entidades.Publicos.SiNoTodos.NO)
        {
            DataTable dt = new Brivitia.Reglas.TiposDocumento().GetAll();
            if (todos == Brivitia.Entidades.Publicos.SiNoTodos.TODOS)
            {
                DataRow fila = dt.NewRow();
                fila["TipoDocumento"] = "TODOS";
                dt.Rows.InsertAt(fila, 0);
            }
            cmb.DataSource = null;
            cmb.DisplayMember = "TipoDocumento";
            cmb.ValueMember = "TipoDocumento";
            cmb.DataSource = dt;
            cmb.SelectedIndex = -1;
        }

        /// <summary>
        /// Fills cmb with the employees as entities (Brivitia.Entidades.Empleado; value: IdEmpleado, text:
        /// NombreEmpleado), none selected; idUsuario, when given, keeps only the employee that the user is;
        /// conTodos adds a first entry "TODOS" with value -1. tipo names sellers or collectors; the shipped
        /// Empleados table holds no kind, so both list every employee.
        /// </summary>
        public void CargaComboEmpleados(Brivitia.Controles.ComboBox cmb, Brivitia.Entidades.Publicos.TiposEmpleados tipo,
            string idUsuario, bool conTodos)
        {
            var reglas = new Brivitia.Reglas.Empleados();
            DataTable dt = string.IsNullOrEmpty(idUsuario) ? reglas.GetAll() : reglas.GetPorUsuario(idUsuario);
            var empleados = new System.Collections.Generic.List<Brivitia.Entidades.Empleado>();
            if (conTodos)
                empleados.Add(new Brivitia.Entidades.Empleado { IdEmpleado = -1, NombreEmpleado = "TODOS" });
            foreach (DataRow fila in dt.Rows)
                empleados.Add(new Brivitia.Entidades.Empleado { IdEmpleado = Convert.ToInt32(fila["IdEmpleado"]), NombreEmpleado = fila["NombreEmpleado"].ToString() });
            Enlazar(cmb, empleados, "IdEmpleado", "NombreEmpleado");
        }

        /// <summary>
        /// Fills cmb with the fiscal categories as entities (value: IdCategoriaFiscal, text: NombreCategoriaFiscal), none selected.
        /// </summary>
        public void CargaComboCategoriasFiscales(Brivitia.Controles.ComboBox cmb)
        {
            cmb.DataSource = null;
            cmb.DisplayMember = "NombreCategoriaFiscal";
            cmb.ValueMember = "IdCategoriaFiscal";
            cmb.DataSource = new Brivitia.Reglas.CategoriasFiscales().GetTodos();
            cmb.SelectedIndex = -1;
        }

        /// <summary>
        /// Fills cmb with the kinds of tax exemption (value: IdTipoDeExension, text: NombreTipoDeExension), none selected.
        /// </summary>
        public void CargaComboTiposDeExension(Brivitia.Controles.ComboBox cmb)
        {
            CargaComboTabla(cmb, "TiposDeExension", "IdTipoDeExension", "NombreTipoDeExension");
        }

        /// <summary>
        /// Fills cmb with the cards (value: IdTarjeta, text: NombreTarjeta); the first is selected when seleccionaPrimero.
        /// </summary>
        public void CargaComboTarjetas(Brivitia.Controles.ComboBox cmb, bool seleccionaPrimero)
        {
            CargaComboTabla(cmb, "Tarjetas", "IdTarjeta", "NombreTarjeta");
            if (seleccionaPrimero && cmb.Items.Count > 0) cmb.SelectedIndex = 0;
        }

        /// <summary>
        /// Fills cmb with the cash boxes (value: IdCaja, text: NombreCaja); the first is selected when seleccionaPrimero. The
        /// schema keeps no branch, computer or state per cash box (CajasNombres), so those filters of the callers select
        /// nothing out.
        /// </summary>
        public void CargaComboCajas(Brivitia.Controles.ComboBox cmb, int idSucursal, bool seleccionaPrimero, bool soloDeEstaPC, bool soloHabilitadas)
        {
            CargaComboTabla(cmb, "CajasNombres", "IdCaja", "NombreCaja");
            if (seleccionaPrimero && cmb.Items.Count > 0) cmb.SelectedIndex = 0;
        }

        /// <summary>
        /// Fills cmb with the currencies (value: IdMoneda, text: NombreMoneda), none selected.
        /// </summary>
        public void CargaComboMonedas(Brivitia.Controles.ComboBox cmb)
        {
            CargaComboTabla(cmb, "Monedas", "IdMoneda", "NombreMoneda");
        }

        /// <summary>
        /// Fills cmb with the voucher types (value: IdTipoComprobante, text: DescripcionAbrev); the first is selected when
        /// seleccionaPrimero. The schema keeps no kind of document (sales, current account...) per voucher type, so the
        /// kind and the other filters of the callers select nothing out.
        /// </summary>
        public void CargaComboTiposComprobantes(Brivitia.Controles.ComboBox cmb, bool seleccionaPrimero, string tipo, string filtro1, string filtro2,
            string filtro3, bool opcion1, bool opcion2, bool opcion3, bool opcion4, object valor1, object valor2, object valor3, object valor4,
            object valor5, object valor6, string filtro4, object valor7, string filtro5)
        {
            CargaComboTabla(cmb, "TiposComprobantes", "IdTipoComprobante", "DescripcionAbrev");
            if (seleccionaPrimero && cmb.Items.Count > 0) cmb.SelectedIndex = 0;
        }

        /// <summary>
        /// Fills cmb with the voucher types of the clients' current accounts (value: IdTipoComprobante, text:
        /// DescripcionAbrev), none selected.
        /// </summary>
        public void CargaComboTiposComprobantesCtaCteClientes(Brivitia.Controles.ComboBox cmb)
        {
            CargaComboTabla(cmb, "TiposComprobantes", "IdTipoComprobante", "DescripcionAbrev");
        }

        /// <summary>
        /// Fills cmb with the groups of the voucher types (value and text: Grupo), none selected.
        /// </summary>
        public void CargaComboGrupos(Brivitia.Controles.ComboBox cmb)
        {
            Enlazar(cmb, new Brivitia.Reglas.TiposComprobantes().GetGrupos(), "Grupo", "Grupo");
        }

        /// <summary>
        /// Fills cmb with the clients' categories (value: IdCategoria, text: NombreCategoria), none selected.
        /// </summary>
        public void CargaComboCategorias(Brivitia.Controles.ComboBox cmb)
        {
            CargaComboTabla(cmb, "Categorias", "IdCategoria", "NombreCategoria");
        }

        /// <summary>
        /// Fills cmb with the provinces (value: IdProvincia, text: NombreProvincia), none selected.
        /// </summary>
        public void CargaComboProvincias(Brivitia.Controles.ComboBox cmb)
        {
            CargaComboTabla(cmb, "Provincias", "IdProvincia", "NombreProvincia");
        }

        /// <summary>
        /// Fills cmb with the geographic zones as entities (Brivitia.Entidades.ZonaGeografica; value: IdZonaGeografica,
        /// text: NombreZonaGeografica), none selected.
        /// </summary>
        public void CargaComboZonasGeograficas(Brivitia.Controles.ComboBox cmb)
        {
            Enlazar(cmb, new Brivitia.Reglas.ZonasGeograficas().GetTodas(), "IdZonaGeografica", "NombreZonaGeografica");
        }

        /// <summary>Binds cmb to the rows or entities of fuente (value: id, text: nombre), none selected.</summary>
        private static void Enlazar(Brivitia.Controles.ComboBox cmb, object fuente, string id, string nombre)
        {
            cmb.DataSource = null;
            cmb.DisplayMember = nombre;
            cmb.ValueMember = id;
            cmb.DataSource = fuente;
            cmb.SelectedIndex = -1;
        }

        private static void CargaComboTabla(Brivitia.Controles.ComboBox cmb, string tabla, string id, string nombre)
        {
            var da = new Brivitia.Datos.DataAccess();
            DataTable dt;
            da.OpenConection();
            try
            {
                dt = da.GetDataTable("SELECT " + id + ", " + nombre + " FROM " + tabla + " ORDER BY " + nombre);
            }
            finally
            {
                da.CloseConection();
            }
            cmb.DataSource = null;
            cmb.DisplayMember = nombre;
            cmb.ValueMember = id;
            cmb.DataSource = dt;
            cmb.SelectedIndex = -1;
        }

        /// <summary>
        /// The client search list: the internal id and the photo stay hidden.
        /// </summary>
        public void PreparaGrillaClientes(Buscador buscador)
        {
            buscador.ColumnasOcultas = new string[] { "IdCliente", "Foto" };
            buscador.Titulo = "Clientes";
            buscador.AyudaAncho = 650;
        }

        /// <summary>
        /// The client search list of a Buscador2: code, name, address, town and phones.
        /// </summary>
        public void PreparaGrillaClientes2(Buscador2 buscador)
        {
            buscador.ConfigBuscador = new ConfigBuscador { Titulo = "Clientes", AnchoAyuda = 900 };
            buscador.ColumnasVisibles.Clear();
            AgregarColumna(buscador, "CodigoCliente", "Codigo", 70, DataGridViewContentAlignment.MiddleRight);
            AgregarColumna(buscador, "NombreCliente", "Nombre", 200, DataGridViewContentAlignment.MiddleLeft);
            AgregarColumna(buscador, "Direccion", "Direccion", 150, DataGridViewContentAlignment.MiddleLeft);
            AgregarColumna(buscador, "NombreLocalidad", "Localidad", 120, DataGridViewContentAlignment.MiddleLeft);
            AgregarColumna(buscador, "Telefono", "Telefono", 100, DataGridViewContentAlignment.MiddleRight);
            AgregarColumna(buscador, "Celular", "Celular", 100, DataGridViewContentAlignment.MiddleRight);
        }

        /// <summary>
        /// The product search list of a Buscador2: code and name.
        /// </summary>
        public void PreparaGrillaProductos2(Buscador2 buscador)
        {
            buscador.ConfigBuscador = new ConfigBuscador { Titulo = "Productos", AnchoAyuda = 600 };
            buscador.ColumnasVisibles.Clear();
            AgregarColumna(buscador, "IdProducto", "Codigo", 100, DataGridViewContentAlignment.MiddleLeft);
            AgregarColumna(buscador, "NombreProducto", "Nombre", 400, DataGridViewContentAlignment.MiddleLeft);
        }

        /// <summary>
        /// The town search list (columns IdLocalidad, NombreLocalidad, IdProvincia of Brivitia.Reglas.Localidades).
        /// </summary>
        public void PreparaGrillaLocalidades(Buscador buscador)
        {
            buscador.ColumnasTitulos = new string[] { "Codigo", "Localidad", "Provincia" };
            buscador.ColumnasAncho = new int[] { 60, 250, 80 };
            buscador.Titulo = "Localidades";
            buscador.AyudaAncho = 450;
        }

        /// <summary>
        /// The chosen row of a search list as a grid row whose cells are named after its columns, for
        /// the screens that read a DataGridViewRow.
        /// </summary>
        public DataGridViewRow DataGridViewRowFromDataRow(DataRowView fila)
        {
            var grilla = new System.Windows.Forms.DataGridView();
            grilla.AllowUserToAddRows = false;
            foreach (DataColumn c in fila.Row.Table.Columns)
            {
                grilla.Columns.Add(c.ColumnName, c.ColumnName);
            }
            grilla.Rows.Add(fila.Row.ItemArray);
            return grilla.Rows[0];
        }

        private static void AgregarColumna(Buscador2 buscador, string nombre, string titulo, int ancho,
            DataGridViewContentAlignment alineacion)
        {
            buscador.ColumnasVisibles.Add(new ColumnaBuscador
            {
                Orden = buscador.ColumnasVisibles.Count + 1,
                Nombre = nombre,
                Titulo = titulo,
                Ancho = ancho,
                Alineacion = alineacion
            });
        }
    
        /// <summary>
        /// Fills cmb with the towns (value: IdLocalidad, text: NombreLocalidad), none selected.
        /// </summary>
        public void CargaComboLocalidades(Brivitia.Controles.ComboBox cmb)
        {
            cmb.DataSource = null;
            cmb.DisplayMember = "NombreLocalidad";
            cmb.ValueMember = "IdLocalidad";
            cmb.DataSource = new Brivitia.Reglas.Localidades().GetPorNombre("");
            cmb.SelectedIndex = -1;
        }
    }
}

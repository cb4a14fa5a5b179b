using Brivitia.Entidades;
using Brivitia.Reglas;
using Infragistics.Win.UltraWinGrid;
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Windows.Forms;

namespace Interfases
{
    public partial class BuscadorWhatsApp : Form
    {
        #region Propiedades

        public CapaEntidades.Enumeraciones.StateForm StateForm;
        /// <summary>
        /// Must be "CLI" or "PRV" and set before the form is shown, because OnLoad reads it once.
        /// Any other value loads no list, leaves the title without a noun and makes every search
        /// and confirmation do nothing.
        /// </summary>
        public string _tipoContacto = String.Empty;

        CapaNegocios.Negocios _publicos = new CapaNegocios.Negocios();

        public List<ClienteLiviano> eClientes = new List<ClienteLiviano>();
        public List<ProveedorLiviano> eProveedor = new List<ProveedorLiviano>();

        private readonly App_GestorBasesDatos.Grillas eGrilla = new App_GestorBasesDatos.Grillas();

        /// <summary>
        /// The caller reads this after the form closes. It is filled in place, and only when a row
        /// is confirmed.
        /// </summary>
        public DestinatarioLiviano eDestinatario = new DestinatarioLiviano();

        #endregion Propiedades

        #region Constructores

        public BuscadorWhatsApp()
        {
            InitializeComponent();
        }

        #endregion Constructores

        #region Eventos Form

        /// <summary>
        /// Función para el evento OnLoad del Form
        /// </summary>
        /// <param name="e">Argumentos del evento</param>
        protected override void OnLoad(EventArgs e)
        {
            base.OnLoad(e);

            String anuncio = String.Empty;
            // Only the list for the current contact type is loaded; the other list stays empty.
            switch (_tipoContacto)
            {
                case ("CLI"):
                    eClientes = new Clientes().GetTodosClientesLivianos();
                    anuncio = "Clientes";
                    break;

                case ("PRV"):
                    eProveedor = new Proveedores().GetTodosProveedoresLivianos();
                    anuncio = "Proveedores";
                    break;
            }
            // With an unknown contact type, anuncio stays empty and the title reads "Buscador de
            // WhatsApp".
            this.Text = string.Format("Buscador de {0} WhatsApp", anuncio);
        }

        #endregion Eventos Form

        #region Eventos Controles

        /// <summary>
        /// Eventos que para el click del boton buscador de Destinatario
        /// </summary>
        /// <param name="sender">Obejeto que envia el evento</param>
        /// <param name="e">Argumentos de los eventos del control</param>
        private void uteCodigoDestinatario_EditorButtonClick(object sender, Infragistics.Win.UltraWinEditors.EditorButtonEventArgs e)
        {
            // This key must match the EditorButton key set in the designer, or the button does
            // nothing.
            if (e.Button.Key == "btnCodigoDestinatario")
            {
                GetBuscadorCodigoDestinatario();
            }
        }

        /// <summary>
        /// Eventos que para el click del boton buscador de Destrinatario
        /// </summary>
        /// <param name="sender">Obejeto que envia el evento</param>
        /// <param name="e">Argumentos de los eventos del control</param>
        private void uteNombreDestinatario_EditorButtonClick(object sender, Infragistics.Win.UltraWinEditors.EditorButtonEventArgs e)
        {
            if (e.Button.Key == "btnNombreDestinatario")
            {
                GetBuscadorNombreDestinatario();
            }
        }

        /// <summary>
        /// Eventos que captura el evento del control de buscador de Destinatario
        /// </summary>
        /// <param name="sender">Obejeto que envia el evento</param>
        /// <param name="e">Argumentos de los eventos del control</param>
        private void uteCodigoDestinatario_KeyPress(object sender, KeyPressEventArgs e)
        {
            // Enter runs the same search as the editor button.
            if (e.KeyChar == (char)Keys.Enter)
            {
                GetBuscadorCodigoDestinatario();
            }
        }

        /// <summary>
        /// Eventos que captura el evento del control de buscador de Destrinatario
        /// </summary>
        /// <param name="sender">Obejeto que envia el evento</param>
        /// <param name="e">Argumentos de los eventos del control</param>
        private void uteNombreDestinatario_KeyPress(object sender, KeyPressEventArgs e)
        {
            if (e.KeyChar == (char)Keys.Enter)
            {
                GetBuscadorNombreDestinatario();
            }
        }

        /// <summary>
        /// Función para la búsqueda de "Codigo del Destinatario" dependiendo del tipo del contacto
        /// </summary>
        private void GetBuscadorCodigoDestinatario()
        {
            switch (_tipoContacto)
            {
                case ("CLI"):
                    // A null value becomes an empty string. IndexOf with an empty string returns
                    // 0, so an empty box lists every customer.
                    String codigoCliente = uteCodigoDestinatario.Value?.ToString() ?? string.Empty;
                    // This is a case-insensitive substring match on the code as text, so "20"
                    // finds code 1205 as well as 20. Results are ordered by name, not by code.
                    ugDestinatario.DataSource = eClientes.Where(x => x.CodigoCliente.ToString().IndexOf(codigoCliente, StringComparison.OrdinalIgnoreCase) >= 0).OrderBy(x => x.NombreCliente).ToList();
                    FormatearGrillaDatosClientes();
                    break;

                case ("PRV"):
                    String codigoProveedor = uteCodigoDestinatario.Value?.ToString() ?? string.Empty;
                    // This is the same substring rule as for customers. An empty box lists every
                    // supplier.
                    ugDestinatario.DataSource = eProveedor.Where(x => x.CodigoProveedor.ToString().IndexOf(codigoProveedor, StringComparison.OrdinalIgnoreCase) >= 0).OrderBy(x => x.NombreProveedor).ToList();
                    FormatearGrillaDatosProveedor();
                    break;
            }
        }

        /// <summary>
        /// Función para la búsqueda de "Nombre del Destinatario" dependiendo del tipo del contacto
        /// </summary>
        private void GetBuscadorNombreDestinatario()
        {
            switch (_tipoContacto)
            {
                case ("CLI"):
                    String nombreCliente = uteNombreDestinatario.Value?.ToString() ?? string.Empty;
                    // The name filter also matches any part of the name, ignoring case. For
                    // example, "per" finds "López Pérez" only if the accents match, since ordinal
                    // comparison does not fold them.
                    ugDestinatario.DataSource = eClientes.Where(x => x.NombreCliente.IndexOf(nombreCliente, StringComparison.OrdinalIgnoreCase) >= 0).OrderBy(x => x.NombreCliente).ToList();
                    FormatearGrillaDatosClientes();
                    break;

                case ("PRV"):
                    String nombreProveedor = uteNombreDestinatario.Value?.ToString() ?? string.Empty;
                    ugDestinatario.DataSource = eProveedor.Where(x => x.NombreProveedor.IndexOf(nombreProveedor, StringComparison.OrdinalIgnoreCase) >= 0).OrderBy(x => x.NombreProveedor).ToList();
                    FormatearGrillaDatosProveedor();
                    break;
            }
        }
        #endregion Eventos Controles

        #region Metodo Locales

        /// <summary>
        /// Función para mostrar los datos en la grilla del Tipo de Contacto = CLI
        /// </summary>
        private void FormatearGrillaDatosClientes()
        {
            // Every column is hidden first, so only the five listed below appear. They are shown
            // in call order because posicion is advanced through ref.
            eGrilla.OcultaTodasLasColumnas(ugDestinatario.DisplayLayout.Bands[0]);

            int posicion = 1;

            eGrilla.FormateaGrilla(ugDestinatario.DisplayLayout, 0, "CodigoCliente", "Codigo", ref posicion, 70, false, Infragistics.Win.HAlign.Right);
            eGrilla.FormateaGrilla(ugDestinatario.DisplayLayout, 0, "NombreCliente", "Nombre", ref posicion, 250);
            eGrilla.FormateaGrilla(ugDestinatario.DisplayLayout, 0, "WhatsApp", "WhatsApp", ref posicion, 120, false, Infragistics.Win.HAlign.Center);
            eGrilla.FormateaGrilla(ugDestinatario.DisplayLayout, 0, "Celular", "Celular", ref posicion, 120);
            eGrilla.FormateaGrilla(ugDestinatario.DisplayLayout, 0, "Telefono", "Teléfono", ref posicion, 120);

            // Index 4 is the fifth panel of usbBuscador (ultraStatusPanel5). Reordering the
            // designer panels moves where the record count appears.
            CargaBarraSistema(4, eGrilla.CantidadRegistrosParaStatusbar(ugDestinatario));
            FiltrosGrilla(new string[] { "CodigoCliente" });
        }

        /// <summary>
        /// Función para mostrar los datos en la grilla del Tipo de Contacto = PRV
        /// </summary>
        private void FormatearGrillaDatosProveedor()
        {
            eGrilla.OcultaTodasLasColumnas(ugDestinatario.DisplayLayout.Bands[0]);

            int posicion = 1;

            eGrilla.FormateaGrilla(ugDestinatario.DisplayLayout, 0, "CodigoProveedor", "Codigo", ref posicion, 70, false, Infragistics.Win.HAlign.Right);
            eGrilla.FormateaGrilla(ugDestinatario.DisplayLayout, 0, "NombreProveedor", "Nombre", ref posicion, 250);
            eGrilla.FormateaGrilla(ugDestinatario.DisplayLayout, 0, "WhatsAppProveedor", "WhatsApp", ref posicion, 120, false, Infragistics.Win.HAlign.Center);
            eGrilla.FormateaGrilla(ugDestinatario.DisplayLayout, 0, "CelularProveedor", "Celular", ref posicion, 120);
            eGrilla.FormateaGrilla(ugDestinatario.DisplayLayout, 0, "TelefonoProveedor", "Teléfono", ref posicion, 120);

            CargaBarraSistema(4, eGrilla.CantidadRegistrosParaStatusbar(ugDestinatario));
            FiltrosGrilla(new string[] { "CodigoProveedor" });
        }

        /// <summary>
        /// Función que carga los datos a la statusbar que esta al final
        /// </summary>
        /// <param name="Orden">Orden del panel del status bar</param>
        /// <param name="Texto">Texto que se cargara en el panel</param>
        public void CargaBarraSistema(Int32 Orden, String Texto)
        {
            this.usbBuscador.Panels[Orden].Text = Texto;
        }

        /// <summary>
        /// Función que permite Buscar en los datos que tiene cargada la Grilla
        /// </summary>
        public void FiltrosGrilla(string[] columnasContains)
        {
            eGrilla.AgregarFiltroEnLinea(ref ugDestinatario, columnasContains);
        }

        /// <summary>
        /// Función que cargar los datos del cliente al form
        /// </summary>
        private void ugDestinatario_DoubleClickCell(object sender, DoubleClickCellEventArgs e)
        {
            switch (_tipoContacto)
            {
                case ("CLI"):
                    ClienteLiviano eCliente = eGrilla.FilaSeleccionada<ClienteLiviano>(ref ugDestinatario);
                    CargaCliente(eCliente, eDestinatario);
                    break;

                case ("PRV"):
                    ProveedorLiviano eProveedor = eGrilla.FilaSeleccionada<ProveedorLiviano>(ref ugDestinatario);
                    CargaProveedor(eProveedor, eDestinatario);
                    break;
            }
            // Aceptar is set before Close so the caller can tell a confirmed choice from a window
            // closed any other way. In that other case StateForm keeps whatever value it already
            // had.
            StateForm = CapaEntidades.Enumeraciones.StateForm.Aceptar;
            this.Close();
        }

        /// <summary>
        /// Función que carga la entidad de DestinatarioLiviano por los campos de la entidad CLientesLiviano
        /// </summary>
        /// <param name="_eCliente">Entidad CLienteLiviano para carar DestinatarioLiviano</param>
        /// <param name="_eDestinatario">Entidad DestinatariLIviano a cargar</param>
        private void CargaCliente(ClienteLiviano _eCliente, DestinatarioLiviano _eDestinatario)
        {
            // This maps customer fields one to one onto the recipient: id, code, name and the
            // WhatsApp, mobile and phone numbers.
            _eDestinatario.IdDestinatario = _eCliente.IdCliente;
            _eDestinatario.CodigoDestinatario = _eCliente.CodigoCliente;
            _eDestinatario.NombreDestinatario = _eCliente.NombreCliente;
            _eDestinatario.WhatsAppDestinatario = _eCliente.WhatsApp;
            _eDestinatario.CelularDestinatario = _eCliente.Celular;
            _eDestinatario.TelefonoDestinatario = _eCliente.Telefono;
        }

        /// <summary>
        /// Función que carga la entidad de DestinatarioLiviano por los campos de la entidad ProveedoresLiviano
        /// </summary>
        /// <param name="_eProveedor">Entidad ProveedoresLiviano para carar DestinatarioLiviano</param>
        /// <param name="_eDestinatario">Entidad DestinatariLIviano a cargar</param>
        private void CargaProveedor(ProveedorLiviano _eProveedor, DestinatarioLiviano _eDestinatario)
        {
            // This is the same mapping as CargaCliente, taking the supplier-suffixed fields.
            _eDestinatario.IdDestinatario = _eProveedor.IdProveedor;
            _eDestinatario.CodigoDestinatario = _eProveedor.CodigoProveedor;
            _eDestinatario.NombreDestinatario = _eProveedor.NombreProveedor;
            _eDestinatario.WhatsAppDestinatario = _eProveedor.WhatsAppProveedor;
            _eDestinatario.CelularDestinatario = _eProveedor.CelularProveedor;
            _eDestinatario.TelefonoDestinatario = _eProveedor.TelefonoProveedor;
        }

        /// <summary>
        /// Eventos que captura el evento del formulario de la tecla "ENTER" que lo usa arbitrariamente para confirmar el destinatario
        /// </summary>
        /// <param name="sender">Obejeto que envia el evento</param>
        /// <param name="e">Argumentos de los eventos del control</param>
        private void ugDestinatario_KeyPress(object sender, KeyPressEventArgs e)
        {
            // Enter on the grid confirms the active row exactly like a double click. Both handlers
            // must stay in step. With no row active (an empty list) there is nothing to confirm.
            if (e.KeyChar == (char)Keys.Enter && ugDestinatario.ActiveRow != null)
            {
                switch (_tipoContacto)
                {
                    case ("CLI"):
                        ClienteLiviano eCliente = eGrilla.FilaSeleccionada<ClienteLiviano>(ref ugDestinatario);
                        CargaCliente(eCliente, eDestinatario);
                        break;

                    case ("PRV"):
                        ProveedorLiviano eProveedor = eGrilla.FilaSeleccionada<ProveedorLiviano>(ref ugDestinatario);
                        CargaProveedor(eProveedor, eDestinatario);
                        break;
                }
                StateForm = CapaEntidades.Enumeraciones.StateForm.Aceptar;
                this.Close();
            }
        }
        #endregion Metodo Locales

    }
}

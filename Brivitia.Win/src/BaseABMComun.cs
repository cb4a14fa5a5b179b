/*
 * Builds the list screen and drives it: the constructor creates the grid, toolbar and status strip
 * and wires every button, loading the form runs the first fetch, and every fetch lands in dtDatos
 * and is shown through MostrarDatos. Subclasses override virtual hooks for the rules, detail
 * screen and selected record, and the three abstract methods for the grid itself. New and delete
 * reload the list afterwards; edit reloads only when its dialog returns OK.
 */
using System;
using System.Data;
using System.Windows.Forms;

namespace Brivitia.Win
{
    /// <summary>
    /// What BaseABM and BaseABM2 share: the list screen of one kind of record, shown in a grid of type
    /// TGrilla. The subclass names its rules (GetReglas), its detail screen (GetDetalle) and the record
    /// of the selected row (GetEntidad); new, edit, delete and search run through those rules and
    /// reload the list. The two grid kinds differ only in how the grid is set up, filled and asked
    /// for its selected row.
    /// </summary>
    public abstract class BaseABMComun<TGrilla> : BaseForm where TGrilla : Control, new()
    {
        /// <summary>
        /// Created in the constructor through the new() constraint and docked to fill the form.
        /// </summary>
        protected TGrilla dgvDatos;
        /// <summary>
        /// The last fetched table; each reload or search replaces it, and its columns feed
        /// tstColumnas.
        /// </summary>
        protected DataTable dtDatos;
        protected ToolStrip tstBarra;
        protected ToolStripButton tsbNuevo;
        protected ToolStripButton tsbEditar;
        protected ToolStripButton tsbBorrar;
        protected ToolStripButton tsbImprimir;
        protected ToolStripLabel tslBuscar;
        protected ToolStripComboBox tstColumnas;
        protected ToolStripTextBox tstBuscar;
        protected ToolStripButton tsbFiltrar;
        protected ToolStripButton tsbSalir;
        protected StatusStrip stsEstado;
        protected ToolStripStatusLabel tssRegistros;

        protected BaseABMComun()
        {
            this.dgvDatos = new TGrilla();
            this.tstBarra = new ToolStrip();
            this.tsbNuevo = new ToolStripButton("&Nuevo");
            this.tsbEditar = new ToolStripButton("&Editar");
            this.tsbBorrar = new ToolStripButton("&Borrar");
            this.tsbImprimir = new ToolStripButton("&Imprimir");
            this.tslBuscar = new ToolStripLabel("Buscar en");
            this.tstColumnas = new ToolStripComboBox();
            this.tstBuscar = new ToolStripTextBox();
            this.tsbFiltrar = new ToolStripButton("&Filtrar");
            this.tsbSalir = new ToolStripButton("&Salir");
            this.stsEstado = new StatusStrip();
            this.tssRegistros = new ToolStripStatusLabel();
            // Layout stays suspended until every control is added, so the form lays out once.
            this.SuspendLayout();
            this.tsbNuevo.Name = "tsbNuevo";
            this.tsbEditar.Name = "tsbEditar";
            this.tsbBorrar.Name = "tsbBorrar";
            this.tsbImprimir.Name = "tsbImprimir";
            this.tstColumnas.Name = "tstColumnas";
            // DropDownList lets the user only pick a listed name, so a search column is always a
            // column of dtDatos or empty.
            this.tstColumnas.DropDownStyle = ComboBoxStyle.DropDownList;
            this.tstBuscar.Name = "tstBuscar";
            this.tsbFiltrar.Name = "tsbFiltrar";
            this.tsbSalir.Name = "tsbSalir";
            this.tstBarra.Name = "tstBarra";
            this.tstBarra.Items.AddRange(new ToolStripItem[] {
                this.tsbNuevo, this.tsbEditar, this.tsbBorrar, new ToolStripSeparator(), this.tsbImprimir,
                new ToolStripSeparator(), this.tslBuscar, this.tstColumnas, this.tstBuscar, this.tsbFiltrar,
                new ToolStripSeparator(), this.tsbSalir });
            this.tssRegistros.Name = "tssRegistros";
            this.stsEstado.Name = "stsEstado";
            this.stsEstado.Items.Add(this.tssRegistros);
            this.dgvDatos.Name = "dgvDatos";
            this.dgvDatos.Dock = DockStyle.Fill;
            // Runs from the base constructor, before the subclass constructor's body, so an
            // override may use dgvDatos but not fields the subclass sets itself.
            ConfigurarGrilla();
            // WinForms docks controls in reverse order of this collection, so the toolbar and
            // status strip take their edges first and the grid, added first, fills what is left.
            this.Controls.Add(this.dgvDatos);
            this.Controls.Add(this.tstBarra);
            this.Controls.Add(this.stsEstado);
            this.ClientSize = new System.Drawing.Size(680, 400);
            this.ResumeLayout(false);
            this.PerformLayout();

            this.tsbNuevo.Click += (s, e) => this.TryCatched(Nuevo);
            this.tsbEditar.Click += (s, e) => this.TryCatched(Editar);
            this.tsbBorrar.Click += (s, e) => this.TryCatched(Borrar);
            this.tsbImprimir.Click += (s, e) => this.TryCatched(Imprimir);
            this.tsbFiltrar.Click += (s, e) => this.TryCatched(Buscar);
            this.tsbSalir.Click += (s, e) => this.Close();
            // Enter in the search box searches the same way as the Filtrar button.
            this.tstBuscar.KeyDown += (s, e) => { if (e.KeyCode == Keys.Enter) this.TryCatched(Buscar); };
        }

        /// <summary>
        /// The print button, under the name some screens use for it.
        /// </summary>
        protected ToolStripButton BotonImprimir
        {
            // Returns the same tsbImprimir instance.
            get { return this.tsbImprimir; }
        }

        protected override void OnLoad(EventArgs e)
        {
            base.OnLoad(e);
            // base.OnLoad raises Load first, so Load handlers run before the first fetch.
            this.TryCatched(RefreshGrid);
        }

        /// <summary>
        /// Nuevo and Editar use the result without a null check, so a screen that offers them must
        /// override this.
        /// </summary>
        protected virtual BaseDetalle GetDetalle(StateForm estado)
        {
            return null;
        }

        /// <summary>
        /// Borrar passes this to the rules as is, so a screen that deletes must return the selected
        /// row's record.
        /// </summary>
        protected virtual Brivitia.Entidades.Entidad GetEntidad()
        {
            return null;
        }

        /// <summary>
        /// Called anew for every fetch, search and delete, so no rules object is kept between
        /// actions.
        /// </summary>
        protected virtual Brivitia.Reglas.Base GetReglas()
        {
            return new Brivitia.Reglas.Base();
        }

        protected virtual void FormatearGrilla()
        {
        }

        protected virtual void Imprimir()
        {
        }

        protected virtual DataTable GetAll(Brivitia.Reglas.Base rg)
        {
            return rg.GetAll();
        }

        protected virtual DataTable Buscar(Brivitia.Reglas.Base rg, Brivitia.Entidades.Buscar bus)
        {
            return rg.Buscar(bus);
        }

        /// <summary>
        /// Reloads the whole list through the rules.
        /// </summary>
        protected virtual void RefreshGrid()
        {
            this.dtDatos = GetAll(GetReglas());
            MostrarDatos();
        }

        /// <summary>
        /// Lists the records whose column chosen in tstColumnas matches the text of tstBuscar; an empty
        /// text lists them all.
        /// </summary>
        protected virtual void Buscar()
        {
            // A text of only spaces counts as empty and lists everything.
            if (this.tstBuscar.Text.Trim().Length == 0)
            {
                RefreshGrid();
                return;
            }
            var bus = new Brivitia.Entidades.Buscar();
            // The column name is the combo's text, empty when dtDatos had no columns.
            bus.Columna = this.tstColumnas.Text;
            bus.Valor = this.tstBuscar.Text.Trim();
            this.dtDatos = Buscar(GetReglas(), bus);
            MostrarDatos();
        }

        /// <summary>
        /// Shows dtDatos and keeps the chosen search column across reloads: if "Nombre" was chosen
        /// and the new table still has it, it stays chosen; otherwise the first column is chosen,
        /// or none when there are no columns.
        /// </summary>
        private void MostrarDatos()
        {
            // Read before Items.Clear, which would lose the selection.
            string columna = this.tstColumnas.Text;
            MostrarEnGrilla(this.dtDatos);
            // Runs after binding, so the grid's columns exist for the subclass to format.
            FormatearGrilla();
            this.tstColumnas.Items.Clear();
            if (this.dtDatos != null)
            {
                foreach (DataColumn c in this.dtDatos.Columns)
                {
                    this.tstColumnas.Items.Add(c.ColumnName);
                }
            }
            int indice = this.tstColumnas.Items.IndexOf(columna);
            this.tstColumnas.SelectedIndex = indice >= 0 ? indice : (this.tstColumnas.Items.Count > 0 ? 0 : -1);
            // A null table counts as "Registros: 0".
            this.tssRegistros.Text = "Registros: " + (this.dtDatos == null ? 0 : this.dtDatos.Rows.Count);
        }

        protected virtual void Nuevo()
        {
            using (BaseDetalle detalle = GetDetalle(StateForm.Insertar))
            {
                // Set here as well as passed to GetDetalle, so the detail screen is in insert mode
                // whatever GetDetalle did.
                detalle.StateForm = StateForm.Insertar;
                detalle.ShowDialog(this);
            }
            // Reloads whatever the dialog returned, unlike Editar.
            RefreshGrid();
        }

        protected virtual void Editar()
        {
            // Without a selected row no detail screen opens.
            if (!HayFilaSeleccionada())
            {
                this.ShowMessage("Debe seleccionar un registro.");
                return;
            }
            using (BaseDetalle detalle = GetDetalle(StateForm.Actualizar))
            {
                detalle.StateForm = StateForm.Actualizar;
                if (detalle.ShowDialog(this) == DialogResult.OK)
                {
                    RefreshGrid();
                }
            }
        }

        protected virtual void Borrar()
        {
            if (!HayFilaSeleccionada())
            {
                this.ShowMessage("Debe seleccionar un registro.");
                return;
            }
            // Only Yes deletes; No or a closed box leaves the list untouched.
            if (ConfirmarBorrado() == DialogResult.Yes)
            {
                // The record comes from GetEntidad, so it must match the row HayFilaSeleccionada
                // found.
                GetReglas().Borrar(GetEntidad());
                RefreshGrid();
            }
        }

        /// <summary>
        /// Asks before a delete; a screen may ask otherwise (Yes deletes).
        /// </summary>
        protected virtual DialogResult ConfirmarBorrado()
        {
            return this.ShowPregunta("¿Desea borrar el registro seleccionado?");
        }

        /// <summary>
        /// Read-only rows, whole-row selection, a double click edits.
        /// </summary>
        private protected abstract void ConfigurarGrilla();

        /// <summary>
        /// Binds the fetched table to the grid; it may be null when the rules return none.
        /// </summary>
        private protected abstract void MostrarEnGrilla(DataTable datos);

        /// <summary>
        /// True when an edit or delete has a row to act on.
        /// </summary>
        private protected abstract bool HayFilaSeleccionada();
    }
}

/*
 * Lists the CRM novelties of one kind, the kind being picked in a combo that the constructor puts
 * at the head of the toolbar. OnLoad fills that combo with every kind id from the rules, selects
 * the first one, and from then on refreshes the grid whenever the choice changes. GetAll fetches
 * all novelties and keeps only those of the chosen kind. GetEntidad reloads the active row's
 * novelty by kind and novelty id. GetDetalle hands that novelty, or a new one, to the detail
 * screen together with the chosen kind and its dynamic fields.
 */
using System;
using System.Data;
using System.Windows.Forms;
using Brivitia.Entidades;
using Infragistics.Win.UltraWinGrid;

namespace Brivitia.Win
{
    /// <summary>
    /// List of the CRM novelties of the kind chosen on the toolbar (tscTiposNovedades); new, edit and delete
    /// through CRMNovedadesDetalle, which shows the kind's dynamic fields, and Brivitia.Reglas.CRMNovedades.
    /// </summary>
    public class CRMNovedadesABM : BaseABM2
    {
        protected ToolStripComboBox tscTiposNovedades;

        public CRMNovedadesABM()
        {
            this.tscTiposNovedades = new ToolStripComboBox();
            this.tscTiposNovedades.Name = "tscTiposNovedades";
            this.tscTiposNovedades.DropDownStyle = ComboBoxStyle.DropDownList;
            // Indexes 0 to 2 put the label, the combo and a separator ahead of the items the base
            // toolbar already holds.
            this.tstBarra.Items.Insert(0, new ToolStripLabel("Tipo"));
            this.tstBarra.Items.Insert(1, this.tscTiposNovedades);
            this.tstBarra.Items.Insert(2, new ToolStripSeparator());
            this.Name = "CRMNovedadesABM";
            this.Text = "Novedades CRM";
        }

        /// <summary>The kind chosen on the toolbar, with its dynamic fields (null while there is none).</summary>
        protected CRMTipoNovedad TipoNovedad
        {
            get
            {
                string id = this.tscTiposNovedades.SelectedItem as string;
                // Each read asks the rules for the kind again, so the kind handed to the detail
                // screen is freshly loaded; it is null when nothing is selected, for example when
                // there are no kinds.
                return id == null ? null : new Brivitia.Reglas.CRMTiposNovedades().GetUno(id);
            }
        }

        protected override void OnLoad(EventArgs e)
        {
            this.TryCatched(() =>
            {
                foreach (DataRow fila in new Brivitia.Reglas.CRMTiposNovedades().GetAll().Rows)
                {
                    this.tscTiposNovedades.Items.Add(fila[CRMTipoNovedad.Columnas.IdTipoNovedad.ToString()].ToString());
                }
                // The change handler is attached only afterwards, so this first selection does not
                // itself call RefreshGrid.
                if (this.tscTiposNovedades.Items.Count > 0) this.tscTiposNovedades.SelectedIndex = 0;
            });
            // Every later change of kind reloads the grid, and an error is shown in a message
            // instead of escaping the event.
            this.tscTiposNovedades.SelectedIndexChanged += (s, ev) => this.TryCatched(RefreshGrid);
            base.OnLoad(e);
        }

        protected override Brivitia.Reglas.Base GetReglas()
        {
            return new Brivitia.Reglas.CRMNovedades();
        }

        /// <summary>The novelties of the chosen kind.</summary>
        protected override DataTable GetAll(Brivitia.Reglas.Base rg)
        {
            DataTable dt = rg.GetAll();
            string id = this.tscTiposNovedades.SelectedItem as string;
            // With no kind selected, all novelties are returned unfiltered.
            if (id == null) return dt;
            // Single quotes are doubled so the filter stays a valid literal; an id O'B becomes
            // IdTipoNovedad = 'O''B'. ToTable then copies only the matching rows into a new table.
            dt.DefaultView.RowFilter = CRMNovedad.Columnas.IdTipoNovedad.ToString() + " = '" + id.Replace("'", "''") + "'";
            return dt.DefaultView.ToTable();
        }

        protected override Brivitia.Entidades.Entidad GetEntidad()
        {
            UltraGridRow fila = this.dgvDatos.ActiveRow;
            // The key columns are hidden in the grid but remain in its data, which is why their
            // values can still be read from the active row here.
            return ((Brivitia.Reglas.CRMNovedades)GetReglas()).GetUno(fila.Cells[CRMNovedad.Columnas.IdTipoNovedad.ToString()].Value.ToString(),
                                                                     Convert.ToInt64(fila.Cells[CRMNovedad.Columnas.IdNovedad.ToString()].Value));
        }

        protected override BaseDetalle GetDetalle(StateForm estado)
        {
            // A new novelty starts empty; the detail screen fills in its kind, company, branch and
            // date when it loads.
            return new CRMNovedadesDetalle(estado == StateForm.Insertar ? new CRMNovedad() : (CRMNovedad)GetEntidad(), TipoNovedad);
        }

        /// <summary>Number, date, description, contact and client, read only; the keys are hidden.</summary>
        protected override void FormatearGrilla()
        {
            ColumnsCollection columnas = this.dgvDatos.DisplayLayout.Bands[0].Columns;
            // The position is passed by reference to every call, and the calls run in the order
            // the columns should appear.
            int posicion = 0;
            Ayudante.Grilla.FormatearColumna(columnas[CRMNovedad.Columnas.NumeroNovedad.ToString()], "Número", ref posicion, 70, activacion: Activation.ActivateOnly);
            Ayudante.Grilla.FormatearColumna(columnas[CRMNovedad.Columnas.Fecha.ToString()], "Fecha", ref posicion, 80, formato: "dd/MM/yyyy", activacion: Activation.ActivateOnly);
            Ayudante.Grilla.FormatearColumna(columnas[CRMNovedad.Columnas.Descripcion.ToString()], "Descripción", ref posicion, 250, activacion: Activation.ActivateOnly);
            Ayudante.Grilla.FormatearColumna(columnas[CRMNovedad.Columnas.Interlocutor.ToString()], "Interlocutor", ref posicion, 120, activacion: Activation.ActivateOnly);
            Ayudante.Grilla.FormatearColumna(columnas[CRMNovedad.Columnas.IdCliente.ToString()], "Cliente", ref posicion, 70, activacion: Activation.ActivateOnly);
            // These key and state columns are hidden rather than removed, so GetEntidad can still
            // read the ids from them.
            foreach (CRMNovedad.Columnas oculta in new[] { CRMNovedad.Columnas.IdTipoNovedad, CRMNovedad.Columnas.IdNovedad, CRMNovedad.Columnas.IdEmpresa,
                                                           CRMNovedad.Columnas.IdSucursal, CRMNovedad.Columnas.IdEstadoNovedad, CRMNovedad.Columnas.FechaEstadoNovedad })
            {
                columnas[oculta.ToString()].Hidden = true;
            }
        }
    }
}

/*
 * Edits a kind of CRM novelty: its code (required and marked as key), its name, and the names of
 * the dynamic fields its novelties carry. The names offered in the combo come from the virtual
 * ArmaListaParaComboDinamicos, which returns none here, so a derived screen must supply them. The
 * Add and Remove buttons change the entity's Dinamicos list and the list box together, which keeps
 * the two in step. OnLoad fills the combo and the list from the entity before it binds the
 * controls.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using Brivitia.Entidades;

namespace Brivitia.Win
{
    /// <summary>
    /// Detail screen of a kind of CRM novelty: its id and name, and the dynamic fields its novelties show,
    /// picked from the combo (ArmaListaParaComboDinamicos: a program adds its own) and listed below it.
    /// Saved through Brivitia.Reglas.CRMTiposNovedades.
    /// </summary>
    public class CRMTiposNovedadesDetalle : BaseDetalle
    {
        public Brivitia.Controles.TextBox txtIdTipoNovedad;
        public Brivitia.Controles.TextBox txtNombreTipoNovedad;
        public ComboBox cmbDinamicos;
        public ListBox lstDinamicos;
        public Button btnAgregarDinamico;
        public Button btnQuitarDinamico;

        public CRMTiposNovedadesDetalle() : this(new CRMTipoNovedad())
        {
        }

        public CRMTiposNovedadesDetalle(CRMTipoNovedad entidad)
        {
            _entidad = entidad;
            this.txtIdTipoNovedad = CajaConEtiqueta("txtIdTipoNovedad", "IdTipoNovedad", "Código", 12, 120);
            this.txtIdTipoNovedad.IsPK = true;
            this.txtIdTipoNovedad.IsRequired = true;
            this.txtNombreTipoNovedad = CajaConEtiqueta("txtNombreTipoNovedad", "NombreTipoNovedad", "Nombre", 42, 250);
            this.txtNombreTipoNovedad.IsRequired = true;
            this.cmbDinamicos = new ComboBox { Name = "cmbDinamicos", DropDownStyle = ComboBoxStyle.DropDownList, Location = new System.Drawing.Point(90, 72), Size = new System.Drawing.Size(170, 21) };
            this.btnAgregarDinamico = new Button { Name = "btnAgregarDinamico", Text = "Agregar", Location = new System.Drawing.Point(266, 71), Size = new System.Drawing.Size(75, 23) };
            this.lstDinamicos = new ListBox { Name = "lstDinamicos", Location = new System.Drawing.Point(90, 100), Size = new System.Drawing.Size(170, 82) };
            this.btnQuitarDinamico = new Button { Name = "btnQuitarDinamico", Text = "Quitar", Location = new System.Drawing.Point(266, 100), Size = new System.Drawing.Size(75, 23) };
            this.btnAgregarDinamico.Click += (s, e) => AgregarDinamico();
            this.btnQuitarDinamico.Click += (s, e) => QuitarDinamico();
            this.Controls.AddRange(new Control[] { this.cmbDinamicos, this.btnAgregarDinamico, this.lstDinamicos, this.btnQuitarDinamico,
                new Label { Text = "Dinámicos", AutoSize = true, Location = new System.Drawing.Point(12, 75) } });
            this.ClientSize = new System.Drawing.Size(360, 240);
            this.Name = "CRMTiposNovedadesDetalle";
            this.Text = "Tipo de Novedad";
        }

        private CRMTipoNovedad TipoNovedad
        {
            get { return (CRMTipoNovedad)_entidad; }
        }

        /// <summary>The dynamic fields that a kind may give its novelties; the framework knows none of its own.</summary>
        protected virtual List<string> ArmaListaParaComboDinamicos()
        {
            return new List<string>();
        }

        protected override void OnLoad(EventArgs e)
        {
            base.OnLoad(e);
            // The combo is refilled from the virtual list on each load; when that list is empty,
            // nothing can be selected and AgregarDinamico never adds anything.
            this.cmbDinamicos.Items.AddRange(ArmaListaParaComboDinamicos().ToArray());
            // The list box shows the dynamic fields the kind already has; Dinamicos must not be
            // null.
            foreach (CRMTipoNovedadDinamico d in TipoNovedad.Dinamicos)
            {
                this.lstDinamicos.Items.Add(d.IdNombreDinamico);
            }
            BindearControles(_entidad);
        }

        protected override Brivitia.Reglas.Base GetReglas()
        {
            return new Brivitia.Reglas.CRMTiposNovedades();
        }

        private void AgregarDinamico()
        {
            string nombre = this.cmbDinamicos.SelectedItem as string;
            // Nothing is added when no name is selected or the kind already has that name;
            // choosing Monto twice leaves a single entry.
            if (nombre == null || TipoNovedad.Dinamicos.Any(d => d.IdNombreDinamico == nombre)) return;
            // The new field takes the kind's code as it stands at the moment it is added.
            TipoNovedad.Dinamicos.Add(new CRMTipoNovedadDinamico { IdTipoNovedad = TipoNovedad.IdTipoNovedad, IdNombreDinamico = nombre });
            this.lstDinamicos.Items.Add(nombre);
        }

        private void QuitarDinamico()
        {
            string nombre = this.lstDinamicos.SelectedItem as string;
            if (nombre == null) return;
            // Because AgregarDinamico never adds a duplicate, each name appears once, so removing
            // it from the list and from the list box takes away the same single entry.
            TipoNovedad.Dinamicos.RemoveAll(d => d.IdNombreDinamico == nombre);
            this.lstDinamicos.Items.Remove(nombre);
        }
    }
}

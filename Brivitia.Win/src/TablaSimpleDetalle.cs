using System;
using System.Data;
using System.Windows.Forms;

namespace Brivitia.Win
{
    /// <summary>
    /// Detail screen of a lookup table's row (a brand, a model, a kind of registration): its name, and where the row
    /// belongs to a brand, the brand picked from a list. The subclasses name the entity's properties and the rules;
    /// the rules give a new row its id on saving.
    /// </summary>
    public abstract class TablaSimpleDetalle : BaseDetalle
    {
        private int _y = 12;
        private Brivitia.Controles.ComboBox _cmbMarcas;
        private Func<DataTable> _marcas;

        protected TablaSimpleDetalle(Brivitia.Entidades.Entidad entidad, string titulo, string propiedadNombre)
        {
            _entidad = entidad;
            var caja = new Brivitia.Controles.TextBox();
            caja.Name = "txt" + propiedadNombre;
            caja.Size = new System.Drawing.Size(220, 20);
            caja.IsRequired = true;
            caja.BindearPropiedadControl = "Text";
            caja.BindearPropiedadEntidad = propiedadNombre;
            Agregar("Nombre", caja);
            this.Name = GetType().Name;
            this.Text = titulo;
        }

        /// <summary>Adds the list of brands (rows of idMarca and nombreMarca) bound to the entity's idMarca.</summary>
        protected void Marcas(Func<DataTable> marcas, string idMarca, string nombreMarca)
        {
            _marcas = marcas;
            _cmbMarcas = new Brivitia.Controles.ComboBox();
            _cmbMarcas.Name = "cmbMarcas";
            _cmbMarcas.DropDownStyle = ComboBoxStyle.DropDownList;
            _cmbMarcas.Size = new System.Drawing.Size(220, 21);
            _cmbMarcas.IsRequired = true;
            _cmbMarcas.ValueMember = idMarca;
            _cmbMarcas.DisplayMember = nombreMarca;
            _cmbMarcas.BindearPropiedadControl = "SelectedValue";
            _cmbMarcas.BindearPropiedadEntidad = idMarca;
            Agregar("Marca", _cmbMarcas);
        }

        /// <summary>Adds a check box bound to the entity's Boolean property.</summary>
        protected void Casilla(string texto, string propiedad)
        {
            var casilla = new Brivitia.Controles.CheckBox();
            casilla.Name = "chk" + propiedad;
            casilla.Text = texto;
            casilla.AutoSize = true;
            casilla.BindearPropiedadControl = "Checked";
            casilla.BindearPropiedadEntidad = propiedad;
            Agregar("", casilla);
        }

        protected override void OnLoad(EventArgs e)
        {
            base.OnLoad(e);
            if (_cmbMarcas != null)
            {
                _cmbMarcas.DataSource = _marcas();
            }
            BindearControles(_entidad);
        }

        /// <summary>The screen stays open for the next row: a new entity of the same kind, so the rules give it an id of its own.</summary>
        protected override void LimpiarControles()
        {
            _entidad = (Brivitia.Entidades.Entidad)Activator.CreateInstance(_entidad.GetType());
            foreach (Control c in this.Controls) c.DataBindings.Clear();
            BindearControles(_entidad);
            base.LimpiarControles();
        }

        private void Agregar(string etiqueta, Control control)
        {
            var label = new System.Windows.Forms.Label();
            label.Text = etiqueta;
            label.AutoSize = true;
            label.Location = new System.Drawing.Point(12, _y + 3);
            control.Location = new System.Drawing.Point(90, _y);
            this.Controls.Add(label);
            this.Controls.Add(control);
            _y += 30;
        }
    }
}

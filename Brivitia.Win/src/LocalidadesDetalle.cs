/*
 * Builds a town's detail form in code: the constructor keeps the entity, creates three text boxes
 * with their labels, and OnLoad binds the boxes to that entity. Each box carries the name of the
 * entity property it maps to, so the binding done by BindearControles depends on those names
 * matching the entity. GetReglas supplies the rules object that the base class works with.
 */
using System;
using System.Windows.Forms;

namespace Brivitia.Win
{
    /// <summary>
    /// Detail screen of a town (Brivitia.Entidades.Localidad): code, name and province, saved through
    /// Brivitia.Reglas.Localidades. txtIdLocalidad is public: a caller that inserts a town reads the new
    /// code from it after the dialog closes with OK.
    /// </summary>
    public class LocalidadesDetalle : BaseDetalle
    {
        public Brivitia.Controles.TextBox txtIdLocalidad;
        public Brivitia.Controles.TextBox txtNombreLocalidad;
        public Brivitia.Controles.TextBox txtIdProvincia;

        public LocalidadesDetalle(Brivitia.Entidades.Localidad localidad)
        {
            _entidad = localidad;
            // Boxes start at x 90 and labels at x 12, and each label sits 3 pixels lower than its
            // box (box at 12, label at 15) so the texts line up.
            this.txtIdLocalidad = Caja("txtIdLocalidad", "IdLocalidad", 12, 80, true);
            this.txtIdLocalidad.IsNumber = true;
            this.txtIdLocalidad.IsPK = true;
            this.txtNombreLocalidad = Caja("txtNombreLocalidad", "NombreLocalidad", 42, 200, true);
            // The province code is the one box not marked required, unlike the code and the name.
            this.txtIdProvincia = Caja("txtIdProvincia", "IdProvincia", 72, 80, false);
            Etiqueta("Código", 15);
            Etiqueta("Localidad", 45);
            Etiqueta("Provincia", 75);
            this.Name = "LocalidadesDetalle";
            this.Text = "Localidad";
        }

        protected override void OnLoad(EventArgs e)
        {
            base.OnLoad(e);
            // This runs after base.OnLoad, so the base form's own load work comes first.
            BindearControles(_entidad);
        }

        protected override Brivitia.Reglas.Base GetReglas()
        {
            return new Brivitia.Reglas.Localidades();
        }

        /// <summary>
        /// Creates a 20-pixel-high box at column 90 and row y (for example 42 for the name) and
        /// adds it to the form. It records that the box's Text maps to the entity property
        /// propiedad.
        /// </summary>
        private Brivitia.Controles.TextBox Caja(string nombre, string propiedad, int y, int ancho, bool requerido)
        {
            var caja = new Brivitia.Controles.TextBox();
            caja.Name = nombre;
            caja.Location = new System.Drawing.Point(90, y);
            caja.Size = new System.Drawing.Size(ancho, 20);
            caja.IsRequired = requerido;
            caja.BindearPropiedadControl = "Text";
            caja.BindearPropiedadEntidad = propiedad;
            this.Controls.Add(caja);
            return caja;
        }

        private void Etiqueta(string texto, int y)
        {
            var etiqueta = new System.Windows.Forms.Label();
            etiqueta.Text = texto;
            etiqueta.AutoSize = true;
            etiqueta.Location = new System.Drawing.Point(12, y);
            this.Controls.Add(etiqueta);
        }
    }
}

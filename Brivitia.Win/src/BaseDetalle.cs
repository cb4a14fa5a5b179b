using System;
using System.Collections.Generic;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Brivitia.Controles;

namespace Brivitia.Win
{
    /// <summary>
    /// Detail screen of one record. The subclass binds its controls to _entidad (BindearControles) and
    /// names its rules (GetReglas); Aceptar checks the controls and the subclass's ValidarDetalle, then
    /// inserts or updates the record through those rules as StateForm says.
    /// </summary>
    public class BaseDetalle : BaseForm
    {
        /// <summary>
        /// Must be set before the form loads; OnLoad, SeteosDeControles and Aceptar read it.
        /// </summary>
        public StateForm StateForm;
        protected Brivitia.Entidades.Entidad _entidad;
        protected string _tituloNuevo = "Nuevo";
        protected string _tituloEditar = "Editar";
        protected bool _aceptarOk = true;
        protected Dictionary<string, Brivitia.Entidades.Entidad> _liSources;
        public bool HayError;
        private bool _esCopia;

        [AccessedThroughProperty("btnAceptar")] private System.Windows.Forms.Button _btnAceptar;
        [AccessedThroughProperty("btnCancelar")] private System.Windows.Forms.Button _btnCancelar;
        [AccessedThroughProperty("btnCopiar")] private System.Windows.Forms.Button _btnCopiar;
        [AccessedThroughProperty("btnAplicar")] private System.Windows.Forms.Button _btnAplicar;

        protected virtual System.Windows.Forms.Button btnAceptar
        {
            get { return _btnAceptar; }
            set { _btnAceptar = Engancha(_btnAceptar, value, btnAceptar_Click); }
        }

        protected virtual System.Windows.Forms.Button btnCancelar
        {
            get { return _btnCancelar; }
            set { _btnCancelar = Engancha(_btnCancelar, value, btnCancelar_Click); }
        }

        protected virtual System.Windows.Forms.Button btnCopiar
        {
            get { return _btnCopiar; }
            set { _btnCopiar = Engancha(_btnCopiar, value, btnCopiar_Click); }
        }

        protected virtual System.Windows.Forms.Button btnAplicar
        {
            get { return _btnAplicar; }
            set { _btnAplicar = value; }
        }

        /// <summary>
        /// Moves the Click handler from the button that was there to the one that takes its place; returns the new one.
        /// </summary>
        private static System.Windows.Forms.Button Engancha(System.Windows.Forms.Button anterior, System.Windows.Forms.Button nuevo, EventHandler click)
        {
            if (anterior != null) anterior.Click -= click;
            if (nuevo != null) nuevo.Click += click;
            return nuevo;
        }

        public BaseDetalle()
        {
            InitializeComponent();
        }

        private void InitializeComponent()
        {
            this.btnAceptar = new System.Windows.Forms.Button();
            this.btnCancelar = new System.Windows.Forms.Button();
            this.btnCopiar = new System.Windows.Forms.Button();
            this.btnAplicar = new System.Windows.Forms.Button();
            this.SuspendLayout();
            this.btnAceptar.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
            this.btnAceptar.Location = new System.Drawing.Point(136, 198);
            this.btnAceptar.Name = "btnAceptar";
            this.btnAceptar.Size = new System.Drawing.Size(90, 35);
            this.btnAceptar.TabIndex = 3;
            this.btnAceptar.Text = "&Aceptar";
            this.btnAceptar.UseVisualStyleBackColor = true;
            this.btnCancelar.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
            this.btnCancelar.DialogResult = DialogResult.Cancel;
            this.btnCancelar.Location = new System.Drawing.Point(229, 198);
            this.btnCancelar.Name = "btnCancelar";
            this.btnCancelar.Size = new System.Drawing.Size(90, 35);
            this.btnCancelar.TabIndex = 2;
            this.btnCancelar.Text = "&Cancelar";
            this.btnCancelar.UseVisualStyleBackColor = true;
            this.btnCopiar.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
            this.btnCopiar.Location = new System.Drawing.Point(40, 198);
            this.btnCopiar.Name = "btnCopiar";
            this.btnCopiar.Size = new System.Drawing.Size(90, 35);
            this.btnCopiar.TabIndex = 4;
            this.btnCopiar.Text = "Aceptar y &Copiar";
            this.btnCopiar.UseVisualStyleBackColor = true;
            this.btnCopiar.Visible = false;
            this.btnAplicar.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
            this.btnAplicar.Location = new System.Drawing.Point(40, 198);
            this.btnAplicar.Name = "btnAplicar";
            this.btnAplicar.Size = new System.Drawing.Size(90, 35);
            this.btnAplicar.TabIndex = 5;
            this.btnAplicar.Text = "A&plicar";
            this.btnAplicar.UseVisualStyleBackColor = true;
            this.btnAplicar.Visible = false;
            this.AcceptButton = this.btnAceptar;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.CancelButton = this.btnCancelar;
            this.ClientSize = new System.Drawing.Size(321, 234);
            this.Controls.Add(this.btnAceptar);
            this.Controls.Add(this.btnCancelar);
            this.Controls.Add(this.btnCopiar);
            this.Controls.Add(this.btnAplicar);
            this.FormBorderStyle = FormBorderStyle.Fixed3D;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "BaseDetalle";
            this.ShowInTaskbar = false;
            this.StartPosition = FormStartPosition.CenterScreen;
            this.Text = "BaseDetalle";
            this.ResumeLayout(false);
        }

        /// <summary>
        /// When true, a successful insert closes the form with OK instead of clearing it.
        /// </summary>
        public bool CierraAutomaticamente { get; set; }

        public Brivitia.Entidades.Entidad UltimaEntidadUsada { get; set; }

        protected override void OnLoad(EventArgs e)
        {
            base.OnLoad(e);
            // Any state other than Insertar gets the edit title.
            this.Text = (this.StateForm == StateForm.Insertar ? _tituloNuevo : _tituloEditar) + " " + this.Text;
            _liSources = new Dictionary<string, Brivitia.Entidades.Entidad>();
            SeteosDeControles();
        }

        private void btnCancelar_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        private void btnAceptar_Click(object sender, EventArgs e)
        {
            Aceptar();
        }

        private void btnCopiar_Click(object sender, EventArgs e)
        {
            try
            {
                _esCopia = true;
                Aceptar();
            }
            finally
            {
                _esCopia = false;
            }
        }

        /// <summary>
        /// Only the Brivitia input controls are reset; other controls keep their values.
        /// </summary>
        protected void LimpiarControl(Control control)
        {
            if (control is Brivitia.Controles.TextBox || control is Brivitia.Controles.MaskedTextBox)
            {
                control.Text = "";
            }
            var combo = control as Brivitia.Controles.ComboBox;
            if (combo != null)
            {
                combo.SelectedIndex = combo.Items.Count > 0 ? 0 : -1;
                combo.Text = string.Empty;
                combo.SelectedItem = null;
                combo.SelectedText = string.Empty;
            }
            var fecha = control as Brivitia.Controles.DateTimePicker;
            if (fecha != null)
            {
                fecha.Value = DateTime.Now;
            }
            var marca = control as Brivitia.Controles.CheckBox;
            if (marca != null)
            {
                marca.Checked = false;
            }
        }

        /// <summary>
        /// The controls of the form, of its GroupBoxes (two levels) and of its tab pages.
        /// </summary>
        private static IEnumerable<Control> Controles(Control.ControlCollection controles)
        {
            foreach (Control c in controles)
            {
                if (c is TabControl)
                {
                    foreach (Control tp in c.Controls)
                    {
                        if (!(tp is TabPage)) continue;
                        foreach (Control ctp in tp.Controls)
                        {
                            foreach (Control gc in DelGrupo(ctp)) yield return gc;
                        }
                    }
                }
                else
                {
                    foreach (Control gc in DelGrupo(c)) yield return gc;
                }
            }
        }

        /// <summary>
        /// The control itself; for a GroupBox its controls, and those of the GroupBoxes inside it.
        /// </summary>
        private static IEnumerable<Control> DelGrupo(Control c)
        {
            if (!(c is GroupBox))
            {
                yield return c;
                yield break;
            }
            foreach (Control ct in c.Controls)
            {
                if (ct is GroupBox)
                {
                    foreach (Control cg in ct.Controls) yield return cg;
                }
                else
                {
                    yield return ct;
                }
            }
        }

        protected void SeteosDeControles()
        {
            var config = new Configurar();
            foreach (Control c in Controles(this.Controls))
            {
                config.SetearControl(c, (State.StateFormType)this.StateForm);
            }
        }

        protected string ValidarControles()
        {
            string mensaje = "";
            var config = new Configurar();
            foreach (Control c in Controles(this.Controls))
            {
                mensaje += config.ValidarControl(c);
            }
            return mensaje;
        }

        public void BindearControles(Brivitia.Entidades.Entidad dataSource, Dictionary<string, Brivitia.Entidades.Entidad> dataSources)
        {
            foreach (Control c in Controles(this.Controls))
            {
                BindeaControl(c, dataSource, dataSources);
            }
        }

        public void BindearControles(Brivitia.Entidades.Entidad dataSource)
        {
            foreach (Control c in Controles(this.Controls))
            {
                BindeaControl(c, dataSource);
            }
        }

        /// <summary>
        /// The control's property as the control spells it: the designers write some in lower case ("text", "checked"),
        /// and Mono's Binding finds the property's change event (TextChanged) only under that exact spelling.
        /// </summary>
        private static string PropiedadControl(Control control, string nombre)
        {
            System.ComponentModel.PropertyDescriptor propiedad = System.ComponentModel.TypeDescriptor.GetProperties(control).Find(nombre, true);
            return propiedad == null ? nombre : propiedad.Name;
        }

        /// <summary>
        /// Binds BindearPropiedadControl of the control to BindearPropiedadEntidad of dataSource, so the
        /// entity takes every change at once. A text the entity's type can't take (LimpiarControles empties a box
        /// bound to an Integer) leaves the entity as it is; FormattingEnabled is set again because Mono's
        /// constructor drops it, and without it the binding throws instead.
        /// </summary>
        public void BindeaControl(Control control, Brivitia.Entidades.Entidad dataSource)
        {
            BindeaControl(control, dataSource, null, false);
        }

        /// <summary>
        /// As the one-source form; a dotted name ("Cliente.Nombre") binds member Nombre of
        /// dataSources["Cliente"], and "A.B.C" binds member C of dataSources["A.B"].
        /// </summary>
        public void BindeaControl(Control control, Brivitia.Entidades.Entidad dataSource, Dictionary<string, Brivitia.Entidades.Entidad> dataSources)
        {
            BindeaControl(control, dataSource, dataSources, true);
        }

        private void BindeaControl(Control control, Brivitia.Entidades.Entidad dataSource, Dictionary<string, Brivitia.Entidades.Entidad> dataSources, bool conPunto)
        {
            string nombre = string.Empty;
            try
            {
                var bindeos = control as IBindeos;
                if (bindeos != null)
                {
                    nombre = bindeos.BindearPropiedadEntidad;
                    if (!(string.IsNullOrEmpty(bindeos.BindearPropiedadControl) && string.IsNullOrEmpty(bindeos.BindearPropiedadEntidad)))
                    {
                        object fuente = dataSource;
                        string miembro = bindeos.BindearPropiedadEntidad;
                        if (conPunto && miembro.IndexOf(".") != -1)
                        {
                            int ultimo = miembro.LastIndexOf('.');
                            fuente = dataSources[miembro.Substring(0, ultimo)];
                            miembro = miembro.Substring(ultimo + 1);
                        }
                        control.DataBindings.Add(new Binding(PropiedadControl(control, bindeos.BindearPropiedadControl), fuente, miembro, true, DataSourceUpdateMode.OnPropertyChanged, null) { FormattingEnabled = true });
                    }
                }
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "BINDEO " + nombre, MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
        }

        /// <summary>
        /// Every subclass returns the rules of its entity.
        /// </summary>
        protected virtual Brivitia.Reglas.Base GetReglas()
        {
            return new Brivitia.Reglas.Base();
        }

        /// <summary>
        /// Every subclass checks its own controls; "" means the checks passed.
        /// </summary>
        protected virtual string ValidarDetalle()
        {
            return "";
        }

        protected virtual void LimpiarControles()
        {
            foreach (Control c in Controles(this.Controls))
            {
                LimpiarControl(c);
            }
        }

        /// <summary>
        /// After "Aceptar y Copiar" the screen keeps what it shows for the next copy; subclasses clear
        /// what must not be copied.
        /// </summary>
        protected virtual void LimpiaPantallaParaCopia(Brivitia.Entidades.Entidad enActual)
        {
        }

        protected virtual void Aceptar()
        {
            this.HayError = false;
            try
            {
                string mensaje = ValidarControles().Trim();
                if (ValidarDetalle() != "")
                {
                    mensaje = mensaje == "" ? ValidarDetalle() : mensaje + Microsoft.VisualBasic.ControlChars.Cr + ValidarDetalle();
                }

                if (mensaje == "")
                {
                    Brivitia.Reglas.Base reglas = GetReglas();
                    // The current user's name is stamped on the entity just before saving.
                    _entidad.Usuario = Brivitia.Entidades.Usuario.Actual.Nombre;
                    if (this.StateForm == StateForm.Insertar)
                    {
                        reglas.Insertar(_entidad);
                        MessageBox.Show("Se ingreso el registro.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Information);
                        if (_esCopia)
                        {
                            LimpiaPantallaParaCopia(_entidad);
                        }
                        else if (!this.HayError && !this.CierraAutomaticamente)
                        {
                            LimpiarControles();
                        }
                    }
                    else
                    {
                        reglas.Actualizar(_entidad);
                        MessageBox.Show("Se actualizo el registro.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Information);
                        if (_esCopia)
                        {
                            LimpiaPantallaParaCopia(_entidad);
                        }
                        else
                        {
                            this.DialogResult = DialogResult.OK;
                            this.Close();
                        }
                    }
                }
                else
                {
                    MessageBox.Show(mensaje, this.Text, MessageBoxButtons.OK, MessageBoxIcon.Information);
                    this.HayError = true;
                }

                // Only an insert reaches this point still open: it closes when CierraAutomaticamente.
                if (!_esCopia && !this.HayError && this.CierraAutomaticamente)
                {
                    this.DialogResult = DialogResult.OK;
                    this.Close();
                }
            }
            catch (System.Data.SqlClient.SqlException ex)
            {
                if (ex.Message.Contains("Cannot insert duplicate key in object"))
                {
                    // Codigo duplicado
                    MessageBox.Show("El código ingresado ya existe.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Information);
                }
                else if (ex.Message.Contains("No puede insertar valores duplicados"))
                {
                    MessageBox.Show("El código ingresado ya existe.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Information);
                }
                else if (ex.Message.Contains("Expire time") || ex.Message.Contains("Time out"))
                {
                    MessageBox.Show("Expiro el tiempo.", this.Text, MessageBoxButtons.OK, MessageBoxIcon.Information);
                }
                else
                {
                    MessageBox.Show(ex.Message, this.Text, MessageBoxButtons.OK, MessageBoxIcon.Information);
                }
                this.HayError = true;
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message);
                this.HayError = true;
            }
        }

        /// <summary>
        /// Adds a text box bound to the entity's property at height y, with its label on the left.
        /// </summary>
        protected Brivitia.Controles.TextBox CajaConEtiqueta(string nombre, string propiedad, string etiqueta, int y, int ancho)
        {
            var caja = new Brivitia.Controles.TextBox();
            caja.Name = nombre;
            caja.Location = new System.Drawing.Point(90, y);
            caja.Size = new System.Drawing.Size(ancho, 20);
            caja.BindearPropiedadControl = "Text";
            caja.BindearPropiedadEntidad = propiedad;
            this.Controls.Add(caja);
            this.Controls.Add(new System.Windows.Forms.Label { Text = etiqueta, AutoSize = true, Location = new System.Drawing.Point(12, y + 3) });
            return caja;
        }

        /// <summary>
        /// Lets Enter move the focus to the next control; call it from a KeyDown handler.
        /// </summary>
        protected void PresionarTab(KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                this.ProcessTabKey(true);
            }
        }

        protected void PresionarTab(KeyPressEventArgs e)
        {
            if (e.KeyChar == (char)Keys.Enter)
            {
                this.ProcessTabKey(true);
            }
        }
    }
}

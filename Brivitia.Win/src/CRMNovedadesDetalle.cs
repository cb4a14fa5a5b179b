using System;
using System.Collections.Generic;
using System.Windows.Forms;
using Brivitia.Entidades;

namespace Brivitia.Win
{
    /// <summary>
    /// Detail screen of a CRM novelty of a kind: number, date, contact, client and description, and below them
    /// one control (a ucNovedades) for each dynamic field of the kind, which a program creates in
    /// InicializaControlesDinamicos, fills in MuestraControlesDinamicos and reads back into the novelty in
    /// GuardaControlesDinamicos. Before saving, the rules check the novelty for each dynamic field.
    /// </summary>
    public class CRMNovedadesDetalle : BaseDetalle
    {
        protected CRMTipoNovedad TipoNovedad;
        public Brivitia.Controles.TextBox txtNumeroNovedad;
        public Brivitia.Controles.DateTimePicker dtpFecha;
        public Brivitia.Controles.TextBox txtInterlocutor;
        public Brivitia.Controles.TextBox txtIdCliente;
        public Brivitia.Controles.TextBox txtDescripcion;
        public FlowLayoutPanel flpDinamicos;
        private readonly List<ucNovedades> _controlesDinamicos = new List<ucNovedades>();

        public CRMNovedadesDetalle() : this(new CRMNovedad(), null)
        {
        }

        public CRMNovedadesDetalle(CRMNovedad novedad, CRMTipoNovedad tipoNovedad)
        {
            _entidad = novedad;
            this.TipoNovedad = tipoNovedad;
            this.txtNumeroNovedad = CajaConEtiqueta("txtNumeroNovedad", "NumeroNovedad", "Número", 12, 80);
            this.txtNumeroNovedad.IsNumber = true;
            this.dtpFecha = new Brivitia.Controles.DateTimePicker { Name = "dtpFecha", Format = DateTimePickerFormat.Short, Location = new System.Drawing.Point(270, 12), Size = new System.Drawing.Size(100, 20),
                                                                    BindearPropiedadControl = "Value", BindearPropiedadEntidad = "Fecha" };
            this.Controls.Add(this.dtpFecha);
            this.Controls.Add(new Label { Text = "Fecha", AutoSize = true, Location = new System.Drawing.Point(220, 15) });
            this.txtInterlocutor = CajaConEtiqueta("txtInterlocutor", "Interlocutor", "Interlocutor", 42, 280);
            this.txtIdCliente = CajaConEtiqueta("txtIdCliente", "IdCliente", "Cliente", 72, 80);
            this.txtIdCliente.IsNumber = true;
            this.txtDescripcion = CajaConEtiqueta("txtDescripcion", "Descripcion", "Descripción", 102, 390);
            this.txtDescripcion.Multiline = true;
            this.txtDescripcion.Height = 60;
            this.txtDescripcion.IsRequired = true;
            this.flpDinamicos = new FlowLayoutPanel { Name = "flpDinamicos", Location = new System.Drawing.Point(12, 170), Size = new System.Drawing.Size(470, 140), AutoScroll = true };
            this.Controls.Add(this.flpDinamicos);
            this.ClientSize = new System.Drawing.Size(500, 360);
            this.Name = "CRMNovedadesDetalle";
            this.Text = "Novedad";
        }

        /// <summary>The novelty the screen shows and saves.</summary>
        public CRMNovedad Novedad
        {
            get { return (CRMNovedad)_entidad; }
        }

        private IEnumerable<CRMTipoNovedadDinamico> Dinamicos
        {
            get { return this.TipoNovedad == null ? new List<CRMTipoNovedadDinamico>() : this.TipoNovedad.Dinamicos; }
        }

        /// <summary>A new novelty is of the screen's kind, of the user's company and branch, dated today.</summary>
        protected override void OnLoad(EventArgs e)
        {
            base.OnLoad(e);
            if (this.TipoNovedad != null) this.Text += " " + this.TipoNovedad.NombreTipoNovedad;
            if (this.StateForm == StateForm.Insertar)
            {
                Novedad.IdTipoNovedad = this.TipoNovedad == null ? null : this.TipoNovedad.IdTipoNovedad;
                Novedad.IdEmpresa = Usuario.Actual.Sucursal.IdEmpresa;
                Novedad.IdSucursal = Usuario.Actual.Sucursal.Id;
                Novedad.Fecha = DateTime.Today;
            }
            foreach (CRMTipoNovedadDinamico dinamico in Dinamicos)
            {
                InicializaControlesDinamicos(dinamico);
            }
            BindearControles(_entidad);
        }

        /// <summary>The dynamic controls show the novelty once they are loaded (shown).</summary>
        protected override void OnShown(EventArgs e)
        {
            base.OnShown(e);
            foreach (ucNovedades uc in _controlesDinamicos)
            {
                MuestraControlesDinamicos(uc, Novedad, false);
            }
        }

        protected override Brivitia.Reglas.Base GetReglas()
        {
            return new Brivitia.Reglas.CRMNovedades();
        }

        /// <summary>Creates the control of the dynamic field; the framework knows none of its own.</summary>
        protected virtual void InicializaControlesDinamicos(CRMTipoNovedadDinamico dinamico)
        {
        }

        /// <summary>Places the control of the dynamic field on the screen.</summary>
        protected void InicializaControlesDinamicos(ucNovedades uc, CRMTipoNovedadDinamico dinamico)
        {
            uc.Dinamico = dinamico;
            uc.Name = "uc" + dinamico.IdNombreDinamico;
            _controlesDinamicos.Add(uc);
            this.flpDinamicos.Controls.Add(uc);
        }

        protected virtual void MuestraControlesDinamicos(ucNovedades uc, CRMNovedad novedad, bool copiando)
        {
        }

        protected virtual void GuardaControlesDinamicos(ucNovedades uc)
        {
        }

        /// <summary>Takes the dynamic controls' values into the novelty and has the rules check it for each dynamic field.</summary>
        protected override string ValidarDetalle()
        {
            foreach (ucNovedades uc in _controlesDinamicos)
            {
                GuardaControlesDinamicos(uc);
            }
            var reglas = (Brivitia.Reglas.CRMNovedades)GetReglas();
            try
            {
                foreach (CRMTipoNovedadDinamico dinamico in Dinamicos)
                {
                    reglas.ValidarNovedad(Novedad, dinamico.IdNombreDinamico);
                }
            }
            catch (Exception ex)
            {
                return ex.Message;
            }
            return "";
        }
    }
}

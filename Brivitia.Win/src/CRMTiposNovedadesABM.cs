namespace Brivitia.Win
{
    /// <summary>
    /// List of the kinds of CRM novelty; new, edit and delete through CRMTiposNovedadesDetalle and
    /// Brivitia.Reglas.CRMTiposNovedades.
    /// </summary>
    public class CRMTiposNovedadesABM : BaseABM2
    {
        public CRMTiposNovedadesABM()
        {
            this.Name = "CRMTiposNovedadesABM";
            this.Text = "Tipos de Novedades";
        }

        protected override Brivitia.Reglas.Base GetReglas()
        {
            return new Brivitia.Reglas.CRMTiposNovedades();
        }

        /// <summary>The kind of the selected row, with its dynamic fields.</summary>
        protected override Brivitia.Entidades.Entidad GetEntidad()
        {
            return new Brivitia.Reglas.CRMTiposNovedades().GetUno(this.dgvDatos.ActiveRow.Cells[Brivitia.Entidades.CRMTipoNovedad.Columnas.IdTipoNovedad.ToString()].Value.ToString());
        }

        protected override BaseDetalle GetDetalle(StateForm estado)
        {
            return new CRMTiposNovedadesDetalle(estado == StateForm.Insertar ? new Brivitia.Entidades.CRMTipoNovedad() : (Brivitia.Entidades.CRMTipoNovedad)GetEntidad());
        }
    }
}

namespace Brivitia.Win
{
    /// <summary>Detail screen of a kind of boat registration: its name and whether its registrations carry numbers.</summary>
    public class TiposMatriculasDetalle : TablaSimpleDetalle
    {
        public TiposMatriculasDetalle(Brivitia.Entidades.TipoMatricula tipo) : base(tipo, "Tipo de Matrícula", "NombreTipoMatricula")
        {
            Casilla("Tiene números", "TieneNumeros");
        }

        protected override Brivitia.Reglas.Base GetReglas()
        {
            return new Brivitia.Reglas.TiposMatriculas();
        }
    }
}

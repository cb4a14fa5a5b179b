/*
 * Gives the shared single-table detail screen a boat brand, its title and its name property, and
 * the brand rules object it works with.
 */
namespace Brivitia.Win
{
    /// <summary>Detail screen of a boat brand.</summary>
    public class MarcasEmbarcacionesDetalle : TablaSimpleDetalle
    {
        public MarcasEmbarcacionesDetalle(Brivitia.Entidades.MarcaEmbarcacion marca) : base(marca, "Marca de Embarcación", "NombreMarcaEmbarcacion")
        {
        }

        protected override Brivitia.Reglas.Base GetReglas()
        {
            return new Brivitia.Reglas.MarcasEmbarcaciones();
        }
    }
}

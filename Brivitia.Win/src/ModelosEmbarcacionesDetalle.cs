/*
 * Works like the brand screens, but also hands the base screen a delegate that fetches all boat
 * brands, together with the brand id and name columns to show.
 */
namespace Brivitia.Win
{
    /// <summary>Detail screen of a boat model and its brand.</summary>
    public class ModelosEmbarcacionesDetalle : TablaSimpleDetalle
    {
        public ModelosEmbarcacionesDetalle(Brivitia.Entidades.ModeloEmbarcacion modelo) : base(modelo, "Modelo de Embarcación", "NombreModeloEmbarcacion")
        {
            Marcas(() => new Brivitia.Reglas.MarcasEmbarcaciones().GetAll(), "IdMarcaEmbarcacion", "NombreMarcaEmbarcacion");
        }

        protected override Brivitia.Reglas.Base GetReglas()
        {
            return new Brivitia.Reglas.ModelosEmbarcaciones();
        }
    }
}

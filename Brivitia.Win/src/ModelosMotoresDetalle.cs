/*
 * Works like the brand screens, but also hands the base screen a delegate that fetches all engine
 * brands, together with their id and name columns.
 */
namespace Brivitia.Win
{
    /// <summary>Detail screen of an engine model and its brand.</summary>
    public class ModelosMotoresDetalle : TablaSimpleDetalle
    {
        public ModelosMotoresDetalle(Brivitia.Entidades.ModeloMotor modelo) : base(modelo, "Modelo de Motor", "NombreModeloMotor")
        {
            Marcas(() => new Brivitia.Reglas.MarcasMotores().GetAll(), "IdMarcaMotor", "NombreMarcaMotor");
        }

        protected override Brivitia.Reglas.Base GetReglas()
        {
            return new Brivitia.Reglas.ModelosMotores();
        }
    }
}

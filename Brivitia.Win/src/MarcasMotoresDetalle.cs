/*
 * Gives the shared single-table detail screen an engine brand, its title and its name property,
 * and the engine brand rules.
 */
namespace Brivitia.Win
{
    /// <summary>Detail screen of an engine brand.</summary>
    public class MarcasMotoresDetalle : TablaSimpleDetalle
    {
        public MarcasMotoresDetalle(Brivitia.Entidades.MarcaMotor marca) : base(marca, "Marca de Motor", "NombreMarcaMotor")
        {
        }

        protected override Brivitia.Reglas.Base GetReglas()
        {
            return new Brivitia.Reglas.MarcasMotores();
        }
    }
}

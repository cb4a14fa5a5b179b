/*
 * Two-member enum telling Insertar apart from Actualizar.
 */
namespace Brivitia.Dominios.Win
{
    public enum StateForm
    {
        /// <summary>
        /// Default underlying values: Insertar is 0, Actualizar is 1.
        /// </summary>
        Insertar, Actualizar,
    }
}

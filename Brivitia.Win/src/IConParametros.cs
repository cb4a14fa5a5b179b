/*
 * Accepts parameters as one string and reports which parameters it makes available.
 */
namespace Brivitia.Win
{
    public interface IConParametros
    {
        void SetParametros(string parametros);

        string GetParametrosDisponibles();
    }
}

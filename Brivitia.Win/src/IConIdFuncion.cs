/*
 * Lets an object carry a function identifier that can be read and replaced.
 */
namespace Brivitia.Win
{
    public interface IConIdFuncion
    {
        string IdFuncion { get; set; }
    }    
}

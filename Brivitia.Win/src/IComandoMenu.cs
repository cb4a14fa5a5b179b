/*
 * A menu command, run against an owner window and a function identifier string.
 */
using System.Windows.Forms;

namespace Brivitia.Win
{
    public interface IComandoMenu
    {
        void Ejecutar(IWin32Window owner, string idFuncion);
    }    
}

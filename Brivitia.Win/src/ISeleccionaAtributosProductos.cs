/*
 * A modal dialog shown with ShowDialog against an owner window, holding four attribute values plus
 * idSucursal and idProducto; because it is IDisposable, the caller disposes it once done.
 */
using System;
using System.Windows.Forms;
using Brivitia.Entidades;

namespace Brivitia.Win
{
    public interface ISeleccionaAtributosProductos : IDisposable
    {
        AtributoProducto Atributo01 { get; set; }
        AtributoProducto Atributo02 { get; set; }
        AtributoProducto Atributo03 { get; set; }
        AtributoProducto Atributo04 { get; set; }
        int idSucursal { get; set; }
        string idProducto { get; set; }
        DialogResult ShowDialog(IWin32Window owner);
    }
}

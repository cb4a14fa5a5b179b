/*
 * Creates a direct-debit file for a bank from a DataTable and due date; the refinancing number
 * defaults to 0, and the record count is exposed.
 */
using System;
using System.Data;
using Brivitia.Entidades;

namespace Brivitia.Win
{
    public interface IDebitosDirectosProceso
    {
        void CrearDD(DataTable dt, Brivitia.Entidades.Banco banco, string nombreArchivo, DateTime fechaVencimiento, int NroRefinanciacion = 0);
        int NumeroDeRegistros { get; }
    }    
}

/*
 * Creates a card-debit file for a bank and card type from a DataTable and due date, and exposes
 * the record count.
 */
using System;
using System.Data;
using Brivitia.Entidades;

namespace Brivitia.Win
{
    public interface IDebitosTarjetasProceso
    {
        void CrearDT(DataTable dt, Brivitia.Entidades.Banco banco, string nombreArchivo, DateTime fechaVencimiento, string tipoTarjeta);
        int NumeroDeRegistros { get; }
    }    
}

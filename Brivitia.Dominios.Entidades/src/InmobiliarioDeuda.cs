/*
 * A serializable record of one debt, keyed by IdMunicipio, IdTipoImpuesto, Partida and Periodo,
 * with its amounts and its letter, settlement, collection, payment and modification dates.
 * Columnas is declared new, so any Columnas inherited from Entidad is hidden when code reaches it
 * through this type.
 */
using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class InmobiliarioDeuda : Entidad
    {
        public string Accion { get; set; }
        public bool DarDeBaja { get; set; }
        public decimal Deuda { get; set; }
        public DateTime FechaActualizadoAl { get; set; }
        public DateTime FechaCarta1 { get; set; }
        public DateTime FechaCarta2 { get; set; }
        public DateTime FechaCarta3 { get; set; }
        public DateTime FechaCobro { get; set; }
        public DateTime FechaLiquidacion { get; set; }
        public DateTime FechaPago { get; set; }
        public DateTime FechaUltimaModificacion { get; set; }
        public DateTime FechaVencimiento { get; set; }
        public int IdMunicipio { get; set; }
        public int IdTipoImpuesto { get; set; }
        public bool Importa { get; set; }
        public decimal ImporteAproximado { get; set; }
        public decimal ImporteCobrado { get; set; }
        public long Partida { get; set; }
        public string Periodo { get; set; }

        /// <summary>
        /// Accion, FechaActualizadoAl, FechaVencimiento and Importa have no member here, so code
        /// that looks a column up through this enum cannot name them.
        /// </summary>
        public new enum Columnas
        {
            DarDeBaja,
            Deuda,
            FechaCarta1,
            FechaCarta2,
            FechaCarta3,
            FechaCobro,
            FechaLiquidacion,
            FechaPago,
            FechaUltimaModificacion,
            IdMunicipio,
            IdTipoImpuesto,
            ImporteAproximado,
            ImporteCobrado,
            Partida,
            Periodo
        }
    }
}

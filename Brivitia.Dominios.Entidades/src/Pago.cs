/*
 * A serializable payment record of one Dato, with its letter, partial-settlement letter,
 * collection, payment and due dates, amounts and two localities. Dato starts null, while Localidad
 * and Localidad2 start as new objects.
 */
using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class Pago : Entidad
    {
        public bool DarDeBaja { get; set; }
        public Dato Dato { get; set; }
        public string Documento { get; set; }
        public DateTime FechaActualizadoAl { get; set; }
        public DateTime FechaCarta1 { get; set; }
        public DateTime FechaCarta2 { get; set; }
        public DateTime FechaCarta3 { get; set; }
        public DateTime FechaCartaLiqParcial { get; set; }
        public DateTime FechaCobro { get; set; }
        public DateTime FechaLiquidacion { get; set; }
        public DateTime FechaPago { get; set; }
        public DateTime FechaUltimaModificacion { get; set; }
        public DateTime FechaVencimiento { get; set; }
        public long IdPago { get; set; }
        public decimal ImporteAproximado { get; set; }
        public decimal ImporteCobrado { get; set; }
        /// <summary>
        /// Both localities are created with the record, so a fresh Pago never holds null here.
        /// </summary>
        public Brivitia.Entidades.Localidad Localidad { get; set; } = new Brivitia.Entidades.Localidad();
        public Brivitia.Entidades.Localidad Localidad2 { get; set; } = new Brivitia.Entidades.Localidad();
        public string Periodo { get; set; }

        /// <summary>
        /// DarDeBaja is 0 and Documento is 1; no member takes the values 2 to 7.
        /// </summary>
        public new enum Columnas
        {
            DarDeBaja,
            Documento,
            FechaActualizadoAl = 8, // its column's place in the payments' SELECT, where Brivitia.Dominios.Reglas' Pagos.CargarUno reads it by number
            /// <summary>
            /// Members after FechaActualizadoAl count on from 8, so FechaCarta1 is 9 and Periodo is
            /// 24; inserting a member anywhere below FechaActualizadoAl shifts every later number,
            /// while one inserted above it does not.
            /// </summary>
            FechaCarta1,
            FechaCarta2,
            FechaCarta3,
            FechaCartaLiqParcial,
            FechaCobro,
            FechaLiquidacion,
            FechaPago,
            FechaUltimaModificacion,
            FechaVencimiento,
            IdDato,
            IdLocalidad,
            IdLocalidad2,
            IdPago,
            ImporteAproximado,
            ImporteCobrado,
            Periodo
        }
    }
}

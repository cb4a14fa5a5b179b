using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class Deuda : Entidad
    {
        public Deuda()
        {
        }

        /// <summary>
        /// A period of a "Deudas" import line: Cuenta 10, Periodo 8 (yyyy/nnn), then up to twelve
        /// updates, each a date 8 and an amount 12.
        /// </summary>
        public Deuda(string linea, int idTipoImpuesto, int idMunicipio)
        {
            var l = new LineaFija(linea);
            Cuenta = l.Numero(10);
            Periodo = l.Texto(8);
            IdTipoImpuesto = idTipoImpuesto;
            IdMunicipio = idMunicipio;
            FechaUltimaModificacion = DateTime.Now;
            for (int i = 1; i <= 12; i++)
            {
                GetType().GetProperty("Actualizacion" + i).SetValue(this, l.Fecha(8), null);
                GetType().GetProperty("Importe" + i).SetValue(this, l.Importe(12), null);
            }
        }

        /// <summary>
        /// A payment of an "Informe-Fecha" line: Cuenta 10, Periodo 7 (yyyynnn, or CONV. for an
        /// agreement), amount 12, date 8. The amount is what was collected; the date is the
        /// payment date, and for a collection (pago) also the collection date.
        /// </summary>
        public Deuda(string linea, int idTipoImpuesto, int idMunicipio, bool pago)
        {
            var l = new LineaFija(linea);
            Cuenta = l.Numero(10);
            Periodo = l.Campo(7);
            ImporteCobrado = l.Importe(12);
            FechaPago = l.Fecha(8);
            if (pago) FechaCobro = FechaPago;
            IdTipoImpuesto = idTipoImpuesto;
            IdMunicipio = idMunicipio;
            FechaUltimaModificacion = DateTime.Now;
        }

        public string Accion { get; set; }
        public DateTime Actualizacion1 { get; set; }
        public DateTime Actualizacion10 { get; set; }
        public DateTime Actualizacion11 { get; set; }
        public DateTime Actualizacion12 { get; set; }
        public DateTime Actualizacion2 { get; set; }
        public DateTime Actualizacion3 { get; set; }
        public DateTime Actualizacion4 { get; set; }
        public DateTime Actualizacion5 { get; set; }
        public DateTime Actualizacion6 { get; set; }
        public DateTime Actualizacion7 { get; set; }
        public DateTime Actualizacion8 { get; set; }
        public DateTime Actualizacion9 { get; set; }
        public long Cuenta { get; set; }
        public bool DarDeBaja { get; set; }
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
        /// <summary>The amount of the first update, which the screens show and total as "Importe" (the debts
        /// grid's Importe column is stored as Importe1).</summary>
        public decimal Importe { get { return Importe1; } }
        public decimal Importe1 { get; set; }
        public decimal Importe10 { get; set; }
        public decimal Importe11 { get; set; }
        public decimal Importe12 { get; set; }
        public decimal Importe2 { get; set; }
        public decimal Importe3 { get; set; }
        public decimal Importe4 { get; set; }
        public decimal Importe5 { get; set; }
        public decimal Importe6 { get; set; }
        public decimal Importe7 { get; set; }
        public decimal Importe8 { get; set; }
        public decimal Importe9 { get; set; }
        public decimal ImporteAproximado { get; set; }
        public decimal ImporteCobrado { get; set; }
        public string Periodo { get; set; }

        public new enum Columnas
        {
            Actualizacion1,
            Actualizacion10,
            Actualizacion11,
            Actualizacion12,
            Actualizacion2,
            Actualizacion3,
            Actualizacion4,
            Actualizacion5,
            Actualizacion6,
            Actualizacion7,
            Actualizacion8,
            Actualizacion9,
            Cuenta,
            DarDeBaja,
            FechaCarta1,
            FechaCarta2,
            FechaCarta3,
            FechaCobro,
            FechaLiquidacion,
            FechaPago,
            FechaUltimaModificacion,
            IdMunicipio,
            IdTipoImpuesto,
            Importe1,
            Importe10,
            Importe11,
            Importe12,
            Importe2,
            Importe3,
            Importe4,
            Importe5,
            Importe6,
            Importe7,
            Importe8,
            Importe9,
            ImporteAproximado,
            ImporteCobrado,
            Periodo
        }
    }
}

/*
 * A serializable fine record that can be filled either from stored columns or from a fixed-width
 * import line. The line constructor reads fields in order through LineaFija, so each read starts
 * where the previous one ended. Only Tipo, IdOrigen, NumeroActa, Cuota, ImporteMulta and FechaPago
 * come from a line; every other property keeps its default until set elsewhere.
 */
using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class Multa : Entidad
    {
        /// <summary>
        /// Leaves every property at its default, for filling column by column.
        /// </summary>
        public Multa()
        {
        }

        /// <summary>
        /// A fine of a payments file line (pago, 34 characters: Tipo 1, IdOrigen 2, NumeroActa 8,
        /// Cuota 2, ImporteMulta 13, FechaPago 8) or of a payments report line (10 characters:
        /// Tipo 1, IdOrigen 2, NumeroActa 7; the report's date is that of its file).
        /// </summary>
        public Multa(string linea, bool pago)
        {
            // LineaFija keeps a running position, so the reads below must stay in this order and
            // with these widths; a line shorter than the layout reads its missing fields as empty,
            // which gives 0 or no date.
            var l = new LineaFija(linea);
            Tipo = l.Texto(1);
            IdOrigen = l.Texto(2);
            // A report line carries no installment, amount or date, so those stay 0 and
            // default(DateTime).
            if (!pago)
            {
                // Seven digits at most 9,999,999, which fits in int; a non-numeric field throws
                // FormatException from long.Parse.
                NumeroActa = (int)l.Numero(7);
                return;
            }
            // The payments layout gives the number eight digits, at most 99,999,999, still within
            // int.
            NumeroActa = (int)l.Numero(8);
            Cuota = (short)l.Numero(2);
            // Thirteen digits with two implied decimals: "0000000012345" reads 12345 and divides
            // to 123.45.
            ImporteMulta = l.Importe(13);
            // A blank or all-zero field gives default(DateTime) instead of throwing; any other
            // text must be yyyyMMdd or ParseExact throws.
            FechaPago = l.Fecha(8);
        }

        public string Accion { get; set; }
        public string Articulo1 { get; set; }
        public string Articulo2 { get; set; }
        public string Articulo3 { get; set; }
        public string Articulo4 { get; set; }
        public string Articulo5 { get; set; }
        public string Articulo6 { get; set; }
        public string Bis { get; set; }
        public string Calle { get; set; }
        public int CalleNro { get; set; }
        public string CodArt1 { get; set; }
        public string CodArt2 { get; set; }
        public string CodArt3 { get; set; }
        public string CodArt4 { get; set; }
        public string CodArt5 { get; set; }
        public string CodArt6 { get; set; }
        public decimal Contado { get; set; }
        public string CorreoElectronico { get; set; }
        public short Cuota { get; set; }
        public decimal Cuotas2 { get; set; }
        public decimal Cuotas3 { get; set; }
        public decimal Cuotas4 { get; set; }
        public decimal Cuotas5 { get; set; }
        public decimal Cuotas6 { get; set; }
        public string DescripcionOrigen { get; set; }
        public string Dominio { get; set; }
        public string Dpto { get; set; }
        public bool EsConstancia { get; set; }
        public DateTime FechaEmision { get; set; }
        public DateTime FechaHasta { get; set; }
        public DateTime FechaPago { get; set; }
        public DateTime FechaRecepcion { get; set; }
        public int IdMulta { get; set; }
        public string IdOrigen { get; set; }
        public bool Importa { get; set; }
        public decimal ImporteMulta { get; set; }
        public string Infractor { get; set; }
        public string Localidad { get; set; }
        public string Monoblock { get; set; }
        public long NroDocInfractor { get; set; }
        public int NroSecuestro { get; set; }
        public int NumeroActa { get; set; }
        public string Observaciones { get; set; }
        public string Operativo { get; set; }
        public bool Pago { get; set; }
        public string Piso { get; set; }
        public int Rebeldia { get; set; }
        public string RetuvoLicencia { get; set; }
        public string Secuestro { get; set; }
        public string Telefono { get; set; }
        public string Telefono2 { get; set; }
        public string Tipo { get; set; }
        public string TipoDocInfractor { get; set; }
        public string TipoTelefono { get; set; }
        public string TipoTelefono2 { get; set; }
        public string Torre { get; set; }

        /// <summary>
        /// Accion, Cuota, DescripcionOrigen, Importa and Tipo have no member here.
        /// </summary>
        public new enum Columnas
        {
            Articulo1,
            Articulo2,
            Articulo3,
            Articulo4,
            Articulo5,
            Articulo6,
            Bis,
            Calle,
            CalleNro,
            CodArt1,
            CodArt2,
            CodArt3,
            CodArt4,
            CodArt5,
            CodArt6,
            Contado,
            CorreoElectronico,
            Cuotas2,
            Cuotas3,
            Cuotas4,
            Cuotas5,
            Cuotas6,
            Dominio,
            Dpto,
            EsConstancia,
            FechaEmision,
            FechaHasta,
            FechaPago,
            FechaRecepcion,
            IdMulta,
            IdOrigen,
            ImporteMulta,
            Infractor,
            Localidad,
            Monoblock,
            NroDocInfractor,
            NroSecuestro,
            NumeroActa,
            Observaciones,
            Operativo,
            Pago,
            Piso,
            Rebeldia,
            RetuvoLicencia,
            Secuestro,
            Telefono,
            Telefono2,
            TipoDocInfractor,
            TipoTelefono,
            TipoTelefono2,
            Torre
        }
    }
}

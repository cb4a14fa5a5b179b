using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class DeudaGenerica : Entidad
    {
        public string Accion { get; set; }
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
        public long IdDeuda { get; set; }
        public int IdMunicipio { get; set; }
        public int IdTipoImpuesto { get; set; }
        public bool Importa { get; set; }
        public decimal Importe { get; set; }
        public decimal ImporteActual { get; set; }
        public decimal ImporteAproximado { get; set; }
        public decimal ImporteCobrado { get; set; }
        public string Observaciones { get; set; } = ""; // never null: the updates write Observaciones.ToString
        public string Periodo { get; set; }

        public new enum Columnas
        {
            Cuenta,
            DarDeBaja,
            FechaCarta1,
            FechaCarta2,
            FechaCarta3,
            FechaCobro,
            FechaLiquidacion,
            FechaPago,
            FechaUltimaModificacion,
            FechaVencimiento,
            IdDeuda,
            IdMunicipio,
            IdTipoImpuesto,
            Importe,
            ImporteActual,
            ImporteAproximado,
            ImporteCobrado,
            Observaciones,
            Periodo
        }
    }
}

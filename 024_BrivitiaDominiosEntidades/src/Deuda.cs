using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class Deuda : Entidad
    {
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

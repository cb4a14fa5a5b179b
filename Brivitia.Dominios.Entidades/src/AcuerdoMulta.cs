using System;
using System.Collections.Generic;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class AcuerdoMulta : Entidad
    {
        public short CantidadCuotas { get; set; }
        public short CantidadPeriodos { get; set; }
        public List<AcuerdoMultaDetalle> Detalle { get; set; } = new List<AcuerdoMultaDetalle>();
        public string Estado { get; set; }
        public DateTime FechaCreacion { get; set; }
        public string FormaVencimiento { get; set; }
        public long IdPromesaDePago { get; set; }
        public string IdUsuario { get; set; }
        public Multa Multa { get; set; } = new Multa();
        public string PatenteVehiculo { get; set; }
        public DateTime PrimerVencimiento { get; set; }
        public string TipoPromesa { get; set; }
        public decimal importeTotal { get; set; }

        public new enum Columnas
        {
            Estado,
            IdPromesaDePago,
            FechaCreacion,
            IdUsuario,
            CantidadCuotas,
            importeTotal,
            PrimerVencimiento,
            TipoPromesa,
            FormaVencimiento
        }
    }
}

using System;
using System.Collections.Generic;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class Acuerdo : Entidad
    {
        public short CantidadCuotas { get; set; }
        public short CantidadPeriodos { get; set; }
        public Cuenta Cuenta { get; set; } = new Cuenta();
        public List<AcuerdoDetalle> Detalle { get; set; } = new List<AcuerdoDetalle>();
        public string Estado { get; set; }
        public DateTime FechaCreacion { get; set; }
        public string FormaVencimiento { get; set; }
        public long IdPromesaDePago { get; set; }
        public string IdUsuario { get; set; }
        public string PatenteVehiculo { get; set; }
        public DateTime PrimerVencimiento { get; set; }
        public string TipoPromesa { get; set; }
        public decimal importeTotal { get; set; }

        public new enum Columnas
        {
            CantidadCuotas,
            CantidadPeriodos,
            Cuenta,
            Estado,
            Fecha,
            FechaCreacion,
            FormaVencimiento,
            IdMunicipio,
            IdPromesaDePago,
            IdTipoImpuesto,
            IdUsuario,
            PrimerVencimiento,
            TipoPromesa,
            importeTotal
        }
    }
}

using System;
using System.Collections.Generic;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class PromesaDePago : Entidad
    {
        public List<Alerta> Alertas { get; set; } = new List<Alerta>();
        public short CantidadCuotas { get; set; }
        public short CantidadPeriodos { get; set; }
        public Dato Dato { get; set; }
        public List<PromesaDePagoDetalle> Detalle { get; set; } = new List<PromesaDePagoDetalle>();
        public string Estado { get; set; }
        public DateTime FechaCreacion { get; set; }
        public string FormaVencimiento { get; set; }
        public List<Gestion> Gestiones { get; set; } = new List<Gestion>();
        public long IdDato { get; set; }
        public long IdPromesaDePago { get; set; }
        public string IdUsuario { get; set; }
        public List<Pago> Pagos { get; set; } = new List<Pago>();
        public string PatenteVehiculo { get; set; }
        public DateTime PrimerVencimiento { get; set; }
        public string TipoPromesa { get; set; }
        public decimal importeTotal { get; set; }

        public new enum Columnas
        {
            CantidadCuotas,
            CantidadPeriodos,
            Creado,
            Cuotas,
            Estado,
            EstadoPromesa,
            FechaCreacion,
            FormaVencimiento,
            IdDato,
            IdPromesaDePago,
            IdUsuario,
            Importe,
            PatenteVehiculo,
            Periodos,
            PrimerVencimiento,
            Tipo,
            TipoPromesa,
            Usuario,
            importeTotal
        }
    }
}

/*
 * A serializable payment promise of one Dato: the installment and period counts, first due date,
 * total, state and the user who made it. It owns its installments in Detalle and carries three
 * DataTables of alerts, actions and payments. Dato and Detalle start as new objects, so a fresh
 * promise can take installments without setting up a list first.
 */
using System;
using System.Collections.Generic;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class PromesaDePago : Entidad
    {
        /// <summary>
        /// Alertas, Gestiones and Pagos are whole tables with no member in Columnas, and they start
        /// null.
        /// </summary>
        public System.Data.DataTable Alertas { get; set; }
        public short CantidadCuotas { get; set; }
        public short CantidadPeriodos { get; set; }
        /// <summary>
        /// Created with the promise; IdDato is a separate value that Columnas names, and nothing
        /// here keeps it equal to Dato.
        /// </summary>
        public Dato Dato { get; set; } = new Dato();
        public List<PromesaDePagoDetalle> Detalle { get; set; } = new List<PromesaDePagoDetalle>();
        public string Estado { get; set; }
        public DateTime FechaCreacion { get; set; }
        public string FormaVencimiento { get; set; }
        public System.Data.DataTable Gestiones { get; set; }
        public long IdDato { get; set; }
        public long IdPromesaDePago { get; set; }
        public string IdUsuario { get; set; }
        public System.Data.DataTable Pagos { get; set; }
        public string PatenteVehiculo { get; set; }
        public DateTime PrimerVencimiento { get; set; }
        public string TipoPromesa { get; set; }
        /// <summary>
        /// Kept lowercase, as is its Columnas member.
        /// </summary>
        public decimal importeTotal { get; set; }

        public new enum Columnas
        {
            CantidadCuotas,
            CantidadPeriodos,
            Estado,
            FechaCreacion,
            FormaVencimiento,
            IdDato,
            IdPromesaDePago,
            IdUsuario,
            PatenteVehiculo,
            PrimerVencimiento,
            TipoPromesa,
            importeTotal
        }
    }
}

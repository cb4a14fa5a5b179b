using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class Coparticipacion : Entidad
    {
        public decimal BaseFacturacion { get; set; }
        public System.Data.DataTable CoparticipacionRubros { get; set; }
        public string Factura { get; set; }
        public DateTime FechaFactura { get; set; }
        public int IVA { get; set; }
        public int IdMunicipio { get; set; }
        public decimal ImporteIVA { get; set; }
        public decimal ImporteTotal { get; set; }
        public decimal MontoFacturacion { get; set; }
        public decimal NetoFacturacion { get; set; }
        public string Periodo { get; set; }
        public decimal PorcentajeFacturacion { get; set; }
        public decimal PromedioFacturacion { get; set; }
        public decimal TotalAbonado { get; set; }
        public string Usuario { get; set; }
    }
}

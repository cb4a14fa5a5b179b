using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class Gestion : Entidad
    {
        public Dato Dato { get; set; } = new Dato();
        public string DescripcionGestion { get; set; }
        public DateTime FechaRealizado { get; set; }
        public DateTime FechaUltimaModificacion { get; set; }
        public int IdCarta { get; set; }
        public long IdGestion { get; set; }
        public decimal ImporteReclamado { get; set; }
        public TipoNotificacion TipoNotificacion { get; set; } = new TipoNotificacion();
        public string Usuario { get; set; }

        public new enum Columnas
        {
            DescripcionGestion,
            FechaRealizado,
            FechaUltimaModificacion,
            IdDato,
            IdGestion,
            IdTipoNotificacion,
            Usuario
        }
    }
}

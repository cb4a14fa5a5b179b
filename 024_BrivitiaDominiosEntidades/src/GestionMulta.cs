using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class GestionMulta : Entidad
    {
        public string DescripcionGestion { get; set; }
        public DateTime FechaRealizado { get; set; }
        public DateTime FechaUltimaModificacion { get; set; }
        public long IdGestion { get; set; }
        public Multa Multa { get; set; }
        public TipoNotificacion TipoNotificacion { get; set; }

        public new enum Columnas
        {
            idMulta
        }
    }
}

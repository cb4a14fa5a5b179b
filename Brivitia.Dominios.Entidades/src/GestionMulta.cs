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
        public Multa Multa { get; set; } = new Multa();
        public TipoNotificacion TipoNotificacion { get; set; } = new TipoNotificacion();

        public new enum Columnas
        {
            idMulta
        }
    }
}

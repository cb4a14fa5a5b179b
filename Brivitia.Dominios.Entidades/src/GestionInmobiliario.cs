using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class GestionInmobiliario : Entidad
    {
        public string DescripcionGestion { get; set; }
        public DateTime FechaRealizado { get; set; }
        public DateTime FechaUltimaModificacion { get; set; }
        public long IdGestion { get; set; }
        public Inmobiliario Inmobiliario { get; set; } = new Inmobiliario();
        public TipoNotificacion TipoNotificacion { get; set; } = new TipoNotificacion();
        public string Usuario { get; set; }

        public new enum Columnas
        {
            IdMunicipio,
            Partida,
            IdTipoImpuesto
        }
    }
}

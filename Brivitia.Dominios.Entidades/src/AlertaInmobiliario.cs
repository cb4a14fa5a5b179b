using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class AlertaInmobiliario : Entidad
    {
        public bool Desactivar { get; set; }
        public DateTime FechaAlerta { get; set; }
        public int IdAlerta { get; set; }
        public Inmobiliario Inmobiliario { get; set; } = new Inmobiliario();
        public string MotivoAlerta { get; set; }
        public bool PrioridadAlta { get; set; }
        public TipoNotificacion TipoNotificacion { get; set; } = new TipoNotificacion();

        public new enum Columnas
        {
            Desactivar,
            FechaAlerta,
            IdAlerta,
            Inmobiliario,
            MotivoAlerta,
            PrioridadAlta,
            TipoNotificacion
        }
    }
}

using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class Alerta : Entidad
    {
        public Dato Dato { get; set; } = new Dato();
        public bool Desactivar { get; set; }
        public DateTime FechaAlerta { get; set; }
        public int IdAlerta { get; set; }
        public string MotivoAlerta { get; set; }
        public bool PrioridadAlta { get; set; }
        public TipoNotificacion TipoNotificacion { get; set; } = new TipoNotificacion();

        public new enum Columnas
        {
            Desactivar,
            FechaAlerta,
            IdAlerta,
            IdDato,
            IdTipoNotificacion,
            MotivoAlerta,
            PrioridadAlta
        }
    }
}

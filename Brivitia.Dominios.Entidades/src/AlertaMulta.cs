using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class AlertaMulta : Entidad
    {
        public bool Desactivar { get; set; }
        public DateTime FechaAlerta { get; set; }
        public int IdAlerta { get; set; }
        public string MotivoAlerta { get; set; }
        public Multa Multa { get; set; } = new Multa();
        public bool PrioridadAlta { get; set; }
        public TipoNotificacion TipoNotificacion { get; set; } = new TipoNotificacion();

        public new enum Columnas
        {
            Desactivar,
            FechaAlerta,
            IdAlerta,
            MotivoAlerta,
            Multa,
            PrioridadAlta,
            TipoNotificacion
        }
    }
}

using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class AlertaCuenta : Entidad
    {
        public Cuenta Cuenta { get; set; } = new Cuenta();
        public bool Desactivar { get; set; }
        public DateTime FechaAlerta { get; set; }
        public int IdAlerta { get; set; }
        public string MotivoAlerta { get; set; }
        public bool PrioridadAlta { get; set; }
        public TipoNotificacion TipoNotificacion { get; set; } = new TipoNotificacion();
        public string Usuario { get; set; }

        public new enum Columnas
        {
            Cuenta,
            Desactivar,
            FechaAlerta,
            IdAlerta,
            MotivoAlerta,
            PrioridadAlta,
            TipoNotificacion
        }
    }
}

using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class EstadoRegistro : Entidad
    {
        public string DescripcionEstadoRegistro { get; set; }
        public int IdEstadoRegistro { get; set; }

        public new enum Columnas
        {
            DescripcionEstadoRegistro,
            IdEstadoRegistro
        }
    }
}

/*
 * A serializable record pairing an int IdRubro with its name.
 */
using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class Rubro : Entidad
    {
        public int IdRubro { get; set; }
        public string NombreRubro { get; set; }

        public new enum Columnas
        {
            IdRubro,
            NombreRubro
        }
    }
}

/*
 * A serializable vehicle-type record pairing an int IdTipoVehiculo with its name.
 */
using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class TipoVehiculo : Entidad
    {
        public int IdTipoVehiculo { get; set; }
        public string NombreTipoVehiculo { get; set; }

        public new enum Columnas
        {
            IdTipoVehiculo,
            NombreTipoVehiculo
        }
    }
}

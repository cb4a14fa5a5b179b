/*
 * A serializable origin record pairing a string IdOrigen with its description.
 */
using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class MultaOrigen : Entidad
    {
        public string DescripcionOrigen { get; set; }
        public string IdOrigen { get; set; }

        public new enum Columnas
        {
            DescripcionOrigen,
            IdOrigen
        }
    }
}

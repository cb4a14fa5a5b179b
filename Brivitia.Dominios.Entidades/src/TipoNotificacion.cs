/*
 * A serializable notification-type record with an id, a name and a type string. Columnas also
 * lists Nombre, which has no property here.
 */
using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class TipoNotificacion : Entidad
    {
        public int IdTipoNotificacion { get; set; }
        public string NombreTipoNotificacion { get; set; }
        public string Tipo { get; set; }

        public new enum Columnas
        {
            IdTipoNotificacion,
            Nombre,
            NombreTipoNotificacion,
            Tipo
        }
    }
}

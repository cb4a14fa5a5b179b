/*
 * A serializable tax-type record with an id, a name and two flags. Columnas also lists
 * Descripcion, which has no property here.
 */
using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class TipoImpuesto : Entidad
    {
        public bool CartaGenerica { get; set; }
        public bool EsGenerico { get; set; }
        public int IdTipoImpuesto { get; set; }
        public string NombreTipoImpuesto { get; set; }

        public new enum Columnas
        {
            CartaGenerica,
            Descripcion,
            EsGenerico,
            IdTipoImpuesto,
            NombreTipoImpuesto
        }
    }
}

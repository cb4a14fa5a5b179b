using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class GestionCuenta : Entidad
    {
        public Cuenta Cuenta { get; set; } = new Cuenta();
        public string DescripcionGestion { get; set; }
        public DateTime FechaRealizado { get; set; }
        public DateTime FechaUltimaModificacion { get; set; }
        public long IdGestion { get; set; }
        public int IdSucursal { get; set; }
        public TipoNotificacion TipoNotificacion { get; set; } = new TipoNotificacion();
        public string Usuario { get; set; }

        public new enum Columnas
        {
            Cuenta,
            IdMunicipio,
            IdTipoImpuesto
        }
    }
}

using System;

namespace Brivitia.Dominios.Entidades
{
    /// <summary>
    /// An image parameter (table ParametrosImagenes): the enum name is the stored key.
    /// </summary>
    [Serializable()]
    public class ParametroImagen : Entidad
    {
        public string IdParametroImagen { get; set; }
        public byte[] Imagen { get; set; }

        public enum Parametros
        {
            LogoSIAP
        }

        public new enum Columnas
        {
            IdParametroImagen,
            Imagen
        }
    }
}

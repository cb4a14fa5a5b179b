/*
 * A serializable record pairing a breakdown reason's id and name with a day count kept in
 * DiasAlerta.
 */
using System;

namespace Brivitia.Dominios.Entidades
{
    [Serializable()]
    public class MotivoQuiebre : Entidad
    {
        public int DiasAlerta { get; set; }
        public int IdMotivoQuiebre { get; set; }
        public string NombreMotivoQuiebre { get; set; }

        public new enum Columnas
        {
            DiasAlerta,
            IdMotivoQuiebre,
            NombreMotivoQuiebre
        }
    }
}

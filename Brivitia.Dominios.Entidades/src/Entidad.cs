using System;

namespace Brivitia.Dominios.Entidades
{
    /// <summary>
    /// Base of Dominios' entities: the framework's entity under the vertical's own name.
    /// </summary>
    [Serializable()]
    public class Entidad : Brivitia.Entidades.Entidad
    {
    }
}

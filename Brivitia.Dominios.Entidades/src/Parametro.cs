using System;

namespace Brivitia.Dominios.Entidades
{
    /// <summary>
    /// A system parameter under Dominios' name: the framework's Parametro, whose Parametros
    /// enum already holds the keys Dominios reads.
    /// </summary>
    [Serializable()]
    public class Parametro : Brivitia.Entidades.Parametro
    {
    }
}

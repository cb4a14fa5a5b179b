/*
 * Chooses how a failing operation reacts: throw an exception or return a default value.
 */
using System;

namespace Brivitia.Win
{
    public enum AccionIfFail
    {
        Exception,
        DefaultValue
    }
}

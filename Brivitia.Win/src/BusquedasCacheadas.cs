namespace Brivitia.Win
{
    /// <summary>
    /// Base of the screens' per-instance caches of lookups; each vertical adds the lookups it caches.
    /// </summary>
    public class BusquedasCacheadas
    {
    }
}

namespace Brivitia.Win.FilterManager
{
    using Brivitia.Controles;
    using System.Collections.Generic;

    /// <summary>
    /// Interfaz que deben implementar las pantallas (individuales o partes de pantallas parciales)
    /// de sleccion de filtros de un FilterManager.
    /// </summary>
    internal interface IFilterManagerSelectorDetalle
    {
        /// <summary>
        /// Filters chosen on this screen or screen part; the FilterManager reads them to build the
        /// combined filter.
        /// </summary>
        List<IFilterControl> ListaFiltrosSeleccionados { get; }
    }
}

namespace Brivitia.Win.FilterManager
{
    using System.ComponentModel;

    /// <summary>
    /// Enumeradores de opciones de filtros.
    /// </summary>
    internal enum UsuarioActualTodos
    {
        /// <summary>
        /// The Description text is what the filter selector shows for each choice.
        /// </summary>
        [Description("Usuario actual")]
        UsuarioActual,
        [Description("Todos los usuarios")]
        TodosLosUsuarios
    }

    /// <summary>
    /// Enumeradores de opciones de filtros.
    /// </summary>
    internal enum SucursalActualTodas
    {
        /// <summary>
        /// Same pattern: Description holds the text shown for the branch scope choice.
        /// </summary>
        [Description("Sucursal actual")]
        SucursalActual,
        [Description("Todas las sucursales")]
        TodasLasSucursales
    }
}

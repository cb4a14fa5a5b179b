namespace Brivitia.Win
{
    /// <summary>
    /// State a screen is opened in. Callers spell the states in many ways; each name carries the value
    /// of what it means: a new record (Insertar), an existing record opened to change it (Actualizar),
    /// or an existing record opened only to look at it (Consultar). Insertar and Actualizar equal
    /// Brivitia.Controles.State.StateFormType.Insert and Update.
    /// </summary>
    public enum StateForm
    {
        Insertar = 0,
        Insert = Insertar,
        Inserta = Insertar,
        Alta = Insertar,
        Nuevo = Insertar,
        Newest = Insertar,
        Agregar = Insertar,
        READ_ONLY = Insertar,

        Actualizar = 1,
        Update = Actualizar,
        UpdateOk = Actualizar,
        Actualizacion = Actualizar,
        Modificar = Actualizar,
        Modificacion = Actualizar,
        Modify = Actualizar,
        Edit = Actualizar,
        Editar = Actualizar,
        EditarRegistro = Actualizar,
        ModoEdicion = Actualizar,
        Load = Actualizar,
        Consultando = Actualizar,
        Disconformity = Actualizar,

        Consultar = 2,
        Only_Read = Consultar,
        Detail = Consultar,
        Dialog = Consultar,
        Findings = Consultar
    }
}

''' <summary>
''' A parameter of the company (the shared Parametro), with the ids of SiCAP's own parameters.
''' </summary>
<Serializable()>
Public Class Parametro
    Inherits Brivitia.Entidades.Parametro

    Public Shadows Enum Parametros
        ACCESOPORBARRIO
        ALERTA_PROPIETARIOS_SALDO_CTACTE
        HuellasDigitalesModo
        ModificarFechaHoraIngreso
        NombreAplicacion
        PrincipalLevantaNovedades
        PrincipalLevantaTareas
        ProveedorRequiereFechaHigieneYSeguridad
        ProveedorRequiereFechaIndemnidad
        ProveedorRequiereFechaIndiceIncidencia
        ProveedorRequiereFechaResolucion559
        PublicosHuellasModo
    End Enum

End Class

''' <summary>
''' A parameter of the company (the shared Parametro), with the ids of SiCAP's own parameters, as the parameters
''' screen stores them.
''' </summary>
<Serializable()>
Public Class Parametro
    Inherits Brivitia.Entidades.Parametro

    Public Shadows Enum Parametros
        ACCESOPORBARRIO
        ALERTAPROPIETARIOSSALDOCTACTE
        MODIFICAFECHAHORAINGRESO
        NombreAplicacion
        LEVANTANOVEDADES
        LEVANTATAREAS
        ProveedorRequiereFechaHigieneYSeguridad
        ProveedorRequiereFechaIndemnidad
        ProveedorRequiereFechaIndiceIncidencia
        ProveedorRequiereFechaResolucion559
        PublicosHuellasModo
    End Enum

End Class

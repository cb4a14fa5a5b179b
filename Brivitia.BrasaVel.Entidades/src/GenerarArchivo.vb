''' <summary>
''' Choices for the files generated for the handhelds and the mobile app; the names are stored as
''' parameter values.
''' </summary>
Public Class GenerarArchivo

    Public Enum FormatosExportacion
        FacilCarga
    End Enum

    Public Enum BusquedaClientes
        ModoTopPersonalizado
    End Enum

    Public Enum OrdenarProductos
        Descripcion
    End Enum

End Class

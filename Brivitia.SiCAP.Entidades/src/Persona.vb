''' <summary>
''' A person who enters the plant: employee, contractor or visitor, with the access type, the provider
''' it works for and its safety induction expiry.
''' </summary>
<Serializable()>
Public Class Persona
    Inherits Entidad

    ''' <summary>
    ''' Member names, through ToString, serve as the row's column names, as Accesos does with
    ''' Acceso.Columnas; some name flat columns that land in nested objects such as Localidad and
    ''' Proveedor.
    ''' </summary>
    Public Enum Columnas
        Activo
        Celular
        CorreoElectronico
        Direccion
        FechaAlta
        FechaNacimiento
        FechaVtoInduccSeguridad
        Foto
        IdAreaComun
        IdLocalidad
        IdProveedor
        IdTipoAcceso
        NOMBRE_APELLIDO
        NombreLocalidad
        NombrePersona
        NombreTipoAcceso
        NroDocPersona
        NroDocProveedor
        Observacion
        Telefono
        TipoDocPersona
        TipoDocProveedor
    End Enum

    ''' <summary>
    ''' Created with the object, so its TipoDocumento can be read on a new Persona without a null
    ''' check.
    ''' </summary>
    Public Property TipoDocPersona As New Brivitia.Entidades.TipoDocumento
    Public Property NroDocPersona As Long
    Public Property NombrePersona As String
    Public Property Direccion As String
    Public Property Localidad As New Brivitia.Entidades.Localidad
    Public Property Telefono As String
    Public Property Celular As String
    Public Property CorreoElectronico As String
    Public Property FechaNacimiento As Date
    Public Property FechaAlta As Date
    Public Property Observacion As String
    Public Property Activo As Boolean
    Public Property Foto As System.Drawing.Image
    ''' <summary>
    ''' Access type kept as a bare id and name, not a TipoAcceso object as on Vehiculo.
    ''' </summary>
    Public Property IdTipoAcceso As String
    Public Property NombreTipoAcceso As String
    Public Property Proveedor As New Brivitia.Entidades.Proveedor
    Public Property IdAreaComun As String
    Public Property FechaVtoInduccSeguridad As Date

End Class

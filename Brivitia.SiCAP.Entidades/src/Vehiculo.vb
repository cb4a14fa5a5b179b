''' <summary>
''' A vehicle: plate, model, insurance, technical inspection and route permit expiry, and the owner,
''' visitor or person it belongs to.
''' </summary>
<Serializable()>
Public Class Vehiculo
    Inherits Entidad

    Public Enum Columnas
        Activo
        Color
        EstaAdentro
        FechaUltimoEgreso
        FechaUltimoIngreso
        IdCliente
        IdMarcaVehiculo
        IdModeloVehiculo
        IdTipoAcceso
        NombreMarcaVehiculo
        NombreModeloVehiculo
        NroDocPersona
        NroDocVisitante
        PatenteVehiculo
        RUTA
        TipoDocPersona
        TipoDocVisitante
        VTV
        VencimientoSeguro
    End Enum

    ''' <summary>
    ''' Key that Accesos uses to fetch the vehicle and to record its entries and exits.
    ''' </summary>
    Public Property PatenteVehiculo As String
    ''' <summary>
    ''' Created with the vehicle, so Accesos.CargarUno can read brand and model names through it on
    ''' any Vehiculo.
    ''' </summary>
    Public Property ModeloVehiculo As New ModeloVehiculo
    Public Property Color As String
    ''' <summary>
    ''' Accesos copies this date onto each access it loads and passes the access's copy to
    ''' Vehiculos_Ingreso and Vehiculos_Egreso.
    ''' </summary>
    Public Property VencimientoSeguro As Date
    Public Property TipoAcceso As New TipoAcceso
    Public Property Propietario As New Brivitia.Entidades.Cliente
    Public Property Visitante As New Visitante
    Public Property Persona As New Persona
    Public Property FechaUltimoIngreso As Date
    Public Property FechaUltimoEgreso As Date
    Public Property EstaAdentro As Boolean
    Public Property RUTA As Date
    Public Property VTV As Date
    Public Property Activo As Boolean

End Class

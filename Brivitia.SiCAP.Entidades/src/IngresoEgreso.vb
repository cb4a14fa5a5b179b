''' <summary>
''' A person's entry to and exit from the plant, on foot or in a vehicle, with the people
''' responsible, interviewed and authorising, the load and whether the entry was allowed.
''' </summary>
<Serializable()>
Public Class IngresoEgreso
    Inherits Entidad

    ''' <summary>
    ''' Properties with no member here, such as NombrePersona, Color, VTV or IdSucursal, have no
    ''' column of their own.
    ''' </summary>
    Public Enum Columnas
        ''' <summary>
        ''' Members take their values by position, so adding one in the middle renumbers every
        ''' member after it.
        ''' </summary>
        NumeroIngresoEgreso
        FechaIngreso
        TipoDocPersona
        NroDocPersona
        CaminandoIngreso
        PatenteVehiculoIngreso
        TipoDocResponsable
        NroDocResponsable
        FechaEgreso
        CaminandoEgreso
        PatenteVehiculoEgreso
        Comentarios
        AccesoPermitido
        LogIngreso
        IdUsuario
        IdPorteriaIngreso
        IdPorteriaEgreso
        IdAreaComun
        IdTipoAcceso
        Carga
        NroRemito
        Kilos
        TipoDocEntrevistante
        TipoDocAutorizante
        NroDocAutorizante
        idCliente
        NroDocEntrevistante
    End Enum

    Public Property NumeroIngresoEgreso As Long
    Public Property FechaIngreso As Date
    Public Property TipoDocPersona As String
    Public Property NroDocPersona As Long
    Public Property NombrePersona As String
    Public Property Celular As String
    Public Property Direccion As String
    Public Property Telefono As String
    Public Property CaminandoIngreso As Boolean
    Public Property PatenteVehiculoIngreso As String
    Public Property Color As String
    ''' <summary>
    ''' Unset dates stay at Date.MinValue because Date is a value type; unlike Expensa, no nullable
    ''' dates are used here.
    ''' </summary>
    Public Property VencimientoSeguro As Date
    ''' <summary>The vehicle's previous entry, shown on the people gate detail.</summary>
    Public Property FechaUltimoIngreso As Date
    Public Property NombreMarcaVehiculo As String
    Public Property NombreModeloVehiculo As String
    ''' <summary>
    ''' PersonaResponsable maps to the TipoDocResponsable and NroDocResponsable columns, and
    ''' Entrevistante and Autorizante map to their own TipoDoc and NroDoc pairs.
    ''' </summary>
    Public Property PersonaResponsable As New Persona
    Public Property FechaEgreso As Date
    Public Property CaminandoEgreso As Boolean
    Public Property PatenteVehiculoEgreso As String
    Public Property Comentarios As String
    Public Property AccesoPermitido As Boolean
    Public Property LogIngreso As String
    Public Property IdUsuario As String
    ''' <summary>
    ''' The entry gatehouse is held as a Porteria object, but the exit one is held only by its id.
    ''' </summary>
    Public Property PorteriaIngreso As New Porteria
    Public Property IdPorteriaEgreso As String
    Public Property IdAreaComun As String
    Public Property CantidadPersonas As Integer
    Public Property TipoAcceso As New TipoAcceso
    ''' <summary>
    ''' Starts empty; CantidadPersonas is a separate number, and nothing here keeps it in step with
    ''' this list.
    ''' </summary>
    Public Property Personas As New List(Of Persona)
    Public Property Carga As String
    Public Property NroRemito As Long
    Public Property Kilos As Decimal
    Public Property Entrevistante As New Persona
    Public Property Autorizante As New Persona
    Public Property IdCliente As Long
    Public Property NombreProveedor As String
    Public Property VTV As Date
    Public Property RUTA As Date
    Public Property IdSucursal As Integer

End Class

''' <summary>
''' A vehicle's pass through a gatehouse: its entry, its exit, the visitors on board, the owner who
''' authorises it and the person interviewed, with the vehicle's and the owner's data read for display.
''' </summary>
<Serializable()>
Public Class Acceso
    Inherits Entidad

    Public Enum Columnas
        NumeroAcceso
        PatenteVehiculo
        FechaIngreso
        FechaEgreso
        PorteriaIngreso
        IdPorteriaEgreso
        porteriaEgreso
        Comentarios
        IdAreaComun
        CantidadPersonas
        TipoAcceso
        IdCliente
        Carga
        NroRemito
        Kilos
        TipoDocVisitanteEntrevistante
        NroDocVisitanteEntrevistante
        IdPropietarioAutorizante
    End Enum

    Public Property NumeroAcceso As Long
    Public Property PatenteVehiculo As String
    Public Property FechaIngreso As Date
    Public Property FechaEgreso As Date
    Public Property FechaUltimoIngreso As Date
    Public Property PorteriaIngreso As New Porteria
    Public Property IdPorteriaEgreso As String
    Public Property Comentarios As String
    Public Property IdAreaComun As String
    Public Property CantidadPersonas As Integer
    Public Property TipoAcceso As New TipoAcceso
    Public Property IdCliente As Long
    Public Property NombreCliente As String
    Public Property Celular As String
    Public Property Direccion As String
    Public Property Telefono As String
    Public Property Visitantes As New List(Of Visitante)
    Public Property Carga As String
    Public Property NroRemito As Long
    Public Property Kilos As Decimal
    Public Property Color As String
    Public Property VencimientoSeguro As Date
    Public Property NombreMarcaVehiculo As String
    Public Property NombreModeloVehiculo As String
    Public Property VisitanteEntrevistante As New Visitante
    Public Property PropietarioAutorizante As New Brivitia.Entidades.Cliente

End Class

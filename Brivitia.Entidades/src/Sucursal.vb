''' <summary>
''' Sucursal (tabla Sucursales). EstoyAca marca la sucursal de esta instalación y SoyLaCentral la casa central.
''' </summary>
<Serializable()>
Public Class Sucursal
    Inherits Entidad

    Public Property Id As Integer
    Public Property IdEmpresa As Integer
    Public Property Nombre As String
    Public Property Direccion As String
    Public Property Telefono As String
    Public Property Correo As String
    Public Property Localidad As Localidad = New Localidad
    Public Property LocalidadComercial As Localidad = New Localidad
    Public Property FechaInicioActiv As Date
    Public Property EstoyAca As Boolean
    Public Property SoyLaCentral As Boolean
    Public Property IdSucursalAsociada As Integer
    Public Property ColorSucursal As Integer

End Class

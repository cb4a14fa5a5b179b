''' <summary>
''' A vehicle make.
''' </summary>
<Serializable()>
Public Class MarcaVehiculo
    Inherits Entidad

    ''' <summary>
    ''' Each member matches a property's name, one column per property.
    ''' </summary>
    Public Enum Columnas
        IdMarcaVehiculo
        NombreMarcaVehiculo
    End Enum

    Public Property IdMarcaVehiculo As Integer
    Public Property NombreMarcaVehiculo As String

End Class

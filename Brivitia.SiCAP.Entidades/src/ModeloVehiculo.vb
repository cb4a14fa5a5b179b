''' <summary>
''' A vehicle model of a make.
''' </summary>
<Serializable()>
Public Class ModeloVehiculo
    Inherits Entidad

    Public Enum Columnas
        IdModeloVehiculo
        NombreModeloVehiculo
        IdMarcaVehiculo
        NombreMarcaVehiculo
    End Enum

    Public Property IdModeloVehiculo As Integer
    Public Property NombreModeloVehiculo As String
    Public Property MarcaVehiculo As New MarcaVehiculo

End Class

''' <summary>
''' A client's address (street and locality), one row each in ClientesDirecciones.
''' </summary>
<Serializable()>
Public Class ClienteDireccion
    Inherits Entidad

    Public Property IdCliente As Long
    Public Property IdDireccion As Integer
    Public Property Calle As String
    Public Property IdLocalidad As Integer?

    Public Enum Columnas
        IdCliente
        IdDireccion
        Calle
        IdLocalidad
    End Enum
End Class

''' <summary>
''' An engine model of a brand.
''' </summary>
<Serializable()>
Public Class ModeloMotor
    Inherits Entidad

    Public Property IdModeloMotor As Integer
    Public Property NombreModeloMotor As String
    Public Property IdMarcaMotor As Integer

    Public Enum Columnas
        IdModeloMotor
        NombreModeloMotor
        IdMarcaMotor
    End Enum
End Class

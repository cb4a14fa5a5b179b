''' <summary>
''' An engine brand.
''' </summary>
<Serializable()>
Public Class MarcaMotor
    Inherits Entidad

    Public Property IdMarcaMotor As Integer
    Public Property NombreMarcaMotor As String

    ''' <summary>
    ''' The names and order match the properties: IdMarcaMotor is 0, NombreMarcaMotor 1.
    ''' </summary>
    Public Enum Columnas
        IdMarcaMotor
        NombreMarcaMotor
    End Enum
End Class

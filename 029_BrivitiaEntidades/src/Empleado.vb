''' <summary>
''' An employee (seller or collector). A collector names the bank that takes its members' direct debits.
''' </summary>
<Serializable()>
Public Class Empleado
    Inherits Entidad

    Public Property IdEmpleado As Integer
    Public Property NombreEmpleado As String
    Public Property IdBanco As Integer
    Public Property NombreBanco As String

    Public Enum Columnas
        IdEmpleado
        NombreEmpleado
        IdBanco
        NombreBanco
    End Enum
End Class

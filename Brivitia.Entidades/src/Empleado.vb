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
    Public Property TipoDocEmpleado As String
    Public Property NroDocEmpleado As Long

    Public Enum Columnas
        IdEmpleado
        NombreEmpleado
        IdBanco
        NombreBanco
        TipoDocEmpleado
        NroDocEmpleado
    End Enum
End Class

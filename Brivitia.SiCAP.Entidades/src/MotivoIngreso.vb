''' <summary>
''' A reason for a scheduled visit or work, and whether it asks for an employee.
''' </summary>
<Serializable()>
Public Class MotivoIngreso
    Inherits Entidad

    Public Enum Columnas
        IdMotivoIngreso
        NombreMotivoIngreso
        SolicitaEmpleado
    End Enum

    Public Property IdMotivoIngreso As Integer
    Public Property NombreMotivoIngreso As String
    Public Property SolicitaEmpleado As Boolean

End Class

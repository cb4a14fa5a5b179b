''' <summary>
''' An interest rate charged on overdue debt.
''' </summary>
<Serializable()>
Public Class Interes
    Inherits Entidad

    Public Property IdInteres As Integer
    Public Property NombreInteres As String
    Public Property Porcentaje As Decimal

    Public Enum Columnas
        IdInteres
        NombreInteres
        Porcentaje
    End Enum
    Public Property InteresesDias As New List(Of InteresDias)

End Class

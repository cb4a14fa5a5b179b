''' <summary>
''' An income-tax condition.
''' </summary>
<Serializable()>
Public Class CondicionGanancia
    Inherits Entidad

    Public Property IdCondicionGanancias As Short
    Public Property NombreCondicionGanancias As String
    Public Property NombreCondicionGananciasAbrev As String
    Public Property Activo As Boolean

    ''' <summary>
    ''' Columnas follows the property order with no explicit values, so IdCondicionGanancias is 0
    ''' and Activo is 3.
    ''' </summary>
    Public Enum Columnas
        IdCondicionGanancias
        NombreCondicionGanancias
        NombreCondicionGananciasAbrev
        Activo
    End Enum
End Class

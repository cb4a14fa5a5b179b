''' <summary>
''' A credit or debit card brand.
''' </summary>
<Serializable()>
Public Class Tarjeta
    Inherits Entidad

    Public Property IdTarjeta As Integer
    Public Property NombreTarjeta As String

    Public Enum Columnas
        IdTarjeta
        NombreTarjeta
    End Enum
End Class

''' <summary>
''' A customer of the shared Clientes table. The verticals keep their own copies of its fields
''' (members, owners); this holds what they share.
''' </summary>
<Serializable()>
Public Class Cliente
    Inherits Entidad

    Public Property IdCliente As Long

    Public Enum Columnas
        IdCliente
        CodigoCliente
    End Enum

    Public Enum Alicuota2DeProductoSegun
        NoAplicable
    End Enum
End Class

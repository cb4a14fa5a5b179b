''' <summary>
''' A client's link to a rack: holder or payer of its charges.
''' </summary>
<Serializable()>
Public Class CamaCliente
    Inherits Entidad

    Public Property IdCama As Integer
    Public Property IdCliente As Long
    Public Property Tipo As String
    Public Property Cargos As Boolean
    Public Property UsuarioEmbarcacion As Boolean
    Public Property Cama As New Cama
    Public Property Cliente As New Cliente

    Public Enum Columnas
        IdCama
        IdCliente
        IdCamaCliente
        CodigoCliente
        Tipo
        UsuarioEmbarcacion
        Cargos
        TieneTasaMunicipal
    End Enum

    Public Enum TipoCliente
        TITULAR
        RESPONSABLE_DE_PAGO
    End Enum
End Class

''' <summary>
''' A client's link to a rack: holder or payer of its charges.
''' </summary>
<Serializable()>
Public Class CamaCliente
    Inherits Entidad

    ''' <summary>The rack's id, kept in Cama.</summary>
    Public Property IdCama As Integer
        Get
            Return Cama.IdCama
        End Get
        Set(ByVal value As Integer)
            Cama.IdCama = value
        End Set
    End Property

    ''' <summary>The client's id, kept in Cliente (the client rules set Cliente before saving).</summary>
    Public Property IdCliente As Long
        Get
            Return Cliente.IdCliente
        End Get
        Set(ByVal value As Long)
            Cliente.IdCliente = value
        End Set
    End Property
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

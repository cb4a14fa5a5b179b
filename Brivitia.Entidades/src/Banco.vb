''' <summary>
''' A bank (table Bancos) with the codes its direct-debit file carries: company, agreement and service.
''' </summary>
<Serializable()>
Public Class Banco
    Inherits Entidad

    Public Property IdBanco As Integer
    Public Property NombreBanco As String
    Public Property Empresa As Integer
    Public Property Convenio As Integer
    Public Property Servicio As String

    Public Enum Columnas
        IdBanco
        NombreBanco
        Empresa
        Convenio
        Servicio
    End Enum
End Class

''' <summary>
''' A bank (table Bancos) with the codes its direct-debit file carries: company, agreement and service.
''' </summary>
<Serializable()>
Public Class Banco
    Inherits Entidad

    Public Property IdBanco As Integer
    Public Property NombreBanco As String
    Public Property Empresa As String
    Public Property Convenio As String
    Public Property Servicio As String

    Public Enum Columnas
        IdBanco
        NombreBanco
        Empresa
        Convenio
        Servicio
    End Enum
End Class

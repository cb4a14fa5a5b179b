''' <summary>
''' A class of bank account (table CuentasBancariasClase): current account, savings account.
''' </summary>
<Serializable()>
Public Class CuentaBancariaClase
    Inherits Entidad

    Public Property IdCuentaBancariaClase As Integer
    Public Property NombreCuentaBancariaClase As String

    Public Enum Columnas
        IdCuentaBancariaClase
        NombreCuentaBancariaClase
    End Enum
End Class

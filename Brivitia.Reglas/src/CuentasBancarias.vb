Imports Brivitia.Datos

''' <summary>
''' The company's bank accounts (table CuentasBancarias), as the account lookups list them.
''' </summary>
Public Class CuentasBancarias
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "CuentasBancarias"
        Me.da = accesoDatos
    End Sub

    ''' <summary>The accounts whose name holds nombre, of one account class or of all of them (0), in the columns of the
    ''' account lookup: id, name, code, class, currency, bank, chequebook, bank's number and branch, postcode, town, balances.</summary>
    Public Function GetFiltradoPorNombre(ByVal nombre As String, ByVal idCuentaBancariaClase As Integer) As DataTable
        Return EjecutaConConexion(Function() SqlServer.ConsultarConParametros(da,
            "SELECT c.IdCuentaBancaria, c.NombreCuenta, c.CodigoCuenta, k.NombreCuentaBancariaClase, m.NombreMoneda, b.NombreBanco, c.Chequera," &
            " c.IdBanco AS NumeroBanco, c.SucursalBanco, l.CodigoPostal, l.NombreLocalidad, c.Saldo, c.SaldoConfirmado FROM CuentasBancarias c" &
            " LEFT JOIN CuentasBancariasClase k ON k.IdCuentaBancariaClase = c.IdCuentaBancariaClase LEFT JOIN Monedas m ON m.IdMoneda = c.IdMoneda" &
            " LEFT JOIN Bancos b ON b.IdBanco = c.IdBanco LEFT JOIN Localidades l ON l.IdLocalidad = c.IdLocalidad" &
            " WHERE c.NombreCuenta LIKE @nombre AND (@clase = 0 OR c.IdCuentaBancariaClase = @clase) ORDER BY c.NombreCuenta",
            "@nombre", "%" & nombre & "%", "@clase", idCuentaBancariaClase))
    End Function

End Class

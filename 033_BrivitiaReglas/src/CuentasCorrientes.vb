Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Comprobantes de la cuenta corriente de los clientes (tabla CuentasCorrientes).
''' </summary>
Public Class CuentasCorrientes
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "CuentasCorrientes"
        da = accesoDatos
    End Sub

    ''' <summary>El comprobante con esa clave, o Nothing si no existe. Usa la conexión abierta del llamador.</summary>
    Public Function _GetUna(ByVal idSucursal As Integer, ByVal idTipoComprobante As String, ByVal letra As String,
                            ByVal centroEmisor As Integer, ByVal numeroComprobante As Long) As CuentaCorriente
        Return CargaEntidad(Of CuentaCorriente)(New SqlServer.CuentasCorrientes(da).CuentasCorrientes_G1(idSucursal, idTipoComprobante, letra, centroEmisor, numeroComprobante),
                                                Sub(c, dr)
                                                    c.IdSucursal = CInt(dr("IdSucursal"))
                                                    c.TipoComprobante.IdTipoComprobante = dr("IdTipoComprobante").ToString()
                                                    c.Letra = dr("Letra").ToString()
                                                    c.CentroEmisor = CInt(dr("CentroEmisor"))
                                                    c.NumeroComprobante = CLng(dr("NumeroComprobante"))
                                                    c.Fecha = CDate(dr("Fecha"))
                                                    c.ImporteTotal = CDec(dr("ImporteTotal"))
                                                    c.Saldo = CDec(dr("Saldo"))
                                                    c.Cliente.IdCliente = CLng(dr("IdCliente"))
                                                End Sub, Function() New CuentaCorriente, AccionesSiNoExisteRegistro.Nulo, Nothing)
    End Function

    ''' <summary>Borra el comprobante y sus cuotas, en la conexión y transacción del llamador.</summary>
    Public Sub EliminarCuentaCorriente(ByVal cuenta As CuentaCorriente)
        Call New SqlServer.CuentasCorrientes(da).CuentasCorrientes_D(cuenta.IdSucursal, cuenta.TipoComprobante.IdTipoComprobante, cuenta.Letra,
                                                                cuenta.CentroEmisor, cuenta.NumeroComprobante)
    End Sub

End Class

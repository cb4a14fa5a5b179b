Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Clientes (tabla Clientes).
''' </summary>
Partial Public Class Clientes
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        NombreEntidad = "Clientes"
        da = accesoDatos
    End Sub

    ''' <summary>Todos los clientes, por nombre, con su código y sus números de contacto.</summary>
    Public Function GetTodosClientesLivianos() As List(Of ClienteLiviano)
        Return EjecutaConConexion(
            Function() CargaLista(New SqlServer.Clientes(da).Clientes_GLivianos(),
                                  Sub(c As ClienteLiviano, dr As DataRow)
                                      c.IdCliente = CLng(dr("IdCliente"))
                                      c.CodigoCliente = CLng(dr("CodigoCliente"))
                                      c.NombreCliente = dr("NombreCliente").ToString()
                                      c.WhatsApp = dr("WhatsApp").ToString()
                                      c.Celular = dr("Celular").ToString()
                                      c.Telefono = dr("Telefono").ToString()
                                  End Sub, Function() New ClienteLiviano))
    End Function

    ''' <summary>El IdCliente del cliente con ese correo, o 0 si ninguno lo tiene.</summary>
    Public Function GetFiltradoPorCorreo(ByVal correo As String) As Long
        Return ClientesContactos.PrimerId(EjecutaConConexion(Function() New SqlServer.Clientes(da).Clientes_GPorCorreo(correo)))
    End Function

End Class

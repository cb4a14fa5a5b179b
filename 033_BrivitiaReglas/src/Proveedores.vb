Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Proveedores (tabla Proveedores).
''' </summary>
Partial Public Class Proveedores
    Inherits Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        NombreEntidad = "Proveedores"
        da = accesoDatos
    End Sub

    ''' <summary>Todos los proveedores, por nombre, con su código y sus números de contacto.</summary>
    Public Function GetTodosProveedoresLivianos() As List(Of ProveedorLiviano)
        Return EjecutaConConexion(
            Function() CargaLista(New SqlServer.Proveedores(da).Proveedores_GLivianos(),
                                  Sub(p As ProveedorLiviano, dr As DataRow)
                                      p.IdProveedor = CLng(dr("IdProveedor"))
                                      p.CodigoProveedor = CLng(dr("CodigoProveedor"))
                                      p.NombreProveedor = dr("NombreProveedor").ToString()
                                      p.WhatsAppProveedor = dr("WhatsApp").ToString()
                                      p.CelularProveedor = dr("Celular").ToString()
                                      p.TelefonoProveedor = dr("Telefono").ToString()
                                  End Sub, Function() New ProveedorLiviano))
    End Function

    ''' <summary>El IdProveedor del proveedor con ese correo, o 0 si ninguno lo tiene.</summary>
    Public Function GetFiltradoPorCorreo(ByVal correo As String) As Long
        Return ClientesContactos.PrimerId(EjecutaConConexion(Function() New SqlServer.Proveedores(da).Proveedores_GPorCorreo(correo)))
    End Function

End Class

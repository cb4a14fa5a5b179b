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

    ''' <summary>
    ''' The provider with that id, or an empty one when it does not exist. conConexion False runs on the caller's open
    ''' connection.
    ''' </summary>
    Public Function GetUno(ByVal idProveedor As Long, ByVal conConexion As Boolean) As Proveedor
        Dim cargar As Func(Of Proveedor) = Function() CargaEntidad(Of Proveedor)(New SqlServer.Proveedores(da).Proveedores_G1(idProveedor),
                                                    Sub(p, dr)
                                                        p.IdProveedor = CLng(dr("IdProveedor"))
                                                        p.CodigoProveedor = If(IsDBNull(dr("CodigoProveedor")), 0L, CLng(dr("CodigoProveedor")))
                                                        p.NombreProveedor = dr("NombreProveedor").ToString()
                                                        p.TipoDocProveedor = dr("TipoDocProveedor").ToString()
                                                        p.NroDocProveedor = If(IsDBNull(dr("NroDocProveedor")), 0L, CLng(dr("NroDocProveedor")))
                                                        p.FechaHigSeg = dr.Field(Of Date?)("FechaHigSeg")
                                                        p.FechaRes559 = dr.Field(Of Date?)("FechaRes559")
                                                        p.FechaIndiceInc = dr.Field(Of Date?)("FechaIndiceInc")
                                                        p.FechaIndemnidad = dr.Field(Of Date?)("FechaIndemnidad")
                                                    End Sub, Function() New Proveedor, AccionesSiNoExisteRegistro.Vacio, Nothing)
        Return If(conConexion, EjecutaConConexion(cargar), cargar())
    End Function

    ''' <summary>The providers of the code searchers (see SqlServer.Proveedores_GPorCodigo).</summary>
    Public Function GetFiltradoPorCodigo(ByVal codigo As Long, ByVal busquedaParcial As Boolean) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Proveedores(da).Proveedores_GPorCodigo(codigo, busquedaParcial))
    End Function

    Public Function GetFiltradoPorCodigoTodos(ByVal codigo As Long, ByVal busquedaParcial As Boolean) As DataTable
        Return GetFiltradoPorCodigo(codigo, busquedaParcial)
    End Function

    ''' <summary>The providers whose name holds the text.</summary>
    Public Function GetFiltradoPorNombre(ByVal nombre As String) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Proveedores(da).Proveedores_GPorNombre(nombre))
    End Function

    ''' <summary>The provider with that code, or an empty one; modo is not used (no attachment is loaded).</summary>
    Public Function GetUnoPorCodigo(ByVal codigo As Long, ByVal modo As Object) As Proveedor
        Return EjecutaConConexion(Function()
                                      Dim dt As DataTable = New SqlServer.Proveedores(da).Proveedores_GUnoPorCodigo(codigo)
                                      Return If(dt.Rows.Count = 0, New Proveedor, GetUno(CLng(dt.Rows(0)("IdProveedor")), False))
                                  End Function)
    End Function

    ''' <summary>The providers with that document type (any when empty) whose number holds those digits.</summary>
    Public Function GetFiltradoPorTipoYNroDocumento(ByVal tipoDoc As String, ByVal nroDoc As Long) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Proveedores(da).Proveedores_GPorTipoYNroDocumento(tipoDoc, nroDoc))
    End Function

End Class

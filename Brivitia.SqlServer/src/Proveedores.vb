Imports Brivitia.Datos

''' <summary>
''' SQL de la tabla Proveedores.
''' </summary>
Partial Public Class Proveedores
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>Código, nombre y números de contacto de todos los proveedores, por nombre.</summary>
    Public Function Proveedores_GLivianos() As DataTable
        Return GetDataTable("SELECT P.IdProveedor, P.CodigoProveedor, P.NombreProveedor, P.WhatsApp, P.Celular, P.Telefono FROM Proveedores P ORDER BY P.NombreProveedor")
    End Function

    ''' <summary>El primer proveedor con ese correo.</summary>
    Public Function Proveedores_GPorCorreo(ByVal correo As String) As DataTable
        Return Consultar(_da, "SELECT TOP 1 P.IdProveedor FROM Proveedores P WHERE P.CorreoElectronico = @correo ORDER BY P.IdProveedor", "@correo", correo)
    End Function

    ''' <summary>The provider with that id: code, name, document and the dates its documents were presented.</summary>
    Public Function Proveedores_G1(ByVal idProveedor As Long) As DataTable
        Return Consultar(_da, "SELECT P.IdProveedor, P.CodigoProveedor, P.NombreProveedor, P.TipoDocProveedor, P.NroDocProveedor, P.FechaHigSeg, P.FechaRes559, P.FechaIndiceInc," &
            " P.FechaIndemnidad FROM Proveedores P WHERE P.IdProveedor = @id", "@id", idProveedor)
    End Function

    ''' <summary>The columns of the provider searchers: id, code, name, document and phones.</summary>
    Private Const SelectBuscador As String = "SELECT P.IdProveedor, P.CodigoProveedor, P.NombreProveedor, P.TipoDocProveedor, P.NroDocProveedor, P.Telefono, P.Celular FROM Proveedores P"

    ''' <summary>The providers with that code, or whose code holds its digits when parcial; all when the code is not positive.</summary>
    Public Function Proveedores_GPorCodigo(ByVal codigo As Long, ByVal parcial As Boolean) As DataTable
        If codigo <= 0 Then Return Consultar(_da, SelectBuscador & " ORDER BY P.NombreProveedor")
        If parcial Then Return Consultar(_da, SelectBuscador & " WHERE CAST(P.CodigoProveedor AS varchar(20)) LIKE @codigo ORDER BY P.CodigoProveedor", "@codigo", "%" & codigo & "%")
        Return Consultar(_da, SelectBuscador & " WHERE P.CodigoProveedor = @codigo", "@codigo", codigo)
    End Function

    Public Function Proveedores_GPorNombre(ByVal nombre As String) As DataTable
        Return Consultar(_da, SelectBuscador & " WHERE P.NombreProveedor LIKE @nombre ORDER BY P.NombreProveedor", "@nombre", "%" & nombre & "%")
    End Function

    Public Function Proveedores_GUnoPorCodigo(ByVal codigo As Long) As DataTable
        Return Consultar(_da, "SELECT P.IdProveedor FROM Proveedores P WHERE P.CodigoProveedor = @codigo", "@codigo", codigo)
    End Function

    ''' <summary>The providers with that document type (any when empty) whose number holds those digits.</summary>
    Public Function Proveedores_GPorTipoYNroDocumento(ByVal tipoDoc As String, ByVal nroDoc As Long) As DataTable
        Return Consultar(_da, SelectBuscador & " WHERE (@tipo = '' OR P.TipoDocProveedor = @tipo) AND CAST(P.NroDocProveedor AS varchar(20)) LIKE @nro ORDER BY P.NombreProveedor",
                         "@tipo", If(tipoDoc, ""), "@nro", "%" & nroDoc & "%")
    End Function

End Class

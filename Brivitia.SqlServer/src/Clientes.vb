Imports Brivitia.Datos

''' <summary>
''' SQL de la tabla Clientes.
''' </summary>
Partial Public Class Clientes
    Inherits Comunes

    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>Código, nombre y números de contacto de todos los clientes, por nombre.</summary>
    Public Function Clientes_GLivianos() As DataTable
        Return GetDataTable("SELECT C.IdCliente, C.CodigoCliente, C.NombreCliente, C.WhatsApp, C.Celular, C.Telefono FROM Clientes C ORDER BY C.NombreCliente")
    End Function

    ''' <summary>El primer cliente con ese correo.</summary>
    Public Function Clientes_GPorCorreo(ByVal correo As String) As DataTable
        Return Consultar(_da, "SELECT TOP 1 C.IdCliente FROM Clientes C WHERE C.CorreoElectronico = @correo ORDER BY C.IdCliente", "@correo", correo)
    End Function

    ''' <summary>The columns of the client searchers: code, name, category, document, address, town, phones and photo.</summary>
    Private Const SelectBuscador As String = "SELECT C.IdCliente, C.CodigoCliente, C.NombreCliente, CA.NombreCategoria, C.TipoDocCliente, C.NroDocCliente, C.Direccion," &
        " L.NombreLocalidad, C.Telefono, C.Celular, C.Foto FROM Clientes C LEFT JOIN Categorias CA ON CA.IdCategoria = C.IdCategoria LEFT JOIN Localidades L ON L.IdLocalidad = C.IdLocalidad" &
        " WHERE (@todos = 1 OR C.Activo = 1)"

    ''' <summary>Clients with that code, or whose code holds its digits when parcial; every client when the code is not positive.</summary>
    Public Function Clientes_GPorCodigo(ByVal codigo As Long, ByVal parcial As Boolean, ByVal soloActivos As Boolean) As DataTable
        If codigo <= 0 Then Return Consultar(_da, SelectBuscador & " ORDER BY C.NombreCliente", "@todos", Todos(soloActivos))
        If parcial Then
            Return Consultar(_da, SelectBuscador & " AND CAST(C.CodigoCliente AS varchar(20)) LIKE @codigo ORDER BY C.CodigoCliente", "@todos", Todos(soloActivos), "@codigo", "%" & codigo & "%")
        End If
        Return Consultar(_da, SelectBuscador & " AND C.CodigoCliente = @codigo", "@todos", Todos(soloActivos), "@codigo", codigo)
    End Function

    ''' <summary>Clients whose name holds the text.</summary>
    Public Function Clientes_GPorNombre(ByVal nombre As String, ByVal soloActivos As Boolean) As DataTable
        Return Consultar(_da, SelectBuscador & " AND C.NombreCliente LIKE @nombre ORDER BY C.NombreCliente", "@todos", Todos(soloActivos), "@nombre", "%" & nombre & "%")
    End Function

    ''' <summary>The @todos value of SelectBuscador: 1 lists inactive clients too.</summary>
    Private Shared Function Todos(ByVal soloActivos As Boolean) As Integer
        Return If(soloActivos, 0, 1)
    End Function

    Public Function Clientes_G1(ByVal idCliente As Long) As DataTable
        Return Consultar(_da, SelectBuscador & " AND C.IdCliente = @id", "@todos", 1, "@id", idCliente)
    End Function

    ''' <summary>Los builders que distinguen clientes de prospectos leen sólo clientes; éste no guarda el modo.</summary>
    Public Sub New(ByVal da As DataAccess, ByVal modo As Brivitia.Entidades.Cliente.ModoClienteProspecto)
        MyBase.New(da)
    End Sub

    ''' <summary>The columns of one client's data: code, name, document, address, phones, category and seller.</summary>
    Private Const SelectUno As String = "SELECT C.IdCliente, C.CodigoCliente, C.NombreCliente, C.TipoDocCliente, C.NroDocCliente, C.Direccion," &
        " C.Telefono, C.Celular, C.IdCategoria, C.IdVendedor FROM Clientes C"

    Public Function Clientes_GUno(ByVal idCliente As Long) As DataTable
        Return Consultar(_da, SelectUno & " WHERE C.IdCliente = @id", "@id", idCliente)
    End Function

    Public Function Clientes_GPorTipoYNroDocumento(ByVal tipoDoc As String, ByVal nroDoc As Long) As DataTable
        Return Consultar(_da, SelectUno & " WHERE C.TipoDocCliente = @tipo AND C.NroDocCliente = @nro", "@tipo", tipoDoc, "@nro", nroDoc)
    End Function

    ''' <summary>The clients with that code (as Clientes_GPorCodigo), active or not; parcial takes those whose code holds its digits.</summary>
    Public Function Clientes_GPorCodigoTodos(ByVal codigo As Long, ByVal parcial As Boolean) As DataTable
        Return Clientes_GPorCodigo(codigo, parcial, False)
    End Function

    ''' <summary>The searcher columns of the clients with that document.</summary>
    Public Function Clientes_GPorTipoYNroDocumentoBuscador(ByVal tipoDoc As String, ByVal nroDoc As Long) As DataTable
        Return Consultar(_da, SelectBuscador & " AND C.TipoDocCliente = @tipo AND C.NroDocCliente = @nro", "@todos", 1, "@tipo", tipoDoc, "@nro", nroDoc)
    End Function

    Public Function Clientes_GUnoPorCodigo(ByVal codigo As Long) As DataTable
        Return Consultar(_da, SelectUno & " WHERE C.CodigoCliente = @codigo", "@codigo", codigo)
    End Function

    ''' <summary>The client's photo.</summary>
    Public Function Clientes_GFoto(ByVal idCliente As Long) As DataTable
        Return Consultar(_da, "SELECT C.Foto FROM Clientes C WHERE C.IdCliente = @id", "@id", idCliente)
    End Function

    ''' <summary>Writes the client's name, address, phones and photo.</summary>
    Public Sub Clientes_U(ByVal idCliente As Long, ByVal nombre As String, ByVal direccion As String, ByVal telefono As String, ByVal celular As String, ByVal foto As Byte())
        Ejecutar(_da, "UPDATE Clientes SET NombreCliente = @nombre, Direccion = @direccion, Telefono = @telefono, Celular = @celular, Foto = @foto WHERE IdCliente = @id",
                 "@nombre", nombre, "@direccion", direccion, "@telefono", telefono, "@celular", celular, "@foto", foto, "@id", idCliente)
    End Sub

    ''' <summary>The searcher columns of the clients whose document number holds those digits.</summary>
    Public Function Clientes_GPorDocumento(ByVal nroDoc As Long) As DataTable
        Return Consultar(_da, SelectBuscador & " AND CAST(C.NroDocCliente AS varchar(20)) LIKE @nro ORDER BY C.NombreCliente", "@todos", 1, "@nro", "%" & nroDoc & "%")
    End Function

End Class

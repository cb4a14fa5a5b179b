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

    ''' <summary>Every client, by name, with its code and contact numbers (the lot owners screen lists them to choose from).</summary>
    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Clientes(da).Clientes_GLivianos())
    End Function

    ''' <summary>El IdCliente del cliente con ese correo, o 0 si ninguno lo tiene.</summary>
    Public Function GetFiltradoPorCorreo(ByVal correo As String) As Long
        Return ClientesContactos.PrimerId(EjecutaConConexion(Function() New SqlServer.Clientes(da).Clientes_GPorCorreo(correo)))
    End Function

    ''' <summary>
    ''' The clients of the code searchers (IdCliente, CodigoCliente, NombreCliente, NombreCategoria, document, address,
    ''' town, phones): the one with that code, those whose code holds its digits when busquedaParcial, or all when the
    ''' code is not positive; soloActivos leaves out the inactive ones.
    ''' </summary>
    Public Function GetFiltradoPorCodigo(ByVal codigo As Long, ByVal busquedaParcial As Boolean, ByVal soloActivos As Boolean) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Clientes(da).Clientes_GPorCodigo(codigo, busquedaParcial, soloActivos))
    End Function

    ''' <summary>True when a client, active or not, has exactly that code.</summary>
    Public Function ExisteCodigo(ByVal codigo As Long) As Boolean
        Return codigo > 0 AndAlso GetFiltradoPorCodigo(codigo, False, False).Rows.Count > 0
    End Function

    ''' <summary>The clients whose name holds the text, with the columns of GetFiltradoPorCodigo.</summary>
    Public Function GetFiltradoPorNombre(ByVal nombre As String, ByVal soloActivos As Boolean) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Clientes(da).Clientes_GPorNombre(nombre, soloActivos))
    End Function

    ''' <summary>The client's code, name and phones, or an empty one when the id does not exist.</summary>
    Public Function GetUnoLiviando(ByVal idCliente As Long) As ClienteLiviano
        Return EjecutaConConexion(Function() CargaEntidad(Of ClienteLiviano)(New SqlServer.Clientes(da).Clientes_G1(idCliente),
                                                    Sub(c, dr)
                                                        c.IdCliente = CLng(dr("IdCliente"))
                                                        c.CodigoCliente = CLng(dr("CodigoCliente"))
                                                        c.NombreCliente = dr("NombreCliente").ToString()
                                                        c.Celular = dr("Celular").ToString()
                                                        c.Telefono = dr("Telefono").ToString()
                                                    End Sub, Function() New ClienteLiviano, AccionesSiNoExisteRegistro.Vacio, Nothing))
    End Function

    ''' <summary>The highest value of the column in Clientes, 0 when there are none.</summary>
    Public Function GetCodigoClienteMaximo(ByVal columna As String) As Long
        Return EjecutaConConexion(Function() New SqlServer.Clientes(da).GetCodigoMaximo(columna, "Clientes"))
    End Function

    ''' <summary>The client with that id (code, name, document, address, phones, category), or an empty one.</summary>
    Public Function GetUno(ByVal idCliente As Long) As Cliente
        Return GetUno(idCliente, True, ModoCargaAdjunto.Ninguno)
    End Function

    ''' <summary>
    ''' As GetUno(idCliente); conConexion False runs on the caller's open connection. Every mode loads the client's
    ''' own data (no attachment is kept in this table).
    ''' </summary>
    Public Function GetUno(ByVal idCliente As Long, ByVal conConexion As Boolean, ByVal modo As ModoCargaAdjunto) As Cliente
        Return CargaCliente(Function() New SqlServer.Clientes(da).Clientes_GUno(idCliente), conConexion)
    End Function

    Public Function _GetUno(ByVal idCliente As Long, ByVal conConexion As Boolean, ByVal modo As ModoCargaAdjunto) As Cliente
        Return GetUno(idCliente, conConexion, modo)
    End Function

    ''' <summary>The client with that document, or Nothing when none has it.</summary>
    Public Function GetUnoPorTipoYNroDocumento(ByVal tipoDoc As String, ByVal nroDoc As Long) As Cliente
        Dim c As Cliente = CargaCliente(Function() New SqlServer.Clientes(da).Clientes_GPorTipoYNroDocumento(tipoDoc, nroDoc), True)
        Return If(c.IdCliente = 0, Nothing, c)
    End Function

    Private Function CargaCliente(ByVal consulta As Func(Of DataTable), ByVal conConexion As Boolean) As Cliente
        Dim cargar As Func(Of Cliente) = Function() CargaEntidad(Of Cliente)(consulta(),
                                                    Sub(c, dr)
                                                        c.IdCliente = CLng(dr("IdCliente"))
                                                        c.CodigoCliente = If(IsDBNull(dr("CodigoCliente")), 0L, CLng(dr("CodigoCliente")))
                                                        c.NombreCliente = dr("NombreCliente").ToString()
                                                        c.TipoDocCliente = dr("TipoDocCliente").ToString()
                                                        c.NroDocCliente = If(IsDBNull(dr("NroDocCliente")), 0L, CLng(dr("NroDocCliente")))
                                                        c.Direccion = dr("Direccion").ToString()
                                                        c.Telefono = dr("Telefono").ToString()
                                                        c.Celular = dr("Celular").ToString()
                                                        c.IdCategoria = If(IsDBNull(dr("IdCategoria")), 0, CInt(dr("IdCategoria")))
                                                        c.Vendedor.IdEmpleado = If(IsDBNull(dr("IdVendedor")), 0, CInt(dr("IdVendedor")))
                                                    End Sub, Function() New Cliente, AccionesSiNoExisteRegistro.Vacio, Nothing)
        Return If(conConexion, EjecutaConConexion(cargar), cargar())
    End Function

    Public Function GetFiltradoPorCodigoTodos(ByVal codigo As Long, ByVal busquedaParcial As Boolean) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Clientes(da).Clientes_GPorCodigoTodos(codigo, busquedaParcial))
    End Function

    ''' <summary>The searcher columns of the clients with that document.</summary>
    Public Function GetFiltradoPorTipoYNroDocumento(ByVal tipoDoc As String, ByVal nroDoc As Long) As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Clientes(da).Clientes_GPorTipoYNroDocumentoBuscador(tipoDoc, nroDoc))
    End Function

    ''' <summary>The client with that code, or an empty one.</summary>
    Public Function GetUnoPorCodigo(ByVal codigo As Long) As Cliente
        Return GetUnoPorCodigo(codigo, True, True, ModoCargaAdjunto.Ninguno)
    End Function

    ''' <summary>As GetUnoPorCodigo(codigo); conConexion False runs on the caller's open connection, and a photo mode loads the photo.</summary>
    Public Function GetUnoPorCodigo(ByVal codigo As Long, ByVal conConexion As Boolean, ByVal soloActivos As Boolean, ByVal modo As ModoCargaAdjunto) As Cliente
        Dim c As Cliente = CargaCliente(Function() New SqlServer.Clientes(da).Clientes_GUnoPorCodigo(codigo), conConexion)
        If c.IdCliente <> 0 AndAlso (modo = ModoCargaAdjunto.Miniatura OrElse modo = ModoCargaAdjunto.SoloDatosClientes) Then
            Dim dt As DataTable = If(conConexion, EjecutaConConexion(Function() New SqlServer.Clientes(da).Clientes_GFoto(c.IdCliente)),
                                     New SqlServer.Clientes(da).Clientes_GFoto(c.IdCliente))
            If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0)("Foto")) Then
                c.Foto = System.Drawing.Image.FromStream(New IO.MemoryStream(CType(dt.Rows(0)("Foto"), Byte())))
            End If
        End If
        Return c
    End Function

    ''' <summary>Writes the client's name, address, phones and photo.</summary>
    Public Sub Actualiza(ByVal cliente As Cliente)
        Dim foto As Byte() = Nothing
        If cliente.Foto IsNot Nothing Then
            Using ms As New IO.MemoryStream()
                cliente.Foto.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                foto = ms.ToArray()
            End Using
        End If
        EjecutaConTransaccion(Sub() Call New SqlServer.Clientes(da).Clientes_U(cliente.IdCliente, cliente.NombreCliente, cliente.Direccion, cliente.Telefono, cliente.Celular, foto))
    End Sub

    ''' <summary>
    ''' The clients of a search: Columna Documento searches the document number, IdCliente the id, CodigoCliente the
    ''' code, any other (Nombre, NomYApe) the name; with the columns of the searchers.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        Dim valor As String = If(entidad.Valor, "").ToString().Trim()
        Select Case entidad.Columna
            Case Cliente.Columnas.Documento.ToString()
                Dim nro As Long
                Return EjecutaConConexion(Function() New SqlServer.Clientes(da).Clientes_GPorDocumento(If(Long.TryParse(valor, nro), nro, -1)))
            Case Cliente.Columnas.IdCliente.ToString()
                Dim id As Long
                Return EjecutaConConexion(Function() New SqlServer.Clientes(da).Clientes_G1(If(Long.TryParse(valor, id), id, -1)))
            Case Cliente.Columnas.CodigoCliente.ToString()
                Dim codigo As Long
                Return GetFiltradoPorCodigo(If(Long.TryParse(valor, codigo), codigo, 0), True, False)
            Case Else
                Return GetFiltradoPorNombre(valor, False)
        End Select
    End Function

End Class

Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades

''' <summary>
''' Rules of the shares of the complex (table Acciones) and their holders.
''' </summary>
Public Class Acciones
    Inherits Brivitia.Reglas.Base

    Public Sub New()
        Me.New(New DataAccess)
    End Sub

    ''' <summary>
    ''' Passing a shared DataAccess lets this object work on the caller's connection.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "Acciones"
        da = accesoDatos
    End Sub

    ''' <summary>A new share takes the next id; its holders are written with it.</summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        ' The new id is the current maximum IdAccion plus one, so 41 becomes 42. It is read and
        ' used inside the same transaction as the share and holder writes, so a failure undoes all
        ' of them.
        EjecutaConTransaccion(Sub()
                                  Dim en As Accion = CType(entidad, Accion)
                                  Dim sq As New SqlServer.Acciones(da)
                                  en.IdAccion = CInt(sq.GetCodigoMaximo(Accion.Columnas.IdAccion.ToString(), "Acciones")) + 1
                                  sq.Acciones_I(en)
                                  Call New SqlServer.AccionesClientes(da).GrabarPorAccion(en)
                              End Sub)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaConTransaccion(Sub()
                                  Dim en As Accion = CType(entidad, Accion)
                                  Call New SqlServer.Acciones(da).Acciones_U(en)
                                  ' Holders are rewritten through GrabarPorAccion after the share
                                  ' row, in the same transaction as the update.
                                  Call New SqlServer.AccionesClientes(da).GrabarPorAccion(en)
                              End Sub)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaConTransaccion(Sub()
                                  Dim en As Accion = CType(entidad, Accion)
                                  ' Holder links are deleted before the share row, both in one
                                  ' transaction.
                                  Call New SqlServer.AccionesClientes(da).BorrarPorAccion(en.IdAccion)
                                  Call New SqlServer.Acciones(da).Acciones_D(en.IdAccion)
                              End Sub)
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        ' entidad.Valor must not be Nothing, since ToString is called on it.
        Return EjecutaConConexion(Function() New SqlServer.Acciones(da).Buscar(entidad.Columna, entidad.Valor.ToString()))
    End Function

    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() New SqlServer.Acciones(da).Acciones_GA())
    End Function

    ''' <summary>The share with its holders, or an empty one when the id does not exist.</summary>
    Public Function GetTodasLasAccionesYClientes(Optional ByVal buscar As Brivitia.Entidades.Buscar = Nothing) As DataTable
        ' buscar may be left as Nothing and is passed on unchanged.
        Return EjecutaConConexion(Function() New SqlServer.Acciones(da).GetTodasLasAccionesYClientes(buscar))
    End Function

    Public Function GetUno(ByVal idAccion As Integer) As Accion
        Return EjecutaConConexion(
            Function()
                ' The share row and its holders are read inside one EjecutaConConexion call.
                Dim en As Accion = CargaEntidad(Of Accion)(New SqlServer.Acciones(da).Acciones_G1(idAccion), AddressOf Brivitia.Reglas.TablaSimple(Of Accion).Cargar,
                                                           Function() New Accion, AccionesSiNoExisteRegistro.Vacio, Nothing)
                ' False is passed as the second filter argument. Each row becomes an AccionCliente
                ' whose IdAccion comes from the parameter. CLng throws on a DBNull IdCliente, and
                ' a null Tipo becomes an empty string.
                For Each dr As DataRow In New SqlServer.AccionesClientes(da).GetPorAccion(idAccion, False).Rows
                    en.Clientes.Add(New AccionCliente With {.IdAccion = idAccion, .IdCliente = CLng(dr(AccionCliente.Columnas.IdCliente.ToString())),
                                                            .Tipo = dr(AccionCliente.Columnas.Tipo.ToString()).ToString()})
                Next
                Return en
            End Function)
    End Function

End Class

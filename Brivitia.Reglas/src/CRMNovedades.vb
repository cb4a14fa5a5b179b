Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Rules of the CRM novelties: a novelty is validated, saved, and each change of state leaves a
''' follow-up line. A program extends the novelty (its entity, its SQL and its checks) by
''' overriding GetNewEntity, GetSqlServer, EjecutaSP, CargarUno, ValidarNovedad and
''' ChequeaCambioNovedad.
''' </summary>
Public Class CRMNovedades
    Inherits Base

    ''' <summary>
    ''' Builds its own DataAccess. This class offers no constructor that takes a caller's
    ''' DataAccess.
    ''' </summary>
    Public Sub New()
        NombreEntidad = "CRMNovedades"
        da = New DataAccess
    End Sub

    ''' <summary>
    ''' A subclass returns its extended novelty here. CargaEntidad uses it as the factory for every
    ''' novelty it loads.
    ''' </summary>
    Protected Overridable Function GetNewEntity() As CRMNovedad
        Return New CRMNovedad
    End Function

    ''' <summary>
    ''' Each call builds a new SQL builder over the same da, so all of them share one connection and
    ''' transaction.
    ''' </summary>
    Protected Overridable Function GetSqlServer() As SqlServer.CRMNovedades
        Return New SqlServer.CRMNovedades(da)
    End Function

    ''' <summary>
    ''' Each of the three writes runs EjecutaSP inside one transaction on da. A failed check or
    ''' statement undoes the whole operation, including any follow-up lines written during an
    ''' update.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Entidad)
        EjecutaConTransaccion(Sub() EjecutaSP(CType(entidad, CRMNovedad), TipoSP.Grabar))
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Entidad)
        EjecutaConTransaccion(Sub() EjecutaSP(CType(entidad, CRMNovedad), TipoSP.Actualizar))
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Entidad)
        EjecutaConTransaccion(Sub() EjecutaSP(CType(entidad, CRMNovedad), TipoSP.Borrar))
    End Sub

    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() GetSqlServer().CRMNovedades_GA())
    End Function

    ''' <summary>
    ''' Throws BrivitiaException naming the type and id when no such novelty exists.
    ''' </summary>
    Public Function GetUno(ByVal idTipoNovedad As String, ByVal idNovedad As Long) As CRMNovedad
        Return EjecutaConConexion(Function() _GetUno(idTipoNovedad, idNovedad))
    End Function

    ''' <summary>The novelty of the company and branch by its id and number, as a list row names it.</summary>
    Public Function GetUno(ByVal idEmpresa As Integer, ByVal idSucursal As Integer, ByVal idNovedad As Long, ByVal numeroNovedad As Long) As CRMNovedad
        ' Looks the novelty up by company, branch, id and number. When it is missing, the message
        ' names only the number.
        Return EjecutaConConexion(Function() CargaEntidad(Of CRMNovedad)(GetSqlServer().CRMNovedades_G1(idEmpresa, idSucursal, idNovedad, numeroNovedad), AddressOf CargarUno, AddressOf GetNewEntity,
                                                                        AccionesSiNoExisteRegistro.Excepcion, Function() "No existe la novedad " & numeroNovedad.ToString()))
    End Function

    ''' <summary>
    ''' Does not open the connection itself, so EjecutaSP can call it inside the transaction that is
    ''' already open.
    ''' </summary>
    Private Function _GetUno(ByVal idTipoNovedad As String, ByVal idNovedad As Long) As CRMNovedad
        Return CargaEntidad(Of CRMNovedad)(GetSqlServer().CRMNovedades_G1(idTipoNovedad, idNovedad), AddressOf CargarUno, AddressOf GetNewEntity,
                                           AccionesSiNoExisteRegistro.Excepcion, Function() "No existe la novedad " & idTipoNovedad & " " & idNovedad.ToString())
    End Function

    Protected Overridable Sub EjecutaSP(ByVal entidad As CRMNovedad, ByVal tipo As TipoSP)
        Dim sql As SqlServer.CRMNovedades = GetSqlServer()
        Select Case tipo
            Case TipoSP.Grabar
                ValidarNovedad(entidad, Nothing)
                ' The new id is one more than what GetCodigoMaximo returns for IdNovedad in
                ' CRMNovedades; for example, 41 gives 42. The number copies the id. Both are taken
                ' inside the insert's transaction.
                entidad.IdNovedad = sql.GetCodigoMaximo(CRMNovedad.Columnas.IdNovedad.ToString(), "CRMNovedades") + 1
                entidad.NumeroNovedad = entidad.IdNovedad
                sql.CRMNovedades_I(entidad)
            Case TipoSP.Actualizar
                ValidarNovedad(entidad, Nothing)
                Dim seguimientos As New List(Of CRMNovedadSeguimiento)
                ' The stored novelty is read before the update, so ChequeaCambioNovedad compares
                ' the old values with the new ones. Reading it after the update would show no
                ' change. If the stored novelty is missing, this throws and the transaction rolls
                ' back.
                ChequeaCambioNovedad(entidad, _GetUno(entidad.IdTipoNovedad, entidad.IdNovedad), New BusquedasCacheadas(), seguimientos)
                sql.CRMNovedades_U(entidad)
                ' Follow-up lines are written only after the update succeeds, in the same
                ' transaction.
                For Each s As CRMNovedadSeguimiento In seguimientos
                    sql.CRMNovedadesSeguimiento_I(s)
                Next
            Case TipoSP.Borrar
                ' Deletion skips validation and needs only the type and the id.
                sql.CRMNovedades_D(entidad.IdTipoNovedad, entidad.IdNovedad)
        End Select
    End Sub

    ''' <summary>
    ''' A null FechaEstadoNovedad or IdCliente leaves that property untouched. The other numeric and
    ''' date columns must hold values, because CLng, CInt and CDate fail on DBNull.
    ''' </summary>
    Protected Overridable Sub CargarUno(ByVal o As CRMNovedad, ByVal dr As DataRow)
        o.IdTipoNovedad = dr(CRMNovedad.Columnas.IdTipoNovedad.ToString()).ToString()
        o.IdNovedad = CLng(dr(CRMNovedad.Columnas.IdNovedad.ToString()))
        o.NumeroNovedad = CLng(dr(CRMNovedad.Columnas.NumeroNovedad.ToString()))
        o.IdEmpresa = CInt(dr(CRMNovedad.Columnas.IdEmpresa.ToString()))
        o.IdSucursal = CInt(dr(CRMNovedad.Columnas.IdSucursal.ToString()))
        o.Descripcion = dr(CRMNovedad.Columnas.Descripcion.ToString()).ToString()
        o.Fecha = CDate(dr(CRMNovedad.Columnas.Fecha.ToString()))
        o.IdEstadoNovedad = CInt(dr(CRMNovedad.Columnas.IdEstadoNovedad.ToString()))
        If Not IsDBNull(dr(CRMNovedad.Columnas.FechaEstadoNovedad.ToString())) Then o.FechaEstadoNovedad = CDate(dr(CRMNovedad.Columnas.FechaEstadoNovedad.ToString()))
        o.Interlocutor = dr(CRMNovedad.Columnas.Interlocutor.ToString()).ToString()
        If Not IsDBNull(dr(CRMNovedad.Columnas.IdCliente.ToString())) Then o.IdCliente = CLng(dr(CRMNovedad.Columnas.IdCliente.ToString()))
    End Sub

    ''' <summary>A novelty needs its type and its description; dinamico names the type's extra data.</summary>
    Public Overridable Sub ValidarNovedad(ByVal en As CRMNovedad, ByVal dinamico As String)
        ' Blank and whitespace-only values fail too. Under Insertar or Actualizar, the exception
        ' rolls back the transaction and then reaches the caller.
        If String.IsNullOrWhiteSpace(en.IdTipoNovedad) Then Throw New Exception("El Tipo de Novedad es requerido.")
        If String.IsNullOrWhiteSpace(en.Descripcion) Then Throw New Exception("La Descripción es requerida.")
    End Sub

    ''' <summary>Adds to lstSeguimiento a line for each change between the stored novelty and the new one.</summary>
    Protected Overridable Sub ChequeaCambioNovedad(ByVal enNueva As CRMNovedad, ByVal enActual As CRMNovedad, ByVal _cache As BusquedasCacheadas,
                                                   ByVal lstSeguimiento As List(Of CRMNovedadSeguimiento))
        ' Only the state is compared here. For example, stored state 2 and new state 3 add "Cambió
        ' el estado de 2 a 3.", dated at the new novelty's FechaEstadoNovedad, or at Now when that
        ' has no value.
        If enNueva.IdEstadoNovedad <> enActual.IdEstadoNovedad Then
            lstSeguimiento.Add(New CRMNovedadSeguimiento(enNueva, If(enNueva.FechaEstadoNovedad, Now),
                               String.Format("Cambió el estado de {0} a {1}.", enActual.IdEstadoNovedad, enNueva.IdEstadoNovedad),
                               enNueva.Interlocutor, False, enNueva.IdEstadoNovedad, enNueva.Usuario, Nothing))
        End If
    End Sub

End Class

' Maps Inmobiliario entities to calls on the SqlServer data objects, and maps result rows back
' into entities, with every data object built over the same DataAccess instance held in da.
' Insertar, Actualizar and Borrar each wrap EjecutaSP in their own open–begin–commit–close cycle.
' Inserta, Actualiza and Borra call EjecutaSP directly and rely on the caller having already
' opened the connection and transaction. The two GrabarInmobiliario overloads do exactly that
' around a whole list. EjecutaSP touches the main, debt, alert and gestion rows keyed by Partida,
' IdTipoImpuesto and IdMunicipio, and CargarUno turns a DataRow into an entity for GetTodos,
' GetUno and GetPartidasParaBorrar.
Imports Brivitia.Entidades
Imports Brivitia.Datos
Imports System.Windows.Forms

Public Class Inmobiliario
    Inherits Base


#Region "Constructores"

    ''' <summary>
    ''' Each instance built this way creates its own DataAccess, so its connection and transaction
    ''' calls are independent of other rule objects.
    ''' </summary>
    Public Sub New()
        Me.NombreEntidad = "Inmobiliario"
        Me.da = New Brivitia.Datos.DataAccess()
    End Sub

    ''' <summary>
    ''' Lets code in the same assembly pass in an existing DataAccess, so this object and the caller
    ''' issue their calls through the same instance.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "Inmobiliario"
        da = accesoDatos
    End Sub

#End Region

#Region "Dinamicos"

    ''' <summary>
    ''' Self-contained insert: opens, begins, runs the insert path of EjecutaSP and commits. Any
    ''' failure rolls back both the main row and the debt row it adds before rethrowing. The
    ''' connection is closed in every case.
    ''' </summary>
    Public Overrides Sub Insertar(entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, Brivitia.Reglas.Base.TipoSP.Insertar)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Runs the insert path with no connection or transaction handling, so it only works inside a
    ''' transaction the caller has already begun. The GrabarInmobiliario loops use it this way so
    ''' that every item commits or rolls back together.
    ''' </summary>
    Public Sub Inserta(entidad As Brivitia.Entidades.Entidad)
        Try
            EjecutaSP(entidad, Brivitia.Reglas.Base.TipoSP.Insertar)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Update counterpart of Inserta, and likewise dependent on a connection and transaction opened
    ''' by the caller.
    ''' </summary>
    Public Sub Actualiza(entidad As Brivitia.Entidades.Entidad)
        Try
            EjecutaSP(entidad, Brivitia.Reglas.Base.TipoSP.Actualizar)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Delete counterpart of Inserta. EliminarPorFechaUltimaModificacion and the import overload of
    ''' GrabarInmobiliario call it once per row inside their own scope.
    ''' </summary>
    Public Sub Borra(entidad As Brivitia.Entidades.Entidad)
        Try
            EjecutaSP(entidad, Brivitia.Reglas.Base.TipoSP.Borrar)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Self-contained delete. All the dependent deletes and the main delete in EjecutaSP commit
    ''' together, or none of them do.
    ''' </summary>
    Public Overrides Sub Borrar(entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, Brivitia.Reglas.Base.TipoSP.Borrar)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Self-contained update. When the entity's Importa flag is set, the debt rows are also
    ''' replaced within the same transaction.
    ''' </summary>
    Public Overrides Sub Actualizar(entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, Brivitia.Reglas.Base.TipoSP.Actualizar)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Builds SELECT * FROM NombreEntidad WHERE [col] LIKE '%value%' as literal text. Single quotes
    ''' in the value are doubled first, so a value of a'b becomes LIKE '%a''b%'.
    ''' </summary>
    Public Overrides Function Buscar(entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Dim sql As New Text.StringBuilder("")

        With sql
            .Append(" SELECT ")
            .Append(" * ")
            .Append("FROM  ")
            .Append(Me.NombreEntidad)
            .Append("  WHERE ")
            ' The column name is bracket-quoted by CitarIdentificador before it is placed in the
            ' SQL text.
            .Append(CitarIdentificador(entidad.Columna.ToString))
            .Append(" LIKE '%")
            .Append(entidad.Valor.ToString.Replace("'", "''"))
            .Append("%'")
        End With

        Return da.GetDataTable(sql.ToString)
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
    End Function

    ''' <summary>
    ''' Produces one bracket-quoted identifier. Surrounding spaces are trimmed, and an already
    ''' bracketed name is unwrapped with its doubled ]] collapsed, so quoting never stacks. Any
    ''' remaining ] is then doubled. For example, [a]]b] unwraps to a]b and returns [a]]b], and
    ''' Col]x returns [Col]]x].
    ''' </summary>
    Private Shared Function CitarIdentificador(ByVal nombre As String) As String
        Dim n As String = nombre.Trim()
        If n.StartsWith("[") AndAlso n.EndsWith("]") AndAlso n.Length >= 2 Then
            n = n.Substring(1, n.Length - 2).Replace("]]", "]")
        End If
        Return "[" & n.Replace("]", "]]") & "]"
    End Function

#End Region

    ''' <summary>
    ''' Dispatches on tipo to the stored-procedure wrappers. It creates the four data objects on da
    ''' for every call, even though each branch uses only some of them.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Brivitia.Reglas.Base.TipoSP)

        ' Implicit conversion from the base Entidad type. It throws at run time if the argument is
        ' not convertible to the Inmobiliario entity.
        Dim o As Brivitia.Dominios.Entidades.Inmobiliario = entidad

        Dim acc As New Brivitia.Dominios.SqlServer.Inmobiliario(da)
        Dim InmobiliarioDeuda As New Brivitia.Dominios.SqlServer.InmobiliarioDeuda(da)
        Dim Alertas As New Brivitia.Dominios.SqlServer.AlertasInmobiliario(da)
        Dim Gestiones As New Brivitia.Dominios.SqlServer.GestionesInmobiliario(da)


        Select Case tipo
            Case Brivitia.Reglas.Base.TipoSP.Insertar
                'Inmobiliario
                acc.Inmobiliario_I(o.Partida, o.IdTipoImpuesto, o.IdMunicipio, o.Deuda, o.Contribuyente, o.DomicilioPostal, o.CodigoPostal, o.Localidad, o.Provincia, o.Ubicacion, o.CUIT, o.Zona, o.Comuna, o.CantidadCuotasMorosas, o.Desde, o.Hasta, o.TipoTelefono, o.TipoTelefono2, o.Telefono, o.Telefono2, o.CorreoElectronico, o.Observacion1, o.Observacion2, o.ObservacionTelefono, o.ObservacionTelefono2, o.FechaUltimaModificacion)
                ' Writes one debt row whose period text is Desde and Hasta joined by a slash, so
                ' Desde 3 and Hasta 7 give 3/7.
                InmobiliarioDeuda.InmobiliarioDeuda_I(o.Partida, o.IdTipoImpuesto, o.IdMunicipio, o.Desde & "/" & o.Hasta, o.Deuda)

            Case Brivitia.Reglas.Base.TipoSP.Actualizar
                'Inmobiliario
                acc.Inmobiliario_U(o.Partida, o.IdTipoImpuesto, o.IdMunicipio, o.Deuda, o.Contribuyente, o.DomicilioPostal, o.CodigoPostal, o.Localidad, o.Provincia, o.Ubicacion, o.CUIT, o.Zona, o.Comuna, o.CantidadCuotasMorosas, o.Desde, o.Hasta, o.TipoTelefono, o.TipoTelefono2, o.Telefono, o.Telefono2, o.CorreoElectronico, o.Observacion1, o.Observacion2, o.ObservacionTelefono, o.ObservacionTelefono2, o.Importa, o.FechaUltimaModificacion)
                ' With Importa set, the existing debt periods and the first-letter gestion are
                ' deleted, and then a single debt row with the new period and amount is inserted.
                ' Without it, only the main row changes.
                If o.Importa Then
                    InmobiliarioDeuda.InmobiliarioDeuda_DPeriodos(o.Partida, o.IdTipoImpuesto, o.IdMunicipio)
                    Gestiones.GestionesInmobiliario_DGestionCarta1(o.Partida, o.IdTipoImpuesto, o.IdMunicipio)
                    InmobiliarioDeuda.InmobiliarioDeuda_I(o.Partida, o.IdTipoImpuesto, o.IdMunicipio, o.Desde & "/" & o.Hasta, o.Deuda)
                End If

            ' Removes alerts, gestiones and debt periods for the same three keys before the main
            ' row, so the main row is deleted last.
            Case Brivitia.Reglas.Base.TipoSP.Borrar
                Alertas.AlertasInmobiliario_DPorPartida(o.Partida, o.IdTipoImpuesto, o.IdMunicipio)
                Gestiones.GestionesInmobiliario_DPorPartida(o.Partida, o.IdTipoImpuesto, o.IdMunicipio)
                InmobiliarioDeuda.InmobiliarioDeuda_DPeriodos(o.Partida, o.IdTipoImpuesto, o.IdMunicipio)
                acc.Inmobiliario_D(o.Partida, o.IdTipoImpuesto, o.IdMunicipio)
        End Select

    End Sub

    ''' <summary>
    ''' Fills an existing entity from one row. The four key and amount columns are parsed
    ''' unconditionally. Because DBNull.ToString gives an empty string, a null in any of them makes
    ''' Parse throw.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Brivitia.Dominios.Entidades.Inmobiliario, ByVal dr As DataRow)

        With o

            .Partida = Long.Parse(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Partida.ToString).ToString())
            .IdTipoImpuesto = Integer.Parse(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.IdTipoImpuesto.ToString).ToString())
            .IdMunicipio = Integer.Parse(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.IdMunicipio.ToString).ToString())
            .Deuda = Decimal.Parse(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Deuda.ToString).ToString())
            .Contribuyente = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Contribuyente.ToString).ToString()
            .DomicilioPostal = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.DomicilioPostal.ToString).ToString()
            ' Optional columns are copied only when non-empty. A null or empty value leaves
            ' whatever the entity already held, rather than overwriting it with an empty string.
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.CodigoPostal.ToString).ToString()) Then
                .CodigoPostal = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.CodigoPostal.ToString).ToString()
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Localidad.ToString).ToString()) Then
                .Localidad = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Localidad.ToString).ToString()
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Provincia.ToString).ToString()) Then
                .Provincia = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Provincia.ToString).ToString()
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Ubicacion.ToString).ToString()) Then
                .Ubicacion = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Ubicacion.ToString).ToString()
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.CUIT.ToString).ToString()) Then
                .CUIT = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.CUIT.ToString).ToString()
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Zona.ToString).ToString()) Then
                .Zona = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Zona.ToString).ToString()
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Comuna.ToString).ToString()) Then
                .Comuna = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Comuna.ToString).ToString()
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.CantidadCuotasMorosas.ToString).ToString()) Then
                .CantidadCuotasMorosas = Integer.Parse(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.CantidadCuotasMorosas.ToString).ToString())
            End If

            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Desde.ToString).ToString()) Then
                .Desde = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Desde.ToString).ToString()
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Hasta.ToString).ToString()) Then
                .Hasta = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Hasta.ToString).ToString()
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.TipoTelefono.ToString).ToString()) Then
                .TipoTelefono = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.TipoTelefono.ToString).ToString()
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.TipoTelefono2.ToString).ToString()) Then
                .TipoTelefono2 = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.TipoTelefono2.ToString).ToString()
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Telefono.ToString).ToString()) Then
                .Telefono = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Telefono.ToString).ToString()
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Telefono2.ToString).ToString()) Then
                .Telefono2 = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Telefono2.ToString).ToString()
            End If
            If Not String.IsNullOrEmpty(dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.CorreoElectronico.ToString).ToString()) Then
                .CorreoElectronico = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.CorreoElectronico.ToString).ToString()
            End If
            ' The observation columns are copied without a check, so a null in the row becomes an
            ' empty string on the entity.
            .Observacion1 = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Observacion1.ToString).ToString()
            .Observacion2 = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.Observacion2.ToString).ToString()
            .ObservacionTelefono = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.ObservacionTelefono.ToString).ToString()
            .ObservacionTelefono2 = dr(Brivitia.Dominios.Entidades.Inmobiliario.Columnas.ObservacionTelefono2.ToString).ToString()


        End With

    End Sub

    ''' <summary>
    ''' Converts each row returned by GetAll into a new entity through CargarUno, keeping row order.
    ''' </summary>
    Public Function GetTodos() As List(Of Brivitia.Dominios.Entidades.Inmobiliario)

        Dim dt As DataTable = Me.GetAll()

        Dim l As New List(Of Brivitia.Dominios.Entidades.Inmobiliario)
        Dim o As Brivitia.Dominios.Entidades.Inmobiliario
        For Each dr As DataRow In dt.Rows
            o = New Brivitia.Dominios.Entidades.Inmobiliario()
            CargarUno(o, dr)
            l.Add(o)
        Next
        Return l
    End Function

    ''' <summary>
    ''' Reads by the three keys through Inmobiliario_G1 and maps only the first row, so any extra
    ''' rows are ignored. It throws when nothing is found, and it opens no connection of its own.
    ''' </summary>
    Public Function GetUno(ByVal Partida As Long, IdTipoImpuesto As Integer, IdMunicipio As Integer) As Brivitia.Dominios.Entidades.Inmobiliario

        Dim dt As DataTable

        Dim daCliente As New Brivitia.Dominios.SqlServer.Inmobiliario(da)

        dt = daCliente.Inmobiliario_G1(Partida, IdTipoImpuesto, IdMunicipio)

        Dim o As New Brivitia.Dominios.Entidades.Inmobiliario()

        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe la Multa.")
        End If

        Return o

    End Function

    ''' <summary>
    ''' Opens a connection and begins a transaction, then returns the data object's result. Rollback
    ''' happens only on error. The Finally block still runs after the Return, so the connection is
    ''' closed either way.
    ''' </summary>
    Public Function GetCuenta(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As System.Data.DataTable

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim dao As New Brivitia.Dominios.SqlServer.Inmobiliario(da)
            Return dao.Inmobiliario_GetMulta(Cuenta, IdTipoImpuesto, IdMunicipio)

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Function

    Public Function GetMultaxpago(ByVal IdOrigen As String, ByVal NumeroActa As Integer) As DataTable

        Try
            da.OpenConection()
            da.BeginTransaction()

            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Writes a list of Cuenta items in one transaction. Accion A goes through Inserta, and every
    ''' other value, including B and N, goes through Actualiza. A failure on any item rolls back the
    ''' entire list.
    ''' </summary>
    Public Sub GrabarInmobiliario(Inmobiliario As List(Of Brivitia.Dominios.Entidades.Cuenta))

        Try
            da.OpenConection()
            da.BeginTransaction()

            For Each o As Brivitia.Dominios.Entidades.Cuenta In Inmobiliario
                'Si la Accion del item actual es Alta(A), Baja(B), Modificacion(M),Nada (N) 
                If o.Accion = "A" Then
                    Me.Inserta(o)
                Else 'Modificación
                    Me.Actualiza(o)
                End If
            Next
            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub


    'Método para consultar en cuentas por la partida

    Public Function ConsultarInmobiliario(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Cta As Long, ByVal Titular As String) As DataTable

        ' Opens a connection without a transaction. The Finally block closes it after the Return
        ' value has been produced, on success as well as on error.
        Try
            da.OpenConection()

            'No hay transacciones por que solo consulta

            Dim dao As New Brivitia.Dominios.SqlServer.Inmobiliario(da)
            Return dao.GetInmobiliario(IdTipoImpuesto, IdMunicipio, Cta, Titular)

        Catch ex As Exception

            Throw ex

        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function ConsultarInmobiliarioCartas(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Titular As String, ByVal Envio As String, ByVal Deuda As String, ByVal LocalidadPostal As String, ByVal CUIT As String, ByVal Carta As String) As DataTable

        ' Same open-and-close pattern as ConsultarInmobiliario, but it also begins a transaction
        ' and rolls it back if the query fails.
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dao As New Brivitia.Dominios.SqlServer.Inmobiliario(da)
            Return dao.GetInmobiliarioCartas(FechaDesde, FechaHasta, Partida, IdTipoImpuesto, IdMunicipio, Titular, Envio, Deuda, LocalidadPostal, CUIT, Carta)

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Function

    ''' <summary>
    ''' Returns the highest NumeroAcuerdoExterno for the three keys, or 0 when there are no rows or
    ''' MAX yields NULL. For example, stored values 5 and 42 return 42. The table name is fixed here
    ''' rather than taken from NombreEntidad, and the numeric arguments are formatted straight into
    ''' the SQL text.
    ''' </summary>
    Public Function GetNumeroAcuerdoExternoMaximo(ByVal cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As Integer

        Dim sql As New Text.StringBuilder("")
        sql.Length = 0

        With sql
            .Append("SELECT MAX(NumeroAcuerdoExterno) AS Maximo")
            .Append(" FROM Inmobiliario")
            .AppendFormat(" WHERE Cuenta = {0} AND IdTipoImpuesto = {1} AND IdMunicipio = {2} ", cuenta, IdTipoImpuesto, IdMunicipio)
        End With
        Dim dt As DataTable = da.GetDataTable(sql.ToString)

        Dim Valor As Integer = 0
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0).Item("Maximo").ToString) Then
            Valor = Integer.Parse(dt.Rows(0).Item("Maximo").ToString)
        End If

        GetNumeroAcuerdoExternoMaximo = Valor

    End Function

    ''' <summary>
    ''' Delegates to the data object with no connection or transaction handling, so it runs in
    ''' whatever scope the caller has opened.
    ''' </summary>
    Sub ActualizarNumeroAcuerdoExterno(ByVal cuenta As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Valor As Integer)
        Try
            Dim Dao As New Brivitia.Dominios.SqlServer.Inmobiliario(da)
            Dao.ActualizarNumeroAcuerdoExterno(cuenta, IdTipoImpuesto, IdMunicipio, Valor)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Like the method above, it runs inside the caller's scope. The import overload of
    ''' GrabarInmobiliario calls it before writing any rows.
    ''' </summary>
    Sub ActualizarFechaUltimaModificacion(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer)
        Try
            Dim Dao As New Brivitia.Dominios.SqlServer.Inmobiliario(da)
            Dao.ActualizarFechaUltimaModificacion(IdTipoImpuesto, IdMunicipio)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Maps each row from GetInmobiliarioParaBorrar into an entity through CargarUno, so the delete
    ''' paths receive full entities carrying the three keys.
    ''' </summary>
    Public Function GetPartidasParaBorrar(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As List(Of Brivitia.Dominios.Entidades.Inmobiliario)

        Dim dt As DataTable = Me.GetInmobiliarioParaBorrar(IdTipoImpuesto, IdMunicipio)

        Dim l As New List(Of Brivitia.Dominios.Entidades.Inmobiliario)
        Dim o As Brivitia.Dominios.Entidades.Inmobiliario
        For Each dr As DataRow In dt.Rows
            o = New Brivitia.Dominios.Entidades.Inmobiliario()
            CargarUno(o, dr)
            l.Add(o)
        Next
        Return l
    End Function


    Public Function GetInmobiliarioParaBorrar(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable

        Return New Brivitia.Dominios.SqlServer.Inmobiliario(da).GetPartidasParaBorrar(IdTipoImpuesto, IdMunicipio)

    End Function

    ''' <summary>
    ''' Deletes each listed row through Borra, one by one, with no transaction of its own. If it is
    ''' called outside one, rows deleted before a failure stay deleted.
    ''' </summary>
    Sub EliminarPorFechaUltimaModificacion(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer)
        Try
            For Each o As Brivitia.Dominios.Entidades.Inmobiliario In GetPartidasParaBorrar(IdTipoImpuesto, IdMunicipio)
                Me.Borra(o)
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Passes the filters straight through to Inmobiliario_GGestiones inside the caller's
    ''' connection scope.
    ''' </summary>
    Function GetGestionesInmobiliario(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, ByVal Usuario As String, ByVal Realizado As Date, ByVal idTipoDeNotificacion As Integer, ByVal FechaHasta As Date) As DataTable

        Try
            Return (New Brivitia.Dominios.SqlServer.Inmobiliario(da)).Inmobiliario_GGestiones(IdTipoImpuesto, IdMunicipio, Usuario, Realizado, idTipoDeNotificacion, FechaHasta)

        Catch ex As Exception

            Throw ex

        End Try

    End Function


    ''' <summary>
    ''' Runs a full import in one transaction. It stamps the tax and municipality, inserts or
    ''' updates every incoming row, then fetches the deletion list and deletes those rows. The list
    ''' is read only after all writes, so it reflects this run's changes. Any failure rolls back the
    ''' stamp, the writes and the deletes together.
    ''' </summary>
    Public Sub GrabarInmobiliario(Inmobiliario As List(Of Brivitia.Dominios.Entidades.Inmobiliario), IdTipoImpuesto As Integer, IdMunicipio As Integer, ByRef tspImportando As ProgressBar)

        Try

            da.OpenConection()
            da.BeginTransaction()

            ' The bar is sized to the incoming count, and Application.DoEvents lets the form
            ' repaint while the long loop holds the UI thread. Each PerformStep advances the bar
            ' by its Step value.
            tspImportando.Value = 0
            tspImportando.Maximum = Inmobiliario.Count
            Application.DoEvents()

            ActualizarFechaUltimaModificacion(IdTipoImpuesto, IdMunicipio)

            For Each o As Brivitia.Dominios.Entidades.Inmobiliario In Inmobiliario
                If o.Accion = "A" Then
                    Me.Inserta(o)
                    Application.DoEvents()
                Else 'Modificación
                    Me.Actualiza(o)
                    Application.DoEvents()
                End If
                tspImportando.PerformStep()
                Application.DoEvents()
            Next

            ' The same bar is reused for the deletion phase and is resized to the number of rows
            ' to delete.
            Dim lBorrar As List(Of Brivitia.Dominios.Entidades.Inmobiliario) = GetPartidasParaBorrar(IdTipoImpuesto, IdMunicipio)
            tspImportando.Value = 0
            tspImportando.Maximum = lBorrar.Count
            Application.DoEvents()
            For Each o As Brivitia.Dominios.Entidades.Inmobiliario In lBorrar
                Me.Borra(o)
                tspImportando.PerformStep()
                Application.DoEvents()
            Next

            Application.DoEvents()
            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            ' Resets the bar on both success and failure before the connection is closed.
            tspImportando.Value = 0
            da.CloseConection()
        End Try

    End Sub

    ''' <summary>
    ''' Runs the query inside its own transaction and commits before returning. The result is
    ''' returned by assigning to the function name.
    ''' </summary>
    Public Function GetInmobiliarios(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer) As DataTable
        Try

            da.OpenConection()
            da.BeginTransaction()

            Dim acc As New Brivitia.Dominios.SqlServer.Inmobiliario(da)
            GetInmobiliarios = acc.Inmobiliario_GetInmobiliarios(IdTipoImpuesto, IdMunicipio)

            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Function


End Class

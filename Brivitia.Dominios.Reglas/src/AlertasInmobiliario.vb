' Business rules for alerts attached to a real-estate parcel, which is keyed by Partida,
' IdTipoImpuesto and IdMunicipio. Writes go through EjecutaSP (for Insertar, Actualizar and
' Borrar) or through Crear, always as open, begin transaction, work, commit, with a rollback on
' failure and a close in Finally. Reads turn DAO rows into AlertaInmobiliario objects through
' CargarUno. CargarUno loads each alert's parcel and notification type through other rule objects
' built on the same da, so those lookups use whatever connection the caller has open.
' NombreEntidad names the table that Buscar queries directly.
Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Entidades
Imports Brivitia.Reglas

''' <summary>
''' Regla de negocios de Alertas de Inmobiliarios
''' </summary>
Public Class AlertasInmobiliario
    Inherits Base

    ''' <summary>
    ''' Creates its own DataAccess, independent of any other rule object.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        NombreEntidad = "AlertasInmobiliario"
        da = New DataAccess()
    End Sub

    ''' <summary>
    ''' Shares the caller's DataAccess, and with it any connection or transaction already open on
    ''' it. CargarUno relies on this pattern for its nested lookups.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As DataAccess)
        MyBase.New()
        NombreEntidad = "AlertasInmobiliario"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' Runs EjecutaSP inside one transaction. The id lookup and the insert therefore commit or roll
    ''' back together; any failure rolls back, rethrows, and Finally still closes the connection.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Insertar)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts from raw values for callers that have no AlertaInmobiliario object. It fetches the
    ''' next id and inserts under one transaction, but the new id is not returned to the caller.
    ''' </summary>
    Public Sub Crear(ByVal fechaAlerta As Date, ByVal motivoAlerta As String, ByVal desactivar As Boolean,
                     ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer,
                     ByVal prioridadAlta As Boolean, ByVal idTipoNotificacion As Integer)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dao = New Dominios.SqlServer.AlertasInmobiliario(da)
            Dim proximoId As Long = dao.GetProximoId()
            dao.AlertasInmobiliario_I(proximoId, fechaAlerta, motivoAlerta, desactivar, Partida,
                                      IdTipoImpuesto, IdMunicipio, prioridadAlta, idTipoNotificacion)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' EjecutaSP deletes by IdAlerta alone, so the entity's other fields play no part.
    ''' </summary>
    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Borrar)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Same transactional shape as Insertar. The update writes every field of the alert under its
    ''' existing IdAlerta.
    ''' </summary>
    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP.Actualizar)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Builds a SELECT * on the table named by NombreEntidad with a substring LIKE match. For
    ''' example, Columna MotivoAlerta with Valor O'Neil produces WHERE [MotivoAlerta] LIKE
    ''' '%O''Neil%'. It runs on da without opening or closing the connection itself.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Dim sql As New StringBuilder("")
        With sql
            .Append(" SELECT ")
            .Append(" * ")
            .Append("FROM  ")
            .Append(NombreEntidad)
            .Append("  WHERE ")
            .Append(DelimitarIdentificador(Convert.ToString(entidad.Columna)))
            .Append(" LIKE '%")
            ' Doubling each apostrophe keeps the value inside the quoted literal. The characters %
            ' and _ in Valor are not escaped, so they still act as LIKE wildcards.
            .Append(entidad.Valor.ToString().Replace("'", "''"))
            .Append("%'")
        End With
        Return da.GetDataTable(sql.ToString())
    End Function

    ''' <summary>
    ''' Wraps a column name in square brackets, doubling any ] inside it. For example, Motivo gives
    ''' [Motivo], [Motivo] also gives [Motivo], and a]b gives [a]]b]. Nothing gives [].
    ''' </summary>
    Private Shared Function DelimitarIdentificador(ByVal nombre As String) As String
        Dim n As String = If(nombre, String.Empty).Trim()
        If n.Length >= 2 AndAlso n.StartsWith("[") AndAlso n.EndsWith("]") Then
            ' Strips one outer pair of brackets and turns ]] back into ], so an already delimited
            ' name such as [a]]b] is not wrapped twice.
            n = n.Substring(1, n.Length - 2).Replace("]]", "]")
        End If
        Return "[" & n.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Uses da as it stands. Unlike the methods that call OpenConection, it neither opens nor
    ''' closes the connection here.
    ''' </summary>
    Public Overrides Function GetAll() As System.Data.DataTable
        Return (New Dominios.SqlServer.AlertasInmobiliario(da)).AlertasInmobiliario_GA()
    End Function

    ''' <summary>
    ''' ocultarFuturasPromesasDePago defaults to True and goes straight to the DAO with the parcel
    ''' keys.
    ''' </summary>
    Public Overloads Function GetAll(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer, Optional ByVal ocultarFuturasPromesasDePago As Boolean = True) As System.Data.DataTable
        Return (New Dominios.SqlServer.AlertasInmobiliario(da)).AlertasInmobiliario_GA(Partida, IdTipoImpuesto, IdMunicipio, ocultarFuturasPromesasDePago)
    End Function

    ''' <summary>
    ''' Shared by Insertar, Actualizar and Borrar, so it always runs inside their transaction.
    ''' DirectCast throws InvalidCastException for any entity that is not an AlertaInmobiliario, and
    ''' those callers then roll back. The insert and update read the parcel keys and the
    ''' notification id from nested objects, so Inmobiliario and TipoNotificacion must be set before
    ''' the call.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim alerta As AlertaInmobiliario = DirectCast(entidad, AlertaInmobiliario)
        Dim dao = New Dominios.SqlServer.AlertasInmobiliario(da)

        Select Case tipo
            Case TipoSP.Insertar
                ' The new id is written back onto the entity, so after the commit the caller's
                ' object carries the id that was inserted.
                alerta.IdAlerta = dao.GetProximoId()
                dao.AlertasInmobiliario_I(alerta.IdAlerta, alerta.FechaAlerta, alerta.MotivoAlerta, alerta.Desactivar,
                                          alerta.Inmobiliario.Partida, alerta.Inmobiliario.IdTipoImpuesto,
                                          alerta.Inmobiliario.IdMunicipio, alerta.PrioridadAlta,
                                          alerta.TipoNotificacion.IdTipoNotificacion)
            Case TipoSP.Actualizar
                dao.AlertasInmobiliario_U(alerta.IdAlerta, alerta.FechaAlerta, alerta.MotivoAlerta, alerta.Desactivar,
                                          alerta.Inmobiliario.Partida, alerta.Inmobiliario.IdTipoImpuesto,
                                          alerta.Inmobiliario.IdMunicipio, alerta.PrioridadAlta,
                                          alerta.TipoNotificacion.IdTipoNotificacion)
            Case TipoSP.Borrar
                dao.AlertasInmobiliario_D(alerta.IdAlerta)
        End Select
    End Sub


    ''' <summary>
    ''' Each optional column is tested through ToString, because a DBNull column gives an empty
    ''' string there. An empty value leaves the property as AlertaInmobiliario's constructor set it,
    ''' instead of failing in Parse.
    ''' </summary>
    Private Sub CargarUno(ByVal o As AlertaInmobiliario, ByVal dr As DataRow)
        With o
            .IdAlerta = Int32.Parse(dr(AlertaInmobiliario.Columnas.IdAlerta.ToString()).ToString())
            If (Not (String.IsNullOrEmpty(dr(AlertaInmobiliario.Columnas.FechaAlerta.ToString()).ToString()))) Then
                .FechaAlerta = DateTime.Parse(dr(AlertaInmobiliario.Columnas.FechaAlerta.ToString()).ToString())
            End If
            If (Not (String.IsNullOrEmpty(dr(AlertaInmobiliario.Columnas.MotivoAlerta.ToString()).ToString()))) Then
                .MotivoAlerta = dr(AlertaInmobiliario.Columnas.MotivoAlerta.ToString()).ToString()
            End If
            If (Not (String.IsNullOrEmpty(dr(AlertaInmobiliario.Columnas.Desactivar.ToString()).ToString()))) Then
                .Desactivar = Boolean.Parse(dr(AlertaInmobiliario.Columnas.Desactivar.ToString()).ToString())
            End If
            ' The parcel comes under the name the SQL gives it, Partida.
            If (Not (String.IsNullOrEmpty(dr("Partida").ToString()))) Then
                ' Loads the parcel through a new Inmobiliario rule object that shares this da.
                ' IdTipoImpuesto and IdMunicipio are read using Cuenta's column names.
                .Inmobiliario =
                    (New Inmobiliario(da)).GetUno(
                        Long.Parse(dr("Partida").ToString()),
                        Int32.Parse(dr(Entidades.Cuenta.Columnas.IdTipoImpuesto.ToString()).ToString()),
                        Int32.Parse(dr(Entidades.Cuenta.Columnas.IdMunicipio.ToString()).ToString()))
            Else
                ' An empty Partida yields a blank Inmobiliario rather than Nothing, so
                ' .Inmobiliario is always assigned.
                .Inmobiliario = New Brivitia.Dominios.Entidades.Inmobiliario()
            End If
            If (Not (String.IsNullOrEmpty(dr(AlertaInmobiliario.Columnas.PrioridadAlta.ToString()).ToString()))) Then
                .PrioridadAlta = Boolean.Parse(dr(AlertaInmobiliario.Columnas.PrioridadAlta.ToString()).ToString())
            End If
            ' The type's id comes under the name the SQL gives it, IdTipoNotificacion.
            If (Not (String.IsNullOrEmpty(dr("IdTipoNotificacion").ToString()))) Then
                ' Looks up the notification type on the same da. With no IdTipoNotificacion in the
                ' row, the property is left untouched.
                .TipoNotificacion =
                    (New TiposNotificaciones(da)).GetUno(
                        Int32.Parse(dr("IdTipoNotificacion").ToString()))
            End If

        End With
    End Sub


    ''' <summary>
    ''' Maps every row of GetAll to an entity, and each row may trigger CargarUno's extra lookups
    ''' for its parcel and notification type. An empty table yields an empty list.
    ''' </summary>
    Public Function GetTodos() As List(Of AlertaInmobiliario)
        Dim dt As DataTable = Me.GetAll()
        Dim AlertasInmobiliarios As New List(Of AlertaInmobiliario)
        Dim AlertasInmobiliario As AlertaInmobiliario
        For Each dr As DataRow In dt.Rows
            AlertasInmobiliario = New AlertaInmobiliario()
            CargarUno(AlertasInmobiliario, dr)
            AlertasInmobiliarios.Add(AlertasInmobiliario)
        Next
        Return AlertasInmobiliarios
    End Function


    ''' <summary>
    ''' Maps only the first row returned. When there is no row it throws an Exception with the
    ''' message No existe el Alerta., so it never returns an unloaded entity.
    ''' </summary>
    Public Function GetUno(ByVal idAlerta As Long) As AlertaInmobiliario
        Dim dt As DataTable = (New Dominios.SqlServer.AlertasInmobiliario(da)).AlertasInmobiliario_G1(idAlerta)
        Dim AlertasInmobiliario As New AlertaInmobiliario()
        If (dt.Rows.Count > 0) Then
            CargarUno(AlertasInmobiliario, dt.Rows(0))
        Else
            Throw New Exception("No existe el Alerta.")
        End If
        Return AlertasInmobiliario
    End Function

    ''' <summary>
    ''' retorna una lista de alertas del inmobiliario 
    ''' </summary>
    Public Function GetTodasLasActivasALaFecha(ByVal IdTipoImpuesto As Integer, ByVal IdMunicipio As Integer,
                                               ByVal fechaDesde As Date, ByVal fechaHasta As Date,
                                                ByVal idTipoNotificacion As Integer, ByVal TelefonoTenedor As String,
                                               ByVal Prioridad As String) As List(Of AlertaInmobiliario)
        ' The connection is opened before the query and stays open while CargarUno runs its nested
        ' lookups for each row. Finally closes it only after the whole list has been built.
        Try
            da.OpenConection()
            Dim dt As DataTable =
                    (New Dominios.SqlServer.AlertasInmobiliario(da)).AlertasInmobiliario_GActivas(IdTipoImpuesto,
                                                                                                  IdMunicipio,
                                                                                                  fechaDesde, fechaHasta,
                                                                                                  idTipoNotificacion, TelefonoTenedor,
                                                                                                  Prioridad
                                                                                                  )
            Dim AlertasInmobiliarios As New List(Of AlertaInmobiliario)
            Dim AlertasInmobiliario As AlertaInmobiliario
            For Each dr As DataRow In dt.Rows
                AlertasInmobiliario = New AlertaInmobiliario()
                CargarUno(AlertasInmobiliario, dr)
                AlertasInmobiliarios.Add(AlertasInmobiliario)
            Next
            Return AlertasInmobiliarios

        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Cuenta is passed to the DAO as the partida key, along with the tax type and municipality.
    ''' Connection handling matches GetTodasLasActivasALaFecha.
    ''' </summary>
    Public Function GetDeUnaCuenta(ByVal Cuenta As Long, ByVal IdTipoImpuesto As Integer,
                                   ByVal IdMunicipio As Integer) As List(Of AlertaInmobiliario)
        Try
            da.OpenConection()
            Dim dt As DataTable =
                    (New Dominios.SqlServer.AlertasInmobiliario(da)).AlertasInmobiliario_GDeUnaPartida(Cuenta,
                                                                                                       IdTipoImpuesto,
                                                                                                       IdMunicipio)
            Dim AlertasInmobiliarios As New List(Of AlertaInmobiliario)
            Dim AlertasInmobiliario As AlertaInmobiliario
            For Each dr As DataRow In dt.Rows
                AlertasInmobiliario = New AlertaInmobiliario()
                CargarUno(AlertasInmobiliario, dr)
                AlertasInmobiliarios.Add(AlertasInmobiliario)
            Next
            Return AlertasInmobiliarios
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Deactivates, within one transaction, each active alert of the parcel whose MotivoAlerta has
    ''' at least 12 characters and whose Desactivar is still False. If any update or parse fails,
    ''' the rollback undoes every deactivation already made in the loop.
    ''' </summary>
    Public Sub GetDeUnaCuentaActivaDesactivar(ByVal Partida As Long, ByVal IdTipoImpuesto As Integer,
                                              ByVal IdMunicipio As Integer)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dao As Dominios.SqlServer.AlertasInmobiliario =
                    (New Dominios.SqlServer.AlertasInmobiliario(da))
            Dim dt As DataTable = dao.AlertasInmobiliario_GDeUnaPartidaActivas(Partida, IdTipoImpuesto, IdMunicipio)
            For Each dr As DataRow In dt.Rows
                ' For example, an 11-character motive is skipped, while one of 12 or more
                ' characters goes on to the Desactivar check.
                If (dr("MotivoAlerta").ToString().Length >= 12) Then
                    ' Boolean.Parse accepts True or False text. An empty value from a DBNull
                    ' column throws FormatException, which rolls back the whole batch.
                    If (Not (Boolean.Parse(dr("Desactivar").ToString()))) Then
                        dao.AlertasInmobiliario_UDesactivar(Long.Parse(dr("IdAlerta").ToString()))
                    End If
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
  

End Class

' Business rules for Gestion records. Insertar, Actualizar and Borrar each run one
' stored-procedure call inside their own transaction on the DataAccess kept in da, and Crear does
' the same insert from loose values without an entity. Reads go through the SqlServer Gestiones
' class built over the same da. CargarUno maps each row and fetches the linked Dato and
' TipoNotificacion through the Datos and TiposNotificaciones rules classes, which share that da.
' Loading n rows therefore costs one read plus up to two more per row.
Imports Brivitia.Dominios.SqlServer

Public Class Gestiones
    Inherits Base

    Public Sub New()
        MyBase.New()
        Me.NombreEntidad = "Gestiones"

        da = New Brivitia.Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Reuses the caller's DataAccess, so the work joins its connection and transaction. Unlike the
    ''' public constructor, it creates no DataAccess of its own.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        MyBase.NombreEntidad = "Gestiones"

        da = accesoDatos
    End Sub

    ''' <summary>
    ''' Opens the connection, begins a transaction, runs EjecutaSP and commits. Any exception rolls
    ''' back and is rethrown, and Finally closes the connection whether or not the write succeeded.
    ''' Borrar and Actualizar repeat this shape with a different TipoSP.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()

            EjecutaSP(entidad, TipoSP.Insert)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()

            EjecutaSP(entidad, TipoSP.Delete)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()

            EjecutaSP(entidad, TipoSP.Update)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Valor goes through ToString, so a null Valor throws before the query. Like GetAll, this read
    ''' does not open the connection itself.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        Dim db As New Brivitia.Dominios.SqlServer.Gestiones(da)
        Dim ds As New DataSet

        Return db.Buscar(entidad.Columna, entidad.Valor.ToString())
    End Function

    Public Overrides Function GetAll() As DataTable

        Dim db As New Brivitia.Dominios.SqlServer.Gestiones(da)
        Return db.Gestiones_GA

    End Function

    ''' <summary>
    ''' Overload that passes an IdDato to the data layer. The parameterless GetAll, and GetTodos
    ''' through it, do not use this filter.
    ''' </summary>
    Public Overloads Function GetAll(ByVal idDato As Long) As DataTable

        Dim db As New Brivitia.Dominios.SqlServer.Gestiones(da)
        Return db.Gestiones_GA(idDato)

    End Function

    ''' <summary>
    ''' The cast requires a Gestion, or InvalidCastException is thrown. Insert and update read
    ''' o.Dato.IdDato and o.TipoNotificacion.IdTipoNotificacion, so both objects must be set for
    ''' those two cases. Delete needs only IdGestion.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
        Try
            Dim o As Brivitia.Dominios.Entidades.Gestion
            o = CType(entidad, Brivitia.Dominios.Entidades.Gestion)

            Dim db As New Brivitia.Dominios.SqlServer.Gestiones(da)

            Select Case tipo
                Case TipoSP.Insert
                    ' The new id is fetched inside the transaction opened by Insertar and written
                    ' back onto the entity, so after Insertar returns the caller's Gestion carries
                    ' the id that was stored.
                    o.IdGestion = db.GetProximoId()
                    db.Gestiones_I(o.IdGestion, o.Dato.IdDato, o.FechaRealizado, o.Usuario, o.DescripcionGestion, o.FechaUltimaModificacion, o.TipoNotificacion.IdTipoNotificacion, o.IdCarta, o.ImporteReclamado)

                Case TipoSP.Update
                    ' Usuario is cleared on the passed entity itself, so the caller's object keeps
                    ' an empty Usuario after the update. The update call sends neither IdCarta nor
                    ' ImporteReclamado; only insert passes those two.
                    o.Usuario = ""
                    db.Gestiones_U(o.IdGestion, o.Dato.IdDato, o.FechaRealizado, o.Usuario, o.DescripcionGestion, o.FechaUltimaModificacion, o.TipoNotificacion.IdTipoNotificacion)

                Case TipoSP.Delete
                    db.Gestiones_D(o.IdGestion)


            End Select
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' IdGestion, IdDato, FechaRealizado, Usuario and DescripcionGestion are read without a null
    ''' test, and the three parsed ones throw when null. FechaUltimaModificacion and
    ''' IdTipoNotificacion are optional: when null, their properties keep whatever the new Gestion
    ''' already held.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Brivitia.Dominios.Entidades.Gestion, ByVal dr As DataRow)
        With o
            .IdGestion = Int64.Parse(dr(Entidades.Gestion.Columnas.IdGestion.ToString).ToString)
            ' Loads the full linked Dato through another rules object sharing da, which adds one
            ' query per row mapped.
            .Dato = New Brivitia.Dominios.Reglas.Datos(da).GetUno(Long.Parse(dr(Entidades.Gestion.Columnas.IdDato.ToString).ToString))
            .FechaRealizado = DateTime.Parse(dr(Entidades.Gestion.Columnas.FechaRealizado.ToString).ToString)
            .Usuario = dr(Entidades.Gestion.Columnas.Usuario.ToString).ToString
            .DescripcionGestion = dr(Entidades.Gestion.Columnas.DescripcionGestion.ToString).ToString

            If Not String.IsNullOrEmpty(dr(Entidades.Gestion.Columnas.FechaUltimaModificacion.ToString).ToString) Then
                .FechaUltimaModificacion = Date.Parse(dr(Entidades.Gestion.Columnas.FechaUltimaModificacion.ToString).ToString)
            End If

            If Not String.IsNullOrEmpty(dr(Entidades.Gestion.Columnas.IdTipoNotificacion.ToString).ToString) Then
                ' Runs only when the row has a notification type, adding one more lookup through
                ' TiposNotificaciones over the same da.
                .TipoNotificacion = New Brivitia.Dominios.Reglas.TiposNotificaciones(da).GetUno(Integer.Parse(dr(Entidades.Gestion.Columnas.IdTipoNotificacion.ToString).ToString))
            End If

        End With
    End Sub

    ''' <summary>
    ''' Inserts without building a Gestion entity. The next id is fetched and the row is written
    ''' inside one transaction, which is committed or rolled back as a whole. The generated id stays
    ''' local and is not returned to the caller.
    ''' </summary>
    Public Sub Crear(ByVal idDato As Long, ByVal fechaRealizado As DateTime, ByVal usuario As String, ByVal descripcionGestion As String, ByVal fechaUltimaModificacion As DateTime, ByVal idTipoNotificacion As Integer, ByVal IdCarta As Integer, ByVal ImporteReclamado As Decimal)

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim db As New Brivitia.Dominios.SqlServer.Gestiones(da)
            Dim idGestion As Long
            idGestion = db.GetProximoId()
            db.Gestiones_I(idGestion, idDato, fechaRealizado, usuario, descripcionGestion, fechaUltimaModificacion, idTipoNotificacion, IdCarta, ImporteReclamado)

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Sub

    ''' <summary>
    ''' One Gestion per row of GetAll, each with its own nested lookups. An empty table gives an
    ''' empty list.
    ''' </summary>
    Public Function GetTodos() As List(Of Brivitia.Dominios.Entidades.Gestion)
        Dim dt As DataTable = GetAll()

        Dim lista As New List(Of Brivitia.Dominios.Entidades.Gestion)
        Dim o As Brivitia.Dominios.Entidades.Gestion

        For Each dr As DataRow In dt.Rows
            o = New Brivitia.Dominios.Entidades.Gestion
            CargarUno(o, dr)
            lista.Add(o)
        Next

        Return lista
    End Function

    Public Function GetUno(ByVal idGestion As Int64) As Brivitia.Dominios.Entidades.Gestion
        Dim db As New Brivitia.Dominios.SqlServer.Gestiones(da)
        Dim dt As DataTable = db.Gestiones_G1(idGestion)
        Dim o As New Brivitia.Dominios.Entidades.Gestion

        ' Maps only the first row. An empty result throws with a fixed message rather than
        ' returning an empty Gestion.
        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe la Gestion.")

        End If

        Return o
    End Function

    ''' <summary>
    ''' Unlike GetAll and Buscar, this read opens the connection itself. Finally closes it after the
    ''' return value is computed, even on success, and the Catch only rethrows.
    ''' </summary>
    Public Function GetDeUnDato(ByVal idDato As Long) As DataTable

        Try
            da.OpenConection()
            Dim db As New Brivitia.Dominios.SqlServer.Gestiones(da)

            Return db.Gestiones_GDeUnDato(idDato)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try

    End Function

End Class

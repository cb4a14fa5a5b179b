' Business rules for alerts, built on a shared DataAccess that is handed to each
' Dominios.SqlServer.Alertas it creates. Every write method opens the connection, begins a
' transaction, calls the stored-procedure layer and commits. On failure it rolls back and
' rethrows, and it always closes the connection in Finally. Insertar, Actualizar and Borrar route
' through EjecutaSP, which picks the procedure by TipoSP. GetTodos and GetUno turn rows into
' Alerta objects through CargarUno, which loads related records through other rule classes that
' share the same DataAccess.
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.Datos

Public Class Alertas
    Inherits Base

    Sub New()
        MyBase.New()
        NombreEntidad = "Alertas"
        da = New DataAccess
    End Sub

    ''' <summary>
    ''' Lets another rule class pass in its own DataAccess, so both classes work on the same
    ''' connection object instead of a new one.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        MyBase.New()
        NombreEntidad = "Alertas"
        da = accesoDatos
    End Sub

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
    ''' Inserts from loose values rather than an Alerta entity. The next id is read inside the same
    ''' open transaction and passed straight to Alertas_I.
    ''' </summary>
    Public Sub Crear(ByVal fechaAlerta As Date, ByVal motivoAlerta As String, ByVal desactivar As Boolean, ByVal idDato As Long, ByVal prioridadAlta As Boolean, ByVal idTipoNotificacion As Integer)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim sa As New Dominios.SqlServer.Alertas(da)

            Dim idAlerta As Long = sa.GetProximoId

            sa.Alertas_I(idAlerta, fechaAlerta, motivoAlerta, desactivar, idDato, prioridadAlta, idTipoNotificacion)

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

            EjecutaSP(entidad, TipoSP.Borrar)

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
    ''' Matches the value anywhere in the chosen column of the NombreEntidad table. A "]" in the
    ''' column name is doubled so it stays inside the brackets, and quotes in the value are doubled
    ''' so they stay inside the literal. For example, Columna "MotivoAlerta" with Valor "O'Brien"
    ''' gives roughly SELECT * FROM Alertas WHERE [MotivoAlerta] LIKE '%O''Brien%'.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Dim sb As New System.Text.StringBuilder("")

        With sb
            .Append(" SELECT ")
            .Append(" * ")
            .Append("FROM  ")
            .Append(NombreEntidad)
            .Append("  WHERE ")
            .Append("[")
            .Append(entidad.Columna.Replace("]", "]]"))
            .Append("]")
            .Append(" LIKE '%")
            .Append(entidad.Valor.ToString.Replace("'", "''"))
            .Append("%'")
        End With

        Return da.GetDataTable(sb.ToString)
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
        Return (New Dominios.SqlServer.Alertas(da)).Alertas_GA()
    End Function

    ''' <summary>
    ''' Returns one Dato's alerts. The optional flag defaults to True and is passed unchanged to
    ''' Alertas_GA.
    ''' </summary>
    Public Overloads Function GetAll(ByVal idDato As Long, Optional ocultarFuturasPromesasDePago As Boolean = True) As System.Data.DataTable
        Return (New Dominios.SqlServer.Alertas(da)).Alertas_GA(idDato, ocultarFuturasPromesasDePago)
    End Function

    ''' <summary>
    ''' Casts to Alerta, so any other Entidad subtype throws InvalidCastException. Insert and update
    ''' read o.Dato.IdDato and o.TipoNotificacion.IdTipoNotificacion, so both references must be set
    ''' beforehand.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, tipo As TipoSP)
        Dim o As Dominios.Entidades.Alerta = DirectCast(entidad, Dominios.Entidades.Alerta)

        Dim sqlSP As New Dominios.SqlServer.Alertas(da)

        Select Case tipo
            Case TipoSP.Insertar
                ' The new id is written back to the entity, so after Insertar the caller's object
                ' carries the stored id.
                o.IdAlerta = sqlSP.GetProximoId
                sqlSP.Alertas_I(o.IdAlerta, o.FechaAlerta, o.MotivoAlerta, o.Desactivar, o.Dato.IdDato, o.PrioridadAlta, o.TipoNotificacion.IdTipoNotificacion)
            Case TipoSP.Actualizar
                sqlSP.Alertas_U(o.IdAlerta, o.FechaAlerta, o.MotivoAlerta, o.Desactivar, o.Dato.IdDato, o.PrioridadAlta, o.TipoNotificacion.IdTipoNotificacion)
            Case TipoSP.Borrar
                sqlSP.Alertas_D(o.IdAlerta)
        End Select
    End Sub

    ''' <summary>
    ''' Fills an Alerta from one row. Each property keeps its default when the column's text is
    ''' empty; a DBNull value also gives an empty string through ToString.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Dominios.Entidades.Alerta, ByVal dr As DataRow)
        With o
            .IdAlerta = Integer.Parse(dr(Dominios.Entidades.Alerta.Columnas.IdAlerta.ToString).ToString)
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.Alerta.Columnas.FechaAlerta.ToString).ToString) Then
                .FechaAlerta = DateTime.Parse(dr(Dominios.Entidades.Alerta.Columnas.FechaAlerta.ToString).ToString)
            End If
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.Alerta.Columnas.MotivoAlerta.ToString).ToString) Then
                .MotivoAlerta = dr(Dominios.Entidades.Alerta.Columnas.MotivoAlerta.ToString).ToString
            End If
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.Alerta.Columnas.Desactivar.ToString).ToString) Then
                ' Boolean.Parse accepts the "True"/"False" text that a Boolean cell produces
                ' through ToString.
                .Desactivar = Boolean.Parse(dr(Dominios.Entidades.Alerta.Columnas.Desactivar.ToString).ToString)
            End If
            ' Dato always ends up non-null. It is loaded through Reglas.Datos when an id is
            ' present, or otherwise set to an empty Dato, so later code can read o.Dato.IdDato.
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.Alerta.Columnas.IdDato.ToString).ToString) Then
                .Dato = (New Reglas.Datos(da)).GetUno(Long.Parse(dr(Dominios.Entidades.Alerta.Columnas.IdDato.ToString).ToString))
            Else
                .Dato = New Dominios.Entidades.Dato
            End If
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.Alerta.Columnas.PrioridadAlta.ToString).ToString) Then
                .PrioridadAlta = Boolean.Parse(dr(Dominios.Entidades.Alerta.Columnas.PrioridadAlta.ToString).ToString)
            End If
            ' Unlike Dato, TipoNotificacion is only assigned when its id is present; otherwise it
            ' keeps whatever the Alerta constructor gives it.
            If Not String.IsNullOrEmpty(dr(Dominios.Entidades.Alerta.Columnas.IdTipoNotificacion.ToString).ToString) Then
                .TipoNotificacion = (New TiposNotificaciones(da)).GetUno(Integer.Parse(dr(Dominios.Entidades.Alerta.Columnas.IdTipoNotificacion.ToString).ToString))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Builds one Alerta per row of GetAll. Each row that carries a Dato or notification-type id
    ''' triggers a further lookup for it.
    ''' </summary>
    Public Function GetTodos() As System.Collections.Generic.List(Of Dominios.Entidades.Alerta)
        Dim dt As DataTable = GetAll()
        Dim o As Dominios.Entidades.Alerta
        Dim lista As New System.Collections.Generic.List(Of Dominios.Entidades.Alerta)

        For Each dr As DataRow In dt.Rows
            o = New Dominios.Entidades.Alerta
            CargarUno(o, dr)

            lista.Add(o)
        Next

        Return lista
    End Function

    ''' <summary>
    ''' Only the first row is used if several come back. No rows raises an exception rather than
    ''' returning an empty Alerta.
    ''' </summary>
    Public Function GetUno(ByVal idAlerta As Long) As Dominios.Entidades.Alerta
        Dim dt As DataTable = (New Dominios.SqlServer.Alertas(da)).Alertas_G1(idAlerta)
        Dim o As New Dominios.Entidades.Alerta

        If dt.Rows.Count > 0 Then
            Me.CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe el Alerta.")
        End If

        Return o
    End Function

    ''' <summary>
    ''' A read-only query, so it opens the connection without a transaction. The Finally block
    ''' closes the connection after the DataTable has been produced.
    ''' </summary>
    Public Function GetTodasLasActivasALaFecha(ByVal idTipoVehiculo As Int32, ByVal fechaDesde As DateTime, ByVal fechaHasta As DateTime, ByVal idLocalidad As Int32, ByVal idTipoNotificacion As Int32, ByVal TelefonoTenedor As String, ByVal Prioridad As String) As System.Data.DataTable
        Try
            da.OpenConection()
            Return (New Dominios.SqlServer.Alertas(da)).Alertas_GActivas(idTipoVehiculo, fechaDesde, fechaHasta, idLocalidad, idTipoNotificacion, TelefonoTenedor, Prioridad)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Same open, query and close pattern as GetTodasLasActivasALaFecha, here through
    ''' Alertas_GDeUnDato for a single Dato.
    ''' </summary>
    Public Function GetDeUnDato(ByVal idDato As Long) As System.Data.DataTable
        Try
            da.OpenConection()
            Return (New Dominios.SqlServer.Alertas(da)).Alertas_GDeUnDato(idDato)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

End Class

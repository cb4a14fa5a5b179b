' Manages Retiro records through SqlServer.Retiros over the DataAccess in da. The public write
' methods wrap EjecutaSP in a connection-and-transaction block. Loading a Retiro costs more than
' reading its row. CargarUno resolves the Embarcacion through Embarcaciones and the client through
' Clientes. Both are built on the same da, so they reuse the connection the caller opened. GetUno
' and GetTodos open that connection, while _GetUno and CargarUno require it to be open already.
Imports Brivitia.Datos
Imports Brivitia.Reglas
Imports Brivitia.CysaBex.Entidades
Public Class Retiros
    Inherits Base

    Public Sub New()
        MyBase.NombreEntidad = "Retiros"
        da = New DataAccess()
    End Sub
    ''' <summary>
    ''' Shares the caller's DataAccess, so work started by another rule class stays on its
    ''' connection and transaction.
    ''' </summary>
    Friend Sub New(accesoDatos As DataAccess)
        MyBase.NombreEntidad = "Retiros"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' The steps run in this order: open, begin transaction, EjecutaSP, commit. Any failure,
    ''' including the Entidad failing to convert to Retiro, rolls back and rethrows. Finally always
    ''' closes the connection.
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

    Public Overrides Function Buscar(entidad As Brivitia.Entidades.Buscar) As DataTable
        Return New Brivitia.CysaBex.SqlServer.Retiros(da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    ''' <summary>
    ''' Does not open the connection. GetTodos opens it first.
    ''' </summary>
    Public Overrides Function GetAll() As DataTable
        Return New Brivitia.CysaBex.SqlServer.Retiros(da).Retiros_GA()
    End Function

    Friend Sub EjecutaSP(en As Entidades.Retiro, tipo As TipoSP)
        Dim _Retiros As New SqlServer.Retiros(da)
    End Sub

    ''' <summary>
    ''' Each row triggers two more reads on the shared da. One loads a full Embarcacion through
    ''' Embarcaciones._GetUno. The other reads a client only to copy back its IdCliente. Listing 10
    ''' retiros therefore issues 20 extra reads. A failing lookup, an unparsable id, or a Fecha that
    ''' DateTime.Parse cannot read in the current culture aborts the whole load.
    ''' </summary>
    Private Sub CargarUno(o As Retiro, dr As DataRow)
        With o
            o.IdRetiro = Long.Parse(dr(Retiro.Columnas.idRetiro.ToString()).ToString())
            .Embarcacion = New Embarcaciones(da)._GetUno(Long.Parse(dr(Retiro.Columnas.idEmbarcacion.ToString()).ToString()), False)
            .IdCliente = New Clientes(da)._GetUno(Long.Parse(dr(Retiro.Columnas.idCliente.ToString()).ToString())).IdCliente
            .Fecha = DateTime.Parse(dr(Retiro.Columnas.Fecha.ToString()).ToString())
            .IdUsuario = dr(Retiro.Columnas.idUsuario.ToString()).ToString()
        End With
    End Sub

    ''' <summary>
    ''' The connection opened here stays open for every nested lookup in CargarUno and is closed
    ''' once, in Finally.
    ''' </summary>
    Public Function GetTodos() As List(Of Retiro)
        Try
            da.OpenConection()
            Dim laLista As DataTable = GetAll()
            Dim res As New List(Of Retiro)()
            For Each dr As DataRow In laLista.Rows
                Dim o As New Retiro()
                CargarUno(o, dr)
                res.Add(o)
            Next
            Return res
        Catch le_ex As Exception
            Throw le_ex
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetUno(idRetiro As Int64) As Entidades.Retiro
        Try
            da.OpenConection()
            Return _GetUno(idRetiro)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' Requires an open connection. It throws when no row matches the id, so it never returns a
    ''' blank Retiro.
    ''' </summary>
    Friend Function _GetUno(idRetiro As Int64) As Entidades.Retiro
        Dim dt As DataTable = New SqlServer.Retiros(da).Retiros_G1(idRetiro)
        Dim o As New Entidades.Retiro()
        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe el Retiro.")
        End If
        Return o
    End Function

    ''' <summary>
    ''' idTipoRetiro and idMotivoRetiro are forwarded unchanged with the other filters, so how they
    ''' narrow the result is decided by the data layer.
    ''' </summary>
    Public Function GetPorRangoFechas(Desde As DateTime, Hasta As DateTime, codigoCliente As Int64, codigoEmbarcacion As Int64, idTipoRetiro As String, idMotivoRetiro As Integer) As DataTable
        Try
            da.OpenConection()
            Return New SqlServer.Retiros(da).GetPorRangoFechas(Desde, Hasta, codigoCliente, codigoEmbarcacion, idTipoRetiro, idMotivoRetiro)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function


End Class

' Maps TipoNotificacion entities to the SqlServer TiposNotificaciones data calls and back. Writes
' go through the EjecutaSP dispatcher inside an open connection and transaction on the DataAccess
' held in da. Reads build a fresh SqlServer.TiposNotificaciones over the same da and turn each
' returned row into an entity with CargarUno. GetTodos, GetTodosxTipo, GetUno and getDictionary
' differ in which query they run and how they package the rows.
Imports Brivitia.Datos
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.SqlServer

#Region "TiposNotificaciones"
Public Class TiposNotificaciones
    Inherits Base

    Public Sub New()
        NombreEntidad = "TiposNotificaciones"
        da = New DataAccess
    End Sub

    ''' <summary>
    ''' Runs the public constructor first so NombreEntidad is set, then replaces the DataAccess it
    ''' created with the given one, so every call goes through it.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As DataAccess)
        Me.New()

        da = accesoDatos
    End Sub

    ''' <summary>
    ''' Opens, begins, runs and commits in that order; on any failure it rolls back and rethrows,
    ''' and the connection is closed either way.
    ''' </summary>
    Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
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

    ''' <summary>
    ''' Same transaction pattern as Insertar, running the delete command.
    ''' </summary>
    Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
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
    ''' Same transaction pattern as Insertar, running the update command.
    ''' </summary>
    Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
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
    ''' Passes the column name and the value's string form straight to the data layer.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Dim Datos As New Brivitia.Dominios.SqlServer.TiposNotificaciones(da)
        Dim ds As New DataSet

        Return Datos.Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
        Return (New Brivitia.Dominios.SqlServer.TiposNotificaciones(da)).TiposNotificaciones_GA()
    End Function

    Public Function GetxTipo(ByVal Tipo As String) As System.Data.DataTable
        Return (New Brivitia.Dominios.SqlServer.TiposNotificaciones(da)).TiposNotificaciones_GxTipo(Tipo)
    End Function

    ''' <summary>
    ''' The cast throws InvalidCastException for any entity that is not a TipoNotificacion, and
    ''' TipoSP values other than the three listed do nothing. The local da wraps the field Me.da,
    ''' which it hides inside this method.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim o As TipoNotificacion = CType(entidad, TipoNotificacion)
        Dim da As New Brivitia.Dominios.SqlServer.TiposNotificaciones(Me.da)

        Select Case tipo
            Case TipoSP.Insert
                da.TiposNotificaciones_I(o.IdTipoNotificacion, o.NombreTipoNotificacion, o.Tipo)
            Case TipoSP.Update
                da.TiposNotificaciones_U(o.IdTipoNotificacion, o.NombreTipoNotificacion, o.Tipo)
            Case TipoSP.Borrar
                da.TiposNotificaciones_D(o.IdTipoNotificacion)
        End Select
    End Sub

    Private Sub CargarUno(ByVal o As TipoNotificacion, ByVal dr As DataRow)
        With o
            ' Integer.Parse throws if the id column is empty or not numeric.
            .IdTipoNotificacion = Integer.Parse(dr(TipoNotificacion.Columnas.IdTipoNotificacion.ToString).ToString)

            ' A DBNull column becomes an empty string through ToString, so the name keeps its
            ' default when the column is null or empty.
            If Not String.IsNullOrEmpty(dr(TipoNotificacion.Columnas.NombreTipoNotificacion.ToString).ToString) Then
                .NombreTipoNotificacion = dr(TipoNotificacion.Columnas.NombreTipoNotificacion.ToString).ToString
            End If

            ' Tipo is always assigned, as an empty string when the column is null.
            .Tipo = dr(TipoNotificacion.Columnas.Tipo.ToString).ToString
        End With
    End Sub

    Public Function GetTodos() As List(Of TipoNotificacion)
        Dim dt As DataTable = GetAll()
        Dim obj As TipoNotificacion
        Dim objs As New List(Of TipoNotificacion)

        For Each dr As DataRow In dt.Rows
            obj = New TipoNotificacion
            CargarUno(obj, dr)
            objs.Add(obj)
        Next

        Return objs
    End Function

    Public Function GetTodosxTipo(ByVal Tipo As String) As List(Of TipoNotificacion)
        Dim dt As DataTable = GetxTipo(Tipo)
        Dim obj As TipoNotificacion
        Dim objs As New List(Of TipoNotificacion)

        For Each dr As DataRow In dt.Rows
            obj = New TipoNotificacion
            CargarUno(obj, dr)
            objs.Add(obj)
        Next

        Return objs
    End Function

    Public Function GetUno(ByVal idTipoNotificacion As Integer) As TipoNotificacion
        Dim Tipo As DataTable = (New Brivitia.Dominios.SqlServer.TiposNotificaciones(da)).TiposNotificaciones_G1(idTipoNotificacion)
        Dim obj As New TipoNotificacion

        ' Only the first row is read; no row at all raises an Exception instead of returning
        ' Nothing.
        If Tipo.Rows.Count > 0 Then
            CargarUno(obj, Tipo.Rows(0))
        Else
            Throw New Exception("No existe el Tipo de Notificación.")
        End If

        Return obj
    End Function

    ''' <summary>
    ''' Returns Nothing, not an empty dictionary, when there are no rows; Dictionary.Add throws
    ''' ArgumentException if two rows share an id.
    ''' </summary>
    Public Function getDictionary() As Dictionary(Of Integer, String)
        Dim dt As DataTable = GetAll()
        Dim dic As Dictionary(Of Integer, String) = Nothing
        Dim obj As TipoNotificacion

        If dt.Rows.Count > 0 Then
            dic = New Dictionary(Of Integer, String)

            For Each dr As DataRow In dt.Rows
                obj = New TipoNotificacion
                CargarUno(obj, dr)
                dic.Add(obj.IdTipoNotificacion, obj.NombreTipoNotificacion)
            Next
        End If

        Return dic
    End Function
End Class
#End Region

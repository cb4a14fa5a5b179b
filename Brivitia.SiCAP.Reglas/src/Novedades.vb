' Business rules for novedad records. The CRUD overrides send inserts, updates and deletes through
' one private routine that runs a single SqlServer.Novedades stored procedure inside a
' transaction, while reads go straight to that data class. Rows that come back as DataTables
' become Novedad objects through one loader. That loader also resolves the related area, porteria
' and state through their own rule classes, all using the shared da field. So a caller that hands
' in its own DataAccess has every one of these calls go through that single object.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.SqlServer

Public Class Novedades
    Inherits Base

    Public Sub New()
        NombreEntidad = "Novedades"
        da = New Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Me.New() first builds its own DataAccess, and the supplied one then replaces it; the entity
    ''' name set by the parameterless constructor is kept.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

#Region "CRUD"

    Public Overrides Sub Insertar(ByVal entidad As Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Entidad)
        EjecutaSP(entidad, TipoSP._U)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Entidad)
        EjecutaSP(entidad, TipoSP._D)
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Buscar) As DataTable
        Return New SqlServer.Novedades(da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As DataTable
        Return New SqlServer.Novedades(da).Novedades_GA
    End Function
#End Region

    ''' <summary>
    ''' Opens the connection, starts a transaction, runs the one procedure chosen by tipo, then
    ''' commits. Any exception rolls back and is rethrown, and the connection is closed in every
    ''' case. An entity that is not a Novedad fails the DirectCast before anything is opened.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Entidad, ByVal tipo As Reglas.Base.TipoSP)
        Dim novedad As Novedad = DirectCast(entidad, Novedad)

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim sp As New SqlServer.Novedades(da)
            Select Case tipo
                Case Base.TipoSP._I
                    sp.Novedades_I(novedad.IdNovedad, novedad.FechaNovedad, novedad.AreaComun.IdAreaComun, novedad.Porteria.IdPorteria, novedad.Observacion, novedad.FechaAlta, novedad.Usuario, novedad.NovedadEstado.IdEstadoNovedad, novedad.FechaEstado, novedad.UsuarioAsignado, novedad.Comentario)
                Case Base.TipoSP._U
                    ' Update sends no FechaNovedad, FechaAlta or Usuario. As with insert,
                    ' AreaComun, Porteria and NovedadEstado must be set, or reading their ids
                    ' throws inside the transaction and it is rolled back.
                    sp.Novedades_U(novedad.IdNovedad, novedad.AreaComun.IdAreaComun, novedad.Porteria.IdPorteria, novedad.Observacion, novedad.NovedadEstado.IdEstadoNovedad, novedad.FechaEstado, novedad.UsuarioAsignado, novedad.Comentario)
                Case Base.TipoSP._D
                    sp.Novedades_D(novedad.IdNovedad)
            End Select
            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try

    End Sub

    ''' <summary>
    ''' Fills a Novedad from one row, and each related object costs a further lookup through its own
    ''' rule class. The three date columns go through Date.Parse with no empty check, so a null
    ''' there, which is an empty string after ToString, throws FormatException.
    ''' </summary>
    Private Overloads Sub CargarUna(ByVal o As Novedad, ByVal dr As DataRow)
        With o
            .IdNovedad = Integer.Parse(dr(Novedad.Columnas.IdNovedad.ToString).ToString)
            .FechaNovedad = Date.Parse(dr(Novedad.Columnas.FechaNovedad.ToString).ToString)
            .AreaComun = New AreasComunes(da).GetUno(dr(Novedad.Columnas.IdAreaComun.ToString).ToString)
            .Porteria = New Reglas.Porterias(da).GetUna(dr(Novedad.Columnas.IdPorteria.ToString).ToString)
            .Observacion = dr(Novedad.Columnas.Observacion.ToString).ToString
            .FechaAlta = Date.Parse(dr(Novedad.Columnas.FechaAlta.ToString).ToString)
            .Usuario = dr(Novedad.Columnas.Usuario.ToString).ToString
            .NovedadEstado = New Reglas.NovedadesEstados(da).GetUno(dr(Novedad.Columnas.IdEstadoNovedad.ToString).ToString)
            .UsuarioAsignado = dr(Novedad.Columnas.UsuarioAsignado.ToString).ToString
            .FechaEstado = Date.Parse(dr(Novedad.Columnas.FechaEstado.ToString).ToString)
            .Comentario = dr(Novedad.Columnas.Comentario.ToString).ToString
        End With
    End Sub

    Public Function GetTodos() As List(Of Novedad)
        Dim dt As DataTable = GetAll()
        Dim o As Novedad
        Dim lista As New List(Of Novedad)

        For Each dr As DataRow In dt.Rows
            o = New Novedad
            CargarUna(o, dr)
            lista.Add(o)
        Next

        Return lista
    End Function

    ''' <summary>
    ''' Only the first row is loaded; when there is no row, an Exception with a fixed message is
    ''' raised instead of returning Nothing.
    ''' </summary>
    Public Function GetUna(ByVal IdNovedad As Integer) As Novedad
        Dim dt As DataTable = New SqlServer.Novedades(da).Novedades_G1(IdNovedad)
        Dim o As New Novedad

        If dt.Rows.Count > 0 Then
            CargarUna(o, dt.Rows(0))
        Else
            Throw New Exception("No existe la Novedad.")
        End If

        Return o
    End Function
    Public Function Get1(ByVal IdNovedad As Integer) As DataTable
        Return New SqlServer.Novedades(da).Novedades_G1(IdNovedad)
    End Function

    ''' <summary>
    ''' Returns the first row's maximo value, or 0 when there is no row or the value is null. A
    ''' DBNull becomes an empty string and is skipped, while a stored 17 parses to 17.
    ''' </summary>
    Public Function GetIdMaximo() As Integer
        Dim dt As DataTable = New SqlServer.Novedades(da).Novedades_GetIdMaximo()
        Dim id_maximo As Integer = 0
        If dt.Rows.Count > 0 Then
            If Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
                id_maximo = Integer.Parse(dt.Rows(0)("maximo").ToString)
            End If
        End If
        Return id_maximo
    End Function

    Private Sub SelectFiltrado(ByRef stb As Text.StringBuilder)
        With stb
            .Length = 0
            .AppendLine("SELECT N.IdNovedad")
            .AppendLine("      ,N.FechaNovedad")
            .AppendLine("      ,N.IdAreaComun")
            .AppendLine("      ,AC.NombreAreaComun")
            .AppendLine("      ,N.Observacion")
            .AppendLine("      ,N.IdPorteria")
            .AppendLine("      ,P.NombrePorteria")
            .AppendLine("      ,N.FechaAlta")
            .AppendLine("      ,N.Usuario")
            .AppendLine(" FROM Novedades N")
            .AppendLine(" LEFT JOIN AreasComunes AC ON AC.IdAreaComun = N.IdAreaComun ")
            .AppendLine(" LEFT JOIN Porterias P ON P.IdPorteria = N.IdPorteria ")

        End With
    End Sub
End Class

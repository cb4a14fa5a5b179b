' Manages NovedadEstado records, each a text key IdEstadoNovedad with a name, a Posicion number
' and a SolicitaUsuario flag, through SqlServer.NovedadesEstados on the shared DataAccess.
' Insertar, Actualizar and Borrar go through EjecutaSP. EjecutaSP wraps one call in a transaction
' that commits, or rolls back and rethrows, and it always closes the connection. GetUno and
' GetTodos turn rows into entities with CargarUno, while Get1, GetPorNombre, Buscar and GetAll
' return raw tables.
Option Explicit On
Option Strict On
Imports Brivitia.Datos
Imports Brivitia.SiCAP.Entidades

Public Class NovedadesEstados
    Inherits Base

    Public Sub New()
        MyBase.NombreEntidad = "NovedadesEstados"
        da = New DataAccess
    End Sub
    ''' <summary>
    ''' The DataAccess passed in overrides the one created by Me.New(), which still sets
    ''' NombreEntidad first.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

    Public Overrides Sub Insertar(ByVal entidad As SiCAP.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._U)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._D)
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Entidades.Buscar) As System.Data.DataTable
        Dim da As New Brivitia.SiCAP.SqlServer.NovedadesEstados(Me.da)
        Return da.Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
        Dim da As New Brivitia.SiCAP.SqlServer.NovedadesEstados(Me.da)
        Return da.NovedadesEstados_GA()
    End Function

    ''' <summary>
    ''' An entity that is not a NovedadEstado fails the cast before the connection opens. Insert and
    ''' update send all four fields, while delete sends only IdEstadoNovedad.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As SiCAP.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim ent As NovedadEstado = CType(entidad, NovedadEstado)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sql As New Brivitia.SiCAP.SqlServer.NovedadesEstados(Me.da)
            Select Case tipo
                Case TipoSP._I
                    sql.NovedadesEstados_I(ent.IdEstadoNovedad, ent.NombreEstadoNovedad, ent.Posicion, ent.SolicitaUsuario)
                Case TipoSP._U
                    sql.NovedadesEstados_U(ent.IdEstadoNovedad, ent.NombreEstadoNovedad, ent.Posicion, ent.SolicitaUsuario)
                Case TipoSP._D
                    sql.NovedadesEstados_D(ent.IdEstadoNovedad)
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
    ''' IdEstadoNovedad is copied as text with no parse. Posicion and SolicitaUsuario must hold text
    ''' that Int32.Parse and Boolean.Parse accept, or loading throws.
    ''' </summary>
    Private Sub CargarUno(ByVal o As NovedadEstado, ByVal dr As DataRow)
        With o
            .IdEstadoNovedad = dr(NovedadEstado.Columnas.IdEstadoNovedad.ToString).ToString
            .NombreEstadoNovedad = dr(NovedadEstado.Columnas.NombreEstadoNovedad.ToString).ToString
            .Posicion = Int32.Parse(dr(NovedadEstado.Columnas.Posicion.ToString).ToString)
            .SolicitaUsuario = Boolean.Parse(dr(NovedadEstado.Columnas.SolicitaUsuario.ToString).ToString)
        End With
    End Sub

    ''' <summary>
    ''' Returns an empty list, not Nothing, when GetAll has no rows.
    ''' </summary>
    Public Function GetTodos() As List(Of NovedadEstado)
        Dim dt As DataTable = GetAll()
        Dim o As NovedadEstado
        Dim lista As New List(Of NovedadEstado)
        For Each dr As DataRow In dt.Rows
            o = New NovedadEstado()
            CargarUno(o, dr)
            lista.Add(o)
        Next
        Return lista
    End Function

    ''' <summary>
    ''' Throws when no row matches, unlike Get1, which returns the table even when it is empty. Only
    ''' the first row is used.
    ''' </summary>
    Public Function GetUno(ByVal IdEstadoNovedad As String) As NovedadEstado
        Dim da As SqlServer.NovedadesEstados = New SqlServer.NovedadesEstados(Me.da)
        Dim dt As DataTable = da.NovedadesEstados_G1(IdEstadoNovedad)
        Dim o As New NovedadEstado
        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe el Estado de Novedad.")
        End If
        Return o
    End Function

    ''' <summary>
    ''' The name is passed as given, and the data layer decides how it is matched.
    ''' </summary>
    Public Function GetPorNombre(ByVal nombreNovedadEstado As String) As DataTable
        Dim da As SqlServer.NovedadesEstados = New SqlServer.NovedadesEstados(Me.da)
        Return da.GetPorNombre(nombreNovedadEstado)
    End Function

    Public Function Get1(ByVal idNovedadEstado As String) As DataTable
        Dim da As SqlServer.NovedadesEstados = New SqlServer.NovedadesEstados(Me.da)
        Return da.NovedadesEstados_G1(idNovedadEstado)
    End Function
End Class

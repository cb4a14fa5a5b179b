' Business rules for sectors. CRUD overrides send writes through a private routine that runs one
' SqlServer.Sectores procedure inside a transaction. Reads return that data class's DataTables, or
' Sector objects built by a small loader.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.SqlServer

Public Class Sectores
    Inherits Base

    Public Sub New()
        NombreEntidad = "Sectores"
        da = New Datos.DataAccess
    End Sub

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
        Return New SqlServer.Sectores(da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As DataTable
        Return New SqlServer.Sectores(da).Sectores_GA
    End Function
#End Region

    ''' <summary>
    ''' A non-Sector entity fails the DirectCast before the connection opens. Otherwise one
    ''' procedure runs in a transaction that either commits or rolls back and rethrows, and the
    ''' connection is closed either way. Insert and update send the same two values.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Entidad, ByVal tipo As Reglas.Base.TipoSP)
        Dim sector As Sector = DirectCast(entidad, Sector)

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim sp As New SqlServer.Sectores(da)
            Select Case tipo
                Case Base.TipoSP._I
                    sp.Sectores_I(sector.IdSector, sector.NombreSector)
                Case Base.TipoSP._U
                    sp.Sectores_U(sector.IdSector, sector.NombreSector)
                Case Base.TipoSP._D
                    sp.Sectores_D(sector.IdSector)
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
    ''' Copies both columns as strings with no parsing, so null values load as empty strings.
    ''' </summary>
    Private Overloads Sub CargarUno(ByVal o As Sector, ByVal dr As DataRow)
        With o
            .IdSector = dr(Sector.Columnas.IdSector.ToString).ToString
            .NombreSector = dr(Sector.Columnas.NombreSector.ToString).ToString
        End With
    End Sub

    Public Function GetTodos() As List(Of Sector)
        Dim dt As DataTable = GetAll()
        Dim o As Sector
        Dim lista As New List(Of Sector)

        For Each dr As DataRow In dt.Rows
            o = New Sector
            CargarUno(o, dr)
            lista.Add(o)
        Next

        Return lista
    End Function

    ''' <summary>
    ''' The key here is a string, unlike the integer key in Novedades. Only the first matching row
    ''' is used, and a missing sector raises an Exception.
    ''' </summary>
    Public Function GetUno(ByVal IdSector As String) As Sector
        Dim dt As DataTable = New SqlServer.Sectores(da).Sectores_G1(IdSector)
        Dim o As New Sector

        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe el Sector.")
        End If

        Return o
    End Function
    Public Function Get1(ByVal idSector As String) As DataTable
        Return New SqlServer.Sectores(da).Sectores_G1(idSector)
    End Function

    ''' <summary>
    ''' Returns the raw DataTable from the data class's name lookup without building Sector objects.
    ''' </summary>
    Public Function GetPorNombre(ByVal nombreSector As String) As DataTable
        Return New SqlServer.Sectores(da).GetPorNombre(nombreSector)
    End Function


    Private Sub SelectFiltrado(ByRef stb As Text.StringBuilder)
        With stb
            .Append("SELECT  ")
            .Append("S.IdSector, ")
            .Append("S.NombreSector, ")

        End With

    End Sub
End Class

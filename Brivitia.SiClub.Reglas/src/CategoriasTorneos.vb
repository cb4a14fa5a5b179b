' Maps tournament category records between the SqlServer.CategoriasTorneos data layer and
' CategoriaTorneo entities. Each write gets its own connection and transaction. The public entry
' points open the shared DataAccess `da`, call EjecutaSP or a data-layer query, then commit or
' roll back, and close `da` in Finally. Buscar, GetAll and the underscore methods never open or
' close `da`, so they must run inside a caller that already opened it, as GetTodos and GetUno do.
' CargarUno turns each returned DataRow into an entity.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.SqlServer

Public Class CategoriasTorneos
    Inherits Brivitia.Reglas.Base

#Region "Contructores"
    Public Sub New()
        MyBase.NombreEntidad = "CategoriasTorneos"
        MyBase.da = new Datos.DataAccess()
    End Sub

    ''' <summary>
    ''' Takes a DataAccess from another class in the same assembly, so the underscore methods run on
    ''' that caller's open connection and transaction instead of a new one.
    ''' </summary>
    Friend Sub New(accesoDatos As Datos.DataAccess)
        MyBase.NombreEntidad = "CategoriasTorneos"
        MyBase.da = accesoDatos
    End Sub
#End Region

#Region "Metodos Generador"

    ''' <summary>
    ''' Insertar, Borrar and Actualizar keep the same order: open, begin transaction, run one stored
    ''' procedure through EjecutaSP, then commit. Any exception rolls back and is rethrown, and
    ''' Finally closes the connection on both paths.
    ''' </summary>
    Public Overrides Sub Insertar(entidad As Brivitia.Entidades.Entidad)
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

    Public Overrides Sub Borrar(entidad As Brivitia.Entidades.Entidad)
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

    Public Overrides Sub Actualizar(entidad As Brivitia.Entidades.Entidad)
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

    Public Overrides Function Buscar(entidad As Brivitia.Entidades.Buscar) As DataTable
        ' Runs on `da` as the caller left it, and the search value is passed to the data layer as
        ' text.
        Return New SqlServer.CategoriasTorneos(da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As DataTable
        Return New SqlServer.CategoriasTorneos(da).CategoriasTorneos_GA
    End Function

    ''' <summary>
    ''' Casts to CategoriaTorneo, so any other Entidad type throws InvalidCastException. Insert and
    ''' Update send the Id and the name, while Delete sends only the Id.
    ''' </summary>
    Private Sub EjecutaSP(entidad As Brivitia.Entidades.Entidad, tipo As Brivitia.Reglas.Base.TipoSP)
        Dim o As Entidades.CategoriaTorneo = DirectCast(entidad, Entidades.CategoriaTorneo)
        Dim sp As New SqlServer.CategoriasTorneos(da)
        Select Case tipo
            Case TipoSP.Insert
                sp.CategoriasTorneos_I(o.IdCategoriaTorneo, o.NombreCategoriaTorneo)
            Case TipoSP.Update
                sp.CategoriasTorneos_U(o.IdCategoriaTorneo, o.NombreCategoriaTorneo)
            Case TipoSP.Delete
                sp.CategoriasTorneos_D(o.IdCategoriaTorneo)

        End Select
    End Sub

    ''' <summary>
    ''' The Id is parsed from the column's text, so a null Id gives empty text and Integer.Parse
    ''' throws. The name is copied only when it is non-empty, so a row with Id 7 and a null name
    ''' yields IdCategoriaTorneo 7 and the entity's default name.
    ''' </summary>
    Private Sub CargarUno(o As Entidades.CategoriaTorneo, ByVal dr As DataRow)
        With o
            .IdCategoriaTorneo = Integer.Parse(dr(Entidades.CategoriaTorneo.Columnas.IdCategoriaTorneo.ToString).ToString)
            If Not String.IsNullOrEmpty(dr(Entidades.CategoriaTorneo.Columnas.NombreCategoriaTorneo.ToString).ToString) Then
                .NombreCategoriaTorneo = dr(Entidades.CategoriaTorneo.Columnas.NombreCategoriaTorneo.ToString).ToString
            End If
        End With
    End Sub

#End Region

#Region "Metodos Empresa"
    ''' <summary>
    ''' The transaction is opened here so that GetAll, which does not open `da` itself, runs on this
    ''' connection. Every row is mapped before the commit, so a parse failure on any row rolls back
    ''' and no partial list is returned.
    ''' </summary>
    Public Function GetTodos() As List(Of CategoriaTorneo)

        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim l As DataTable = GetAll()
            Dim c As CategoriaTorneo
            Dim lista As New List(Of CategoriaTorneo)

            For Each dr As DataRow In l.Rows
                c = New CategoriaTorneo
                CargarUno(c, dr)
                lista.Add(c)
            Next
            da.CommitTransaction()
            Return lista
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
       
    End Function


    Public Function GetUno(idCategoriaTorneo As Integer) As CategoriaTorneo
        Try
            da.OpenConection()
            ' No transaction is started, since _GetUno only reads.
            Return _GetUno(idCategoriaTorneo)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Expects `da` to be open already. Throws when no row matches the Id, so a caller never
    ''' receives an empty entity, and only the first row is mapped.
    ''' </summary>
    Friend Function _GetUno(idCategoriaTorneo As Integer) As CategoriaTorneo
        Dim sp As New SqlServer.CategoriasTorneos(da)
        Dim dt As DataTable = sp.CategoriasTorneos_G1(idCategoriaTorneo)
        Dim o As New Entidades.CategoriaTorneo
        If dt.Rows.Count > 0 Then
            Me.CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe la CategoriaTorneo.")
        End If
        Return o
    End Function

    ''' <summary>
    ''' Retorna el próximo Id disponible para insertar
    ''' </summary>
    Public Function GetProximoId() As Integer
        Dim r As Integer
        Try
            da.OpenConection()
            Dim CategoriasTorneosDB As New SqlServer.CategoriasTorneos(da)
            ' Adds one to the data layer's current maximum, so a maximum of 12 gives 13. The value
            ' is stored in r before Finally closes the connection and is returned afterwards.
            r = CategoriasTorneosDB.GetIdMaximo + 1
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
        Return r
    End Function


    Public Function GetPorTorneo(IdTorneo As Integer) As List(Of CategoriaTorneo)
        Try
            da.OpenConection()
            Return _GetPorTorneo(IdTorneo)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Expects `da` to be open. An empty result gives an empty list rather than an exception,
    ''' unlike _GetUno.
    ''' </summary>
    Friend Function _GetPorTorneo(IdTorneo As Integer) As List(Of CategoriaTorneo)
        Dim sp As New SqlServer.CategoriasTorneos(da)
        Dim dt As DataTable = sp.GetPorTorneo(IdTorneo)
        Dim c As CategoriaTorneo
        Dim lista As New List(Of CategoriaTorneo)

        For Each dr As DataRow In dt.Rows
            c = New CategoriaTorneo
            CargarUno(c, dr)
            lista.Add(c)
        Next

        Return lista
    End Function
    ''' <summary>
    ''' Returns the raw DataTable rather than entities, opening and closing `da` around the single
    ''' query.
    ''' </summary>
    Public Function GetPorNombre(nombreCategoria As String) As DataTable
        Try
            da.OpenConection()
            Return New SqlServer.CategoriasTorneos(da).GetPorNombre(nombreCategoria)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

#End Region

End Class

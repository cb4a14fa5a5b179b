' Business rules for golf fee records and their links to member categories. Each public write
' opens the shared data-access object, starts a transaction, runs EjecutaSP for the requested
' operation and commits, rolling back and rethrowing on any exception and closing the connection
' in every case. Reads turn gateway DataTable rows into TarifaGolf objects through CargarUno,
' which also loads each fee's member categories over the same data-access object. The Friend
' constructor and the underscore-prefixed Friend methods let other rules classes run these steps
' on a connection they already hold.
Imports Brivitia.Reglas
Imports Brivitia.SiClub.Entidades
Imports System.Data.SqlClient
Imports Brivitia.Entidades

Public Class TarifasGolf
    Inherits Base

#Region "Constructores"

    ''' <summary>
    ''' Creates its own DataAccess, so each public call here opens and closes a connection of its
    ''' own.
    ''' </summary>
    Public Sub New()
        Me.NombreEntidad = "TarifasGolf"
        da = New Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Reuses a caller's DataAccess, so the underscore-prefixed methods can run inside the caller's
    ''' open connection and transaction without opening their own.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.NombreEntidad = "TarifasGolf"
        da = accesoDatos
    End Sub

#End Region

#Region "Metodos Generador"

    ''' <summary>
    ''' The fee row and its category links are written in one transaction, so a failure on any link
    ''' insert also undoes the fee row.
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
            EjecutaSP(entidad, TipoSP.Update)
            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Return New SqlServer.TarifasGolf(da).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    ''' <summary>
    ''' Opens no connection itself; GetTodos opens one before calling it.
    ''' </summary>
    Public Overrides Function GetAll() As System.Data.DataTable
        Return New SqlServer.TarifasGolf(da).TarifasGolf_GA
    End Function

    ''' <summary>
    ''' Casts the generic entity to TarifaGolf, so any other entity type fails the cast and the
    ''' caller's transaction is rolled back. Both gateways are built on da and therefore share the
    ''' open transaction.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Base.TipoSP)
        Dim tarifa As TarifaGolf = DirectCast(entidad, TarifaGolf)
        Dim tarifaGolfDB As SqlServer.TarifasGolf = New SqlServer.TarifasGolf(da)
        Dim categoriasTarifaGolfDB As SqlServer.CategoriasSociosTarifasGolf = New SqlServer.CategoriasSociosTarifasGolf(da)

        Select Case tipo
            Case TipoSP.Insert
                ' The fee row is inserted before its links, one link row per category in the list;
                ' an empty list leaves the fee with no links.
                tarifaGolfDB.TarifasGolf_I(tarifa.IdTarifaGolf, tarifa.NombreTarifaGolf, tarifa.MontoSugerido, tarifa.AñosDesde, tarifa.AñosHasta)
                For Each item As CategoriaSocio In tarifa.CategoriasSocios
                    categoriasTarifaGolfDB.CategoriasSociosTarifasGolf_I(item.IdCategoriaSocio, tarifa.IdTarifaGolf)
                Next

            Case TipoSP.Update
                tarifaGolfDB.TarifasGolf_U(tarifa.IdTarifaGolf, tarifa.NombreTarifaGolf, tarifa.MontoSugerido, tarifa.AñosDesde, tarifa.AñosHasta)
                ' Update syncs links rather than replacing them: stored links missing from the
                ' entity are deleted, then entity categories without a stored link are inserted.
                ' Example: stored {1, 2} and entity {2, 3} deletes 1, keeps 2 and inserts 3.
                Dim dt As DataTable = categoriasTarifaGolfDB.GetPorTarifaGolf(tarifa.IdTarifaGolf)
                For Each item As DataRow In dt.Rows
                    Dim existeItem As Boolean = False
                    For Each valor As CategoriaSocio In tarifa.CategoriasSocios
                        If (valor.IdCategoriaSocio = Integer.Parse(item("IdCategoriaSocio").ToString)) Then
                            existeItem = True
                            Exit For
                        End If
                    Next
                    If (Not existeItem) Then
                        categoriasTarifaGolfDB.CategoriasSociosTarifasGolf_D(Integer.Parse(item("IdCategoriaSocio").ToString), tarifa.IdTarifaGolf)
                    End If

                Next
                For Each item As CategoriaSocio In tarifa.CategoriasSocios
                    ' The Existe check keeps a category that is already linked from being inserted
                    ' a second time.
                    If (Not categoriasTarifaGolfDB.Existe(item.IdCategoriaSocio, tarifa.IdTarifaGolf)) Then
                        categoriasTarifaGolfDB.CategoriasSociosTarifasGolf_I(item.IdCategoriaSocio, tarifa.IdTarifaGolf)
                    End If
                Next

            Case TipoSP.Borrar
                ' Deletes the fee row first, then only the links for categories present in the
                ' entity's list; links not in that list are not touched here.
                tarifaGolfDB.TarifasGolf_D(tarifa.IdTarifaGolf)
                For Each item As CategoriaSocio In tarifa.CategoriasSocios
                    categoriasTarifaGolfDB.CategoriasSociosTarifasGolf_D(item.IdCategoriaSocio, tarifa.IdTarifaGolf)
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Maps one DataRow onto a TarifaGolf. AñosDesde and AñosHasta are set only when the column
    ''' text is non-empty, so a DBNull value leaves the property at its existing value; Id and
    ''' MontoSugerido are parsed unconditionally and throw on empty text.
    ''' </summary>
    Private Sub CargarUno(ByVal o As TarifaGolf, ByVal dr As DataRow)
        With o
            .IdTarifaGolf = Integer.Parse(dr(TarifaGolf.Columnas.IdTarifaGolf.ToString).ToString)
            .NombreTarifaGolf = dr(TarifaGolf.Columnas.NombreTarifaGolf.ToString).ToString
            .MontoSugerido = Decimal.Parse(dr(TarifaGolf.Columnas.MontoSugerido.ToString).ToString)
            If (Not String.IsNullOrEmpty(dr(TarifaGolf.Columnas.AñosDesde.ToString).ToString)) Then
                .AñosDesde = Integer.Parse(dr(TarifaGolf.Columnas.AñosDesde.ToString).ToString)
            End If
            If (Not String.IsNullOrEmpty(dr(TarifaGolf.Columnas.AñosHasta.ToString).ToString)) Then
                .AñosHasta = Integer.Parse(dr(TarifaGolf.Columnas.AñosHasta.ToString).ToString)
            End If

            ' Loads the categories through another rules object sharing da, so it runs on the
            ' already open connection, one extra query per fee row.
            .CategoriasSocios = New CategoriasSocios(da).GetPorTarifas(.IdTarifaGolf)
        End With
    End Sub

#End Region

#Region "Otros Metodos"

    ''' <summary>
    ''' Returns the highest stored id plus one, e.g. a maximum of 7 gives 8; no transaction is begun
    ''' here, and the connection is closed before the value reaches the caller.
    ''' </summary>
    Public Function GetProximoId() As Integer
        Try
            da.OpenConection()
            Return (New SqlServer.TarifasGolf(da).GetIdMaximo + 1)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetTodos() As List(Of TarifaGolf)
        Try
            da.OpenConection()
            Dim dt As DataTable = Me.GetAll
            Dim valor As TarifaGolf
            Dim lista As List(Of TarifaGolf) = New List(Of TarifaGolf)
            For Each dr As DataRow In dt.Rows
                valor = New TarifaGolf
                CargarUno(valor, dr)
                lista.Add(valor)
            Next
            Return lista
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' Public wrapper that owns the connection; _GetPorCategoriaSocios does the work on whatever
    ''' connection da already has.
    ''' </summary>
    Public Function GetPorCategoriaSocios(ByVal idCategoria As Integer, ByVal edad As Integer, ByVal idTorneo As Integer) As List(Of TarifaGolf)
        Try
            da.OpenConection()
            Return _GetPorCategoriaSocios(idCategoria, edad, idTorneo)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Requires da to be open already. Rows come from the TorneosTarifasGolf gateway for the given
    ''' category, age and torneo id, and each becomes a TarifaGolf with its categories loaded.
    ''' </summary>
    Friend Function _GetPorCategoriaSocios(ByVal idCategoria As Integer, ByVal edad As Integer, ByVal idTorneo As Integer) As List(Of TarifaGolf)
        Dim dt As DataTable = New SqlServer.TorneosTarifasGolf(da).GetPorCategoriaSocios(idCategoria, edad, idTorneo)
        Dim valor As TarifaGolf
        Dim lista As List(Of TarifaGolf) = New List(Of TarifaGolf)
        For Each dr As DataRow In dt.Rows
            valor = New TarifaGolf
            CargarUno(valor, dr)
            lista.Add(valor)
        Next
        Return lista
    End Function
    Friend Function _GetParaNoSocios(ByVal edad As Integer, ByVal idTorneo As Integer) As List(Of TarifaGolf)
        Dim dt As DataTable = New SqlServer.TorneosTarifasGolf(da).GetParaNoSocios(edad, idTorneo)
        Dim valor As TarifaGolf
        Dim lista As List(Of TarifaGolf) = New List(Of TarifaGolf)
        For Each dr As DataRow In dt.Rows
            valor = New TarifaGolf
            CargarUno(valor, dr)
            lista.Add(valor)
        Next
        Return lista
    End Function

    Public Function GetPorNombre(ByVal nombre As String) As DataTable
        Try
            da.OpenConection()
            Return New SqlServer.TarifasGolf(da).GetPorNombre(nombre)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function
    Public Function GetUno(ByVal idTarifaGolf As Integer) As TarifaGolf
        Try
            da.OpenConection()
            Return _GetUno(idTarifaGolf)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' Requires an open connection; throws when no row matches the id instead of returning an empty
    ''' object, and maps only the first row.
    ''' </summary>
    Friend Function _GetUno(ByVal idTarifaGolf As Integer) As TarifaGolf
        Dim dt As DataTable = New SqlServer.TarifasGolf(da).TarifasGolf_G1(idTarifaGolf)
        Dim item As TarifaGolf = New TarifaGolf
        If (dt.Rows.Count > 0) Then
            CargarUno(item, dt.Rows(0))
        Else
            Throw New Exception("No existe la TarifaGolf.")
        End If
        Return item
    End Function
#End Region

End Class

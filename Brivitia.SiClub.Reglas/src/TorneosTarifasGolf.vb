' Keeps per-tournament golf fees. Each record links a tournament to a golf fee with an amount,
' keyed by the tournament id and the fee id. Public writes open the shared DataAccess connection,
' start a transaction, go through EjecutaSP to the matching stored-procedure wrapper, then commit
' or roll back. Reads turn DataTable rows into entities through CargarUno, which loads the nested
' fee through TarifasGolf on the same connection. Friend members such as GetPorTorneo and _GetUno
' do not open the connection, so the caller must already have it open, as GetUno does before
' calling _GetUno.
Imports System.Data.SqlClient
Imports Brivitia.Datos
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.SqlServer

Public Class TorneosTarifasGolf
    Inherits Base
    Public Sub New()
        NombreEntidad = "TorneosTarifasGolf"
        da = New DataAccess
    End Sub

    ''' <summary>
    ''' Lets another rules class pass in its own DataAccess, so this one joins that caller's open
    ''' connection and transaction instead of creating a new one.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "TorneosTarifasGolf"
        da = accesoDatos
    End Sub

#Region "Metodos"

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, Brivitia.Reglas.Base.TipoSP.Insertar)
            da.CommitTransaction()
        Catch ex As Exception
            ' Any failure in the stored procedure undoes the whole transaction before the
            ' exception goes up, and the Finally closes the connection either way.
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
            EjecutaSP(entidad, Brivitia.Reglas.Base.TipoSP.Borrar)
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
            EjecutaSP(entidad, Brivitia.Reglas.Base.TipoSP.Actualizar)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' Runs on da as it stands without opening it, and the search value is passed as text whatever
    ''' its type.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        Return (New SiClub.SqlServer.TorneosTarifasGolf(da)).Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As DataTable
        Return (New SiClub.SqlServer.TorneosTarifasGolf(da)).TorneosTarifasGolf_GA()
    End Function
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Brivitia.Reglas.Base.TipoSP)
        ' The cast throws if the entity is not a TorneoTarifaGolf, and TarifaGolf must be set, or
        ' reading its id throws before any call reaches the database.
        Dim o As SiClub.Entidades.TorneoTarifaGolf = CType(entidad, SiClub.Entidades.TorneoTarifaGolf)
        With (New SiClub.SqlServer.TorneosTarifasGolf(da))
            Select Case tipo
                Case TipoSP.Insertar
                    .TorneosTarifasGolf_I(o.IdTorneo, o.TarifaGolf.IdTarifaGolf, o.Monto)
                Case TipoSP.Actualizar
                    .TorneosTarifasGolf_U(o.IdTorneo, o.TarifaGolf.IdTarifaGolf, o.Monto)
                ' Deletion needs only the key pair, so the amount is not sent.
                Case TipoSP.Borrar
                    .TorneosTarifasGolf_D(o.IdTorneo, o.TarifaGolf.IdTarifaGolf)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Every field is read through its text form, so a null IdTorneo or Monto gives an empty string
    ''' and Parse throws. A null IdTarifaGolf is allowed and leaves TarifaGolf unset. The fee lookup
    ''' adds one more call per row.
    ''' </summary>
    Private Sub CargarUno(ByVal o As TorneoTarifaGolf, ByVal dr As DataRow)
        With o
            .IdTorneo = Int32.Parse(dr(TorneoTarifaGolf.Columnas.IdTorneo.ToString).ToString)
            If Not String.IsNullOrEmpty(dr(TorneoTarifaGolf.Columnas.IdTarifaGolf.ToString).ToString) Then
                .TarifaGolf = New SiClub.Reglas.TarifasGolf(da)._GetUno(Int32.Parse(dr(TorneoTarifaGolf.Columnas.IdTarifaGolf.ToString).ToString))
            End If
            .Monto = Decimal.Parse(dr(TorneoTarifaGolf.Columnas.Monto.ToString).ToString)
        End With
    End Sub

    ''' <summary>
    ''' Expects the connection to be open already, and an empty result gives an empty list, not
    ''' Nothing.
    ''' </summary>
    Friend Function GetPorTorneo(ByVal idTorneo As Integer) As List(Of SiClub.Entidades.TorneoTarifaGolf)
        Dim dt As DataTable = (New SiClub.SqlServer.TorneosTarifasGolf(da)).GetPorTorneo(idTorneo)
        Dim oT As SiClub.Entidades.TorneoTarifaGolf
        Dim lista As New List(Of SiClub.Entidades.TorneoTarifaGolf)
        For Each dr As DataRow In dt.Rows
            oT = New SiClub.Entidades.TorneoTarifaGolf
            CargarUno(oT, dr)
            lista.Add(oT)
        Next

        Return lista
    End Function

    ''' <summary>
    ''' Chooses the fee source by visitor status: visitors get the non-member fees for their age and
    ''' tournament, and members get those for their category, age and tournament. The category id is
    ''' ignored when esVisitante is True.
    ''' </summary>
    Public Function GetTarifasAAplicar(ByVal esVisitante As Boolean, _
                                       ByVal edad As Integer, _
                                       ByVal idCategoria As Integer, _
                                       ByVal idTorneo As Integer) _
                                        As List(Of SiClub.Entidades.TarifaGolf)
        Try
            da.OpenConection()

            Dim o As New SiClub.Reglas.TarifasGolf(da)
            Dim listaPosible As List(Of SiClub.Entidades.TarifaGolf)
            If esVisitante Then
                ''no socios
                listaPosible = o._GetParaNoSocios(edad, idTorneo)
            Else
                ''socios
                listaPosible = o._GetPorCategoriaSocios(idCategoria, edad, idTorneo)
            End If

            Return listaPosible
        Catch ex As Exception
            Throw                      'deber manejarse segun el error...por el momento hacemos un ReThrow.
        Finally
            da.CloseConection()
        End Try

    End Function

    Public Function GetTodos() As List(Of SiClub.Entidades.TorneoTarifaGolf)
        Try
            da.OpenConection()

            ' GetAll does not open the connection itself, which is why it is opened just above.
            Dim dt As DataTable = GetAll()

            Dim tar As SiClub.Entidades.TorneoTarifaGolf
            Dim lista As New List(Of SiClub.Entidades.TorneoTarifaGolf)

            For Each dr As DataRow In dt.Rows
                tar = New SiClub.Entidades.TorneoTarifaGolf
                CargarUno(tar, dr)
                lista.Add(tar)
            Next

            Return lista
        Catch ex As Exception
            Throw ex                        'deber manejarse segun el error...por el momento hacemos un ReThrow.
        Finally
            da.CloseConection()
        End Try

    End Function


    Public Function GetUno(ByVal IdTorneo As Int32, _
                           ByVal IdTarifaGolf As Int32) As SiClub.Entidades.TorneoTarifaGolf
        Try
            da.OpenConection()
            Return _GetUno(IdTorneo, IdTarifaGolf)

        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Needs an open connection. With several matching rows only the first is loaded, and with none
    ''' it throws rather than returning Nothing.
    ''' </summary>
    Friend Function _GetUno(ByVal IdTorneo As Int32, _
                           ByVal IdTarifaGolf As Int32) As SiClub.Entidades.TorneoTarifaGolf
        Dim dt As DataTable = (New SiClub.SqlServer.TorneosTarifasGolf(da)).TorneosTarifasGolf_G1(IdTorneo, IdTarifaGolf)
        Dim o_TorneoTarifaGolf As New SiClub.Entidades.TorneoTarifaGolf
        If dt.Rows.Count > 0 Then
            CargarUno(o_TorneoTarifaGolf, dt.Rows(0))
        Else
            Throw New Exception("No existe la TorneoTarifaGolf.")
        End If

        Return o_TorneoTarifaGolf
    End Function
#End Region

#Region "Metodos Generador"

#End Region

End Class

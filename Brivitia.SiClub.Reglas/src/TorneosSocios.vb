' Business rules for a member's registration in a tournament, keyed by tournament id plus the
' member's document type and number. Insertar, Borrar and Actualizar wrap EjecutaSP in a
' transaction on the shared da, roll back and rethrow on failure, and close the connection in
' every case. Reads rebuild each TorneoSocio through CargarUno, which loads the whole Torneo via
' Torneos._GetUno on the same da and picks the member from that tournament's player list. GetAll
' and _GetUno expect da to be open; the public getters open and close it themselves.
Imports Brivitia.Entidades
Imports Brivitia.SiClub.Entidades
Imports System.Linq
Imports Brivitia.Util

Public Class TorneosSocios
    Inherits Brivitia.Reglas.Base

#Region "Constructores"

    Public Sub New()
        MyBase.New()
        Me.NombreEntidad = "TorneosSocios"
        da = New Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Shares the caller's DataAccess so nested reads stay on its open connection.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Datos.DataAccess)
        MyBase.New()
        Me.NombreEntidad = "TorneosSocios"
        da = accesoDatos
    End Sub

#End Region

#Region "Metodos"

    Public Overrides Sub Insertar(ByVal entidad As Entidad)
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

    Public Overrides Function GetAll() As System.Data.DataTable
        Return New SqlServer.TorneosSocios(da).TorneosSocios_GA
    End Function

    ''' <summary>
    ''' The entity must be a TorneoSocio. Insert and Update send the same nine values, and Delete
    ''' needs only the three key parts. Insert and Update read TarifaGolf.IdTarifaGolf and
    ''' CategoriaTorneo.IdCategoriaTorneo, so both must be set.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim o As TorneoSocio = entidad
        Dim osp As New SqlServer.TorneosSocios(da)

        Select Case tipo
            Case TipoSP.Insert
                osp.TorneosSocios_I(o.Torneo.IdTorneo, o.Socio.TipoDocSocio.TipoDocumento, o.Socio.NroDocSocio, o.FechaInscripcion, o.Pago, o.MontoAbonado, o.Handicap, o.CategoriaTorneo.IdCategoriaTorneo, o.TarifaGolf.IdTarifaGolf)
            Case TipoSP.Update
                osp.TorneosSocios_U(o.Torneo.IdTorneo, o.Socio.TipoDocSocio.TipoDocumento, o.Socio.NroDocSocio, o.FechaInscripcion, o.Pago, o.MontoAbonado, o.Handicap, o.CategoriaTorneo.IdCategoriaTorneo, o.TarifaGolf.IdTarifaGolf)
            Case TipoSP.Delete
                osp.TorneosSocios_D(o.Torneo.IdTorneo, o.Socio.TipoDocSocio.TipoDocumento, o.Socio.NroDocSocio)
        End Select
    End Sub

    ''' <summary>
    ''' Loads the full Torneo, which also loads all of its players, and then each related category
    ''' and fee, all on the caller's open da.
    ''' </summary>
    Private Sub CargarUno(ByVal o As TorneoSocio, ByVal dr As System.Data.DataRow)
        With o
            .Torneo = New Torneos(da)._GetUno(Integer.Parse(dr(TorneoSocio.Columnas.IdTorneo.ToString()).ToString))
            ' Matches the member by document type as a string and document number parsed to Long.
            ' First throws when the member is not among the tournament's Jugadores.
            .Socio = .Torneo.Jugadores.First(Function(s) s.TipoDocSocio.TipoDocumento = dr(TorneoSocio.Columnas.TipoDocSocio.ToString()).ToString AndAlso s.NroDocSocio = Long.Parse(dr(TorneoSocio.Columnas.NroDocSocio.ToString()).ToString))
            .FechaInscripcion = DateTime.Parse(dr(TorneoSocio.Columnas.FechaInscripcion.ToString()).ToString)
            .Pago = Boolean.Parse(dr(TorneoSocio.Columnas.Pago.ToString()).ToString)
            .MontoAbonado = Decimal.Parse(dr(TorneoSocio.Columnas.MontoAbonado.ToString()).ToString)
            .Handicap = Integer.Parse(dr(TorneoSocio.Columnas.Handicap.ToString()).ToString)
            .CategoriaTorneo = New CategoriasTorneos(da)._GetUno(Integer.Parse(dr(TorneoSocio.Columnas.IdCategoriaTorneo.ToString()).ToString))
            ' Flags the category as not removable from the result of ExisteCategoriaEnTorneo for
            ' this tournament and category.
            .CategoriaTorneo.NoSePuedeEliminar = New SqlServer.TorneosSocios(da).ExisteCategoriaEnTorneo(.Torneo.IdTorneo, .CategoriaTorneo.IdCategoriaTorneo)
            ' An empty or NULL IdTarifaGolf leaves TarifaGolf unset.
            If Not String.IsNullOrEmpty(dr(TorneoSocio.Columnas.IdTarifaGolf.ToString()).ToString) Then
                .TarifaGolf = New TarifasGolf(da)._GetUno(Integer.Parse(dr(TorneoSocio.Columnas.IdTarifaGolf.ToString()).ToString))
            End If
        End With
    End Sub

    ''' <summary>
    ''' No transaction is opened here, unlike Torneos.GetTodos. Each row triggers a full tournament
    ''' load through CargarUno, and an empty table gives an empty list.
    ''' </summary>
    Public Function GetTodos() As System.Collections.Generic.List(Of Entidades.TorneoSocio)
        Try
            da.OpenConection()

            Dim dt As Data.DataTable = GetAll()
            Dim oTorneoSocio As TorneoSocio
            Dim lista = New System.Collections.Generic.List(Of TorneoSocio)
            For Each dr As System.Data.DataRow In dt.Rows
                oTorneoSocio = New TorneoSocio
                CargarUno(oTorneoSocio, dr)
                lista.Add(oTorneoSocio)
            Next
            Return lista
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetUno(ByVal idTorneo As Integer, ByVal tipoDocSocio As String, ByVal nroDocSocio As Long) As Entidades.TorneoSocio
        Try
            da.OpenConection()
            Return _GetUno(idTorneo, tipoDocSocio, nroDocSocio)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Expects da to be open. It throws when no registration matches the three-part key and
    ''' otherwise uses the first row.
    ''' </summary>
    Friend Function _GetUno(ByVal idTorneo As Integer, ByVal tipoDocSocio As String, ByVal nroDocSocio As Long) As Entidades.TorneoSocio
        Dim dt = New SqlServer.TorneosSocios(da).TorneosSocios_G1(idTorneo, tipoDocSocio, nroDocSocio)
        Dim o As New TorneoSocio
        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe la TorneoSocio.")
        End If
        Return o
    End Function

    ''' <summary>
    ''' Returns the wrapper's raw table rather than TorneoSocio entities.
    ''' </summary>
    Public Function GetPorTorneo(ByVal idTorneo As Integer) As System.Data.DataTable
        Try
            da.OpenConection()
            Return New SqlServer.TorneosSocios(da).GetPorTorneo(idTorneo)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' The two amount reports return the wrapper's table unchanged and rethrow with a bare Throw,
    ''' which keeps the original stack trace.
    ''' </summary>
    Public Function GetMontoPorHandicap(ByVal IdTorneo As Integer) As System.Data.DataTable
        Try
            da.OpenConection()
            Return New SqlServer.TorneosSocios(da).GetMontoPorHandicap(IdTorneo)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetMontoPorCategoria(ByVal IdTorneo As Integer) As System.Data.DataTable
        Try
            da.OpenConection()
            Return New SqlServer.TorneosSocios(da).GetMontoPorCategoria(IdTorneo)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

#End Region

End Class

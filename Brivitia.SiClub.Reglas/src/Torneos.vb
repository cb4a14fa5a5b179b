' Business rules for tournaments. The write methods open the shared data-access object, start a
' transaction and hand the entity to EjecutaSP, then commit. On any exception they roll back and
' rethrow, and they close the connection in every case. EjecutaSP casts the entity to Torneo and
' drives four stored-procedure wrappers for the tournament, its categories, play dates and golf
' fees; all are built on the same da, so every child write joins the one transaction. Reads go
' through _GetUno and CargarUno, which build a full Torneo by asking other rule classes,
' constructed on the same da, for its type, categories, players and fees.
Imports Brivitia.Entidades
Imports Brivitia.SiClub.Entidades
Imports System.Linq
Imports Brivitia.Util

Public Class Torneos
    Inherits Brivitia.Reglas.Base

#Region "Constructores"

    ''' <summary>
    ''' Owns a fresh DataAccess, so calls made through this instance manage their own connection.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.NombreEntidad = "Torneos"
        da = New Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Shares the caller's DataAccess, so reads run on the caller's open connection and
    ''' transaction; TorneosSocios.CargarUno builds Torneos this way.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Datos.DataAccess)
        MyBase.New()
        Me.NombreEntidad = "Torneos"
        da = accesoDatos
    End Sub

#End Region

#Region "Metodos"

    ''' <summary>
    ''' Insertar, Borrar and Actualizar share one pattern: every statement EjecutaSP issues runs
    ''' inside one transaction, so a failure on any child row also undoes the tournament row.
    ''' </summary>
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

    ''' <summary>
    ''' Opens no connection here. Valor goes through ToString, so a Nothing Valor raises an
    ''' exception before the query runs.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Return New SqlServer.Torneos(da).Buscar(entidad.Columna, entidad.Valor.ToString())
    End Function

    ''' <summary>
    ''' Opens no connection here; GetTodos calls it after opening da and starting a transaction.
    ''' </summary>
    Public Overrides Function GetAll() As System.Data.DataTable
        Return New SqlServer.Torneos(da).Torneos_GA
    End Function

    ''' <summary>
    ''' The entity must be a Torneo, because the implicit cast throws for any other type. The four
    ''' wrappers share da so their statements join the caller's transaction.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim o As Torneo = entidad
        Dim oSPTorneos As New SqlServer.Torneos(da)
        Dim oSPCategoriasTorneos As New SqlServer.TorneosCategorias(da)
        Dim oSPFechasTorneos As New SqlServer.TorneosFechas(da)
        Dim oSPTorneosTarifas As New SqlServer.TorneosTarifasGolf(da)

        Select Case tipo
            Case TipoSP.Insert
                ' The parent row is written first, then categories, dates and fees reference its
                ' IdTorneo, which is taken from the entity as given, for instance a value from
                ' GetProximoId; TipoTorneo must be set.
                oSPTorneos.Torneos_I(o.IdTorneo, o.NombreTorneo, o.TipoTorneo.IdTipoTorneo, o.Estado, o.FechaInicio, o.FechaFin, o.MaximoJugadores)
                For Each oCat In o.CategoriasTorneos
                    oSPCategoriasTorneos.TorneosCategorias_I(o.IdTorneo, oCat.IdCategoriaTorneo)
                Next

                ' Play dates are only inserted here; the Update branch leaves stored dates as they
                ' are.
                For Each dt In o.FechasJuego
                    oSPFechasTorneos.TorneosFechas_I(o.IdTorneo, dt)
                Next

                For Each tarifa In o.TarifasGolf
                    oSPTorneosTarifas.TorneosTarifasGolf_I(o.IdTorneo, tarifa.IdTarifaGolf, tarifa.Monto)
                Next
            Case TipoSP.Update
                ' Update rewrites the tournament row and reconciles categories and fees with the
                ' entity in two passes each, instead of deleting and rewriting every child row.
                oSPTorneos.Torneos_U(o.IdTorneo, o.NombreTorneo, o.TipoTorneo.IdTipoTorneo, o.Estado, o.FechaInicio, o.FechaFin, o.MaximoJugadores)

                'Categorias
                Dim dt = oSPCategoriasTorneos.GetCategoriasPorTorneo(o.IdTorneo)
                ' First pass: a stored category missing from the entity's list is deleted.
                ' Example: with stored {1,2} and entity {2,3}, this pass deletes 1.
                Dim existe As Boolean
                For Each dr As Data.DataRow In dt.Rows
                    existe = False
                    For Each oCategoria In o.CategoriasTorneos
                        ' The stored id goes through ToString and Integer.Parse, so a NULL
                        ' IdCategoriaTorneo throws and the transaction rolls back.
                        If oCategoria.IdCategoriaTorneo = Integer.Parse(dr("IdCategoriaTorneo").ToString) Then
                            existe = True
                            Exit For
                        End If
                    Next

                    If Not existe Then
                        oSPCategoriasTorneos.TorneosCategorias_D(o.IdTorneo, Integer.Parse(dr("IdCategoriaTorneo").ToString))
                    End If
                Next

                ' Second pass inserts only ids not yet stored, so in the example above only 3 is
                ' inserted and 2 keeps its existing row.
                For Each oCat In o.CategoriasTorneos
                    If Not oSPCategoriasTorneos.Existe(o.IdTorneo, oCat.IdCategoriaTorneo) Then
                        oSPCategoriasTorneos.TorneosCategorias_I(o.IdTorneo, oCat.IdCategoriaTorneo)
                    End If
                Next

                'Tarifas
                Dim dttarifas = oSPTorneosTarifas.GetTarifasPorTorneo(o.IdTorneo)
                ' The same two passes apply to fees, except that a fee id already stored is
                ' deleted and inserted again, so its Monto follows the entity.
                For Each dr As Data.DataRow In dttarifas.Rows
                    existe = False
                    For Each t In o.TarifasGolf
                        If t.IdTarifaGolf = Integer.Parse(dr("IdTarifaGolf").ToString) Then
                            existe = True
                            Exit For
                        End If
                    Next

                    If Not existe Then
                        oSPTorneosTarifas.TorneosTarifasGolf_D(o.IdTorneo, Integer.Parse(dr("IdTarifaGolf").ToString))
                    End If
                Next

                ' Example: stored fee {5 at 80} and entity {5 at 100}. The first pass keeps 5, and
                ' this loop deletes it and inserts it again with Monto 100.
                For Each t In o.TarifasGolf
                    If oSPTorneosTarifas.Existe(o.IdTorneo, t.IdTarifaGolf) Then
                        oSPTorneosTarifas.TorneosTarifasGolf_D(o.IdTorneo, t.IdTarifaGolf)
                    End If
                    oSPTorneosTarifas.TorneosTarifasGolf_I(o.IdTorneo, t.IdTarifaGolf, t.Monto)
                Next

            ' Child rows for dates, categories and fees are deleted before the tournament row, so
            ' the parent is removed last, all within one transaction.
            Case TipoSP.Delete
                oSPFechasTorneos.EliminoFechasXTorneo(o.IdTorneo)
                oSPCategoriasTorneos.EliminoCategoriasXTorneos(o.IdTorneo)
                oSPTorneosTarifas.EliminoTarifasXTorneos(o.IdTorneo)
                oSPTorneos.Torneos_D(o.IdTorneo)
        End Select
    End Sub

    ''' <summary>
    ''' Fills every Torneo property from one row and issues further queries on the same da for its
    ''' type, categories, dates, players and fees, so each loaded tournament costs several round
    ''' trips. Parsed columns other than MaximoJugadores throw on NULL.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Torneo, ByVal dr As System.Data.DataRow)
        With o
            .IdTorneo = Integer.Parse(dr(Torneo.Columnas.IdTorneo.ToString).ToString)
            .NombreTorneo = dr(Torneo.Columnas.NombreTorneo.ToString).ToString
            .TipoTorneo = New TiposTorneos(da)._GetUno(Integer.Parse(dr(Torneo.Columnas.IdTipoTorneo.ToString).ToString))
            .Estado = Boolean.Parse(dr(Torneo.Columnas.Estado.ToString).ToString)
            .FechaInicio = DateTime.Parse(dr(Torneo.Columnas.FechaInicio.ToString).ToString)
            .FechaFin = DateTime.Parse(dr(Torneo.Columnas.FechaFin.ToString).ToString)
            .CategoriasTorneos = New CategoriasTorneos(da)._GetPorTorneo(.IdTorneo)
            .FechasJuego = New SqlServer.Torneos(da).GetFechasPorTorneo(.IdTorneo)
            .Jugadores = New Socios(da)._GetJugadores(.IdTorneo)
            ' An empty or NULL MaximoJugadores leaves the property at the value the new Torneo
            ' already holds.
            If Not String.IsNullOrEmpty(dr(Torneo.Columnas.MaximoJugadores.ToString).ToString) Then
                .MaximoJugadores = Integer.Parse(dr(Torneo.Columnas.MaximoJugadores.ToString).ToString)
            End If
            .TarifasGolf = New TorneosTarifasGolf(da).GetPorTorneo(.IdTorneo)
        End With
    End Sub

    ''' <summary>
    ''' Wraps the read in a transaction so every per-row query from CargarUno runs on one
    ''' connection. An empty table yields an empty list, and any failure rolls back and rethrows.
    ''' </summary>
    Public Function GetTodos() As System.Collections.Generic.List(Of Entidades.Torneo)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim dt As Data.DataTable = GetAll()
            Dim oTorneo As Torneo
            Dim lista = New System.Collections.Generic.List(Of Torneo)
            For Each dr As System.Data.DataRow In dt.Rows
                oTorneo = New Torneo
                CargarUno(oTorneo, dr)
                lista.Add(oTorneo)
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

    ''' <summary>
    ''' Opens the connection around _GetUno, so callers outside the assembly need not manage da.
    ''' </summary>
    Public Function GetUno(ByVal IdTorneo As Integer) As Entidades.Torneo
        Try
            da.OpenConection()
            Return _GetUno(IdTorneo)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Expects da to be open and uses only the first row. It throws when no row matches, so it
    ''' never returns an empty Torneo.
    ''' </summary>
    Friend Function _GetUno(ByVal IdTorneo As Integer) As Entidades.Torneo
        Dim dt = New SqlServer.Torneos(da).Torneos_G1(IdTorneo)
        Dim o As New Torneo
        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe el Torneo.")
        End If
        Return o
    End Function

    ''' <summary>
    ''' Returns the highest stored id plus one; for example, 41 when the maximum is 40.
    ''' </summary>
    Public Function GetProximoId() As Integer
        Try
            da.OpenConection()
            Return New SqlServer.Torneos(da).GetIdMaximo() + 1
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' These getters open da, return the wrapper's table unchanged and close da. They rethrow with
    ''' a bare Throw, which keeps the original stack trace.
    ''' </summary>
    Public Function GetTorneosEntreFechas(ByVal fechaDesde As Date, ByVal fechaHasta As Date) As Data.DataTable
        Try
            da.OpenConection()
            Return New SqlServer.Torneos(da).GetTorneosEntreFechas(fechaDesde, fechaHasta)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetCategoriasPorTorneo(ByVal idTorneo As Integer) As Data.DataTable
        Try
            da.OpenConection()
            Return New SqlServer.Torneos(da).GetCategoriasPorTorneo(idTorneo)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetSociosPorTorneos(ByVal idTorneo As Integer) As Data.DataTable
        Try
            da.OpenConection()
            Return New SqlServer.Torneos(da).GetSociosPorTorneos(idTorneo)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

#End Region

End Class

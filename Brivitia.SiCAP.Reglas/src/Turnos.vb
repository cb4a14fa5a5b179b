' Business rules for booking turnos on a cancha. Each of the three write methods opens the
' connection, starts a transaction, makes one SqlServer.Turnos call and commits. On failure it
' rolls back and rethrows, and it closes the connection in all cases. The two read methods call
' the data class directly, with no explicit connection or transaction handling.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.SqlServer

Public Class Turnos
    Inherits Base

    Public Sub New()
        nombreEntidad = "Turnos"
        da = New Datos.DataAccess
    End Sub
    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' All seven values go unchanged to GrabarTurno, so both the client id and the visitor document
    ''' are passed whatever turnofijo is.
    ''' </summary>
    Public Sub GuardarTurno(ByVal idCancha As Integer,
                            ByVal fecha As DateTime,
                            ByVal horario As String,
                            ByVal turnofijo As Boolean,
                            ByVal idCliente As Long,
                            ByVal tipodocVisitante As String,
                            ByVal nrodocVisitante As String)

        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sp As New SqlServer.Turnos(da)
            sp.GrabarTurno(idCancha, fecha, horario, turnofijo, idCliente, tipodocVisitante, nrodocVisitante)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    Public Sub QuitarTruno(ByVal idCancha As Integer,
                            ByVal fecha As DateTime,
                            ByVal horario As String,
                            ByVal turnofijo As Boolean)

        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sp As New SqlServer.Turnos(da)
            sp.QuitarTruno(idCancha, fecha, horario, turnofijo)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' The date range and cancha go unchanged to duplicarSemana, so one commit or rollback covers
    ''' everything that procedure writes.
    ''' </summary>
    Public Sub duplicarSemana(ByVal fDesde As Date, ByVal fHasta As Date, ByVal idCancha As Integer)

        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim sp As New SqlServer.Turnos(da)
            sp.duplicarSemana(fDesde, fHasta, idCancha)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' Returns the turnos for one date and cancha as a DataTable; the week variant below takes an
    ''' explicit from and to date instead.
    ''' </summary>
    Public Function Recuperarturnos(ByVal fechaTurno As DateTime, ByVal idCancha As Integer) As DataTable
        Dim sp As New SqlServer.Turnos(da)
        Return sp.RecuperarTurnos(fechaTurno, idCancha)
    End Function
    Public Function RecuperarturnosSemana(ByVal fechaDesde As DateTime, ByVal fechaHasta As DateTime, ByVal idCancha As Integer) As DataTable
        Dim sp As New SqlServer.Turnos(da)
        Return sp.RecuperarTurnosSemana(fechaDesde, fechaHasta, idCancha)

    End Function

End Class

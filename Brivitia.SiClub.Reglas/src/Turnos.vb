' Manages court bookings by day and time slot for a court, with a fixed-booking flag and a call
' that duplicates bookings between two dates. Each write opens the shared DataAccess connection,
' runs one call on the SqlServer.Turnos wrapper inside a transaction and commits. On failure it
' rolls back and rethrows, and it closes the connection in every case. The two reads pass straight
' through to the wrapper and do not open the connection, relying on da as the caller left it.
Imports Brivitia.Datos
Imports System.Data.SqlClient
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.SqlServer

Public Class Turnos
    Inherits Base

#Region "Constructores"

    Public Sub New()
        NombreEntidad = "Turnos"
        da = New DataAccess
    End Sub

    ''' <summary>
    ''' Public, so callers can share one DataAccess across several rules objects.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        NombreEntidad = "Turnos"
        da = accesoDatos
    End Sub

#End Region

#Region "Metodos Generador"

    ''' <summary>
    ''' Inserta un turno para el día y horario especificado.
    ''' </summary>
    Public Sub GuardarTurno(ByVal idCancha As Integer, _
                            ByVal fecha As Date, _
                            ByVal horario As String, _
                            ByVal turnofijo As Boolean, _
                            ByVal tipodocSocio As String, _
                            ByVal nrodocSocio As String, _
                            ByVal tipodocVisitante As String, _
                            ByVal nrodocVisitante As String)

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim oT As New SiClub.SqlServer.Turnos(da)
            ' Either the member or the visitor document pair identifies who books. This method
            ' checks neither pair itself and passes both on as given.
            oT.GrabarTurno(idCancha, fecha, horario, turnofijo, tipodocSocio, nrodocSocio, tipodocVisitante, nrodocVisitante)

            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Sub QuitarTruno(ByVal idCancha As Integer, _
                            ByVal fecha As Date, _
                            ByVal horario As String, _
                            ByVal turnofijo As Boolean)
        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim oT As New SiClub.SqlServer.Turnos(da)
            oT.QuitarTruno(idCancha, fecha, horario, turnofijo)

            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Runs inside one transaction, so if the call fails, everything it wrote through da is rolled
    ''' back.
    ''' </summary>
    Public Sub duplicarSemana(ByVal fDesde As Date, _
                              ByVal fHasta As Date, _
                              ByVal idCancha As Integer)

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim oT As New SiClub.SqlServer.Turnos(da)
            oT.duplicarSemana(fDesde, fHasta, idCancha)

            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Reads one day's bookings for a court as a raw DataTable, without opening the connection
    ''' itself.
    ''' </summary>
    Public Function Recuperarturnos(ByVal fechaTurno As Date, _
                                    ByVal idCancha As Integer) As DataTable

        Return (New SiClub.SqlServer.Turnos(da)).RecuperarTurnos(fechaTurno, idCancha)
    End Function

    Public Function RecuperarturnosSemana(ByVal fechaDesde As Date, _
                                          ByVal fechaHasta As Date, _
                                          ByVal idCancha As Integer) As DataTable

        Return (New SiClub.SqlServer.Turnos(da)).RecuperarTurnosSemana(fechaDesde, fechaHasta, idCancha)
    End Function

#End Region

End Class

' Applies business rules for turnos: inserts, updates and deletes go to the data layer inside one
' transaction on the shared DataAccess. Date-range queries return either the raw rows or a fixed
' grid of half-hour slots. Each public method opens the connection itself and closes it in
' Finally, so callers need not open it first.
Imports Brivitia.Datos
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.SqlServer

Public Class Turnos
    Inherits Brivitia.Reglas.Base

    Public Sub New()
        Me.NombreEntidad = "Turnos"
        da = New DataAccess
    End Sub

    ''' <summary>
    ''' Lets another rules class pass in its own DataAccess, so both use the same connection and
    ''' transaction.
    ''' </summary>
    Friend Sub New(accesoDatos As DataAccess)
        Me.NombreEntidad = "Turnos"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' Opens the connection before beginning the transaction, because the transaction needs it. Any
    ''' error rolls back and is rethrown, and the connection is closed on every path.
    ''' </summary>
    Public Overrides Sub Insertar(entidad As Brivitia.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSp(entidad, TipoSP.Insertar)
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
            EjecutaSp(entidad, TipoSP.Borrar)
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
            EjecutaSp(entidad, TipoSP.Actualizar)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' <summary>
    ''' Casts the entity to Turno, so any other entity type throws here; the calling method's Catch
    ''' then rolls back. TipoSP picks the data-layer call.
    ''' </summary>
    Private Sub EjecutaSP(entidad As Brivitia.CysaBex.Entidades.Entidad, tipo As TipoSP)
        Dim ent As Entidades.Turno
        ent = DirectCast(entidad, Entidades.Turno)
        Dim dl As New SqlServer.Turnos(da)
        Select Case tipo
            Case TipoSP.Insertar
                dl.Turnos_I(ent)
            Case TipoSP.Actualizar
                dl.Turnos_U(ent)
            Case TipoSP.Borrar
                dl.Turnos_D(ent)
        End Select
    End Sub

    ''' <summary>
    ''' Passes every filter to the data layer unchanged, and Finally closes the connection even
    ''' after the Return.
    ''' </summary>
    Public Function GetPorRangoFechas2(Desde As Date, Hasta As Date, codEmbarcacion As Long, codCliente As Long, tipoTurno As String, esEfectivo As String) As DataTable
        Try
            da.OpenConection()

            Dim dl As New SqlServer.Turnos(da)
            Return dl.GetPorRangoFechas(Desde, Hasta, codEmbarcacion, codCliente, tipoTurno, esEfectivo)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' Builds a grid of daily slots for Desde, filling each slot from the turno found at the same
    ''' date and time.
    ''' </summary>
    Public Function GetPorRangoFechas(Desde As Date, Hasta As Date) As DataTable
        Try
            da.OpenConection()

            Dim dl As New SqlServer.Turnos(da)
            Dim dtEncontrado As DataTable = dl.GetPorRangoFechas(Desde, Hasta)

            Dim dtReturn As New DataTable
            ' Runs the same query with a 1900 range to get a table with the result's columns,
            ' which then takes the generated slot rows.
            dtReturn = New SqlServer.Turnos(da).GetPorRangoFechas(CDate("01/01/1900"), CDate("01/01/1900"))

            ' Hours 8 to 18, each with minute marks 0 and 30, give 22 slots from 08:00 to 18:30;
            ' for example, h = 9 and m = 1 gives "09:30".
            For h As Integer = 8 To 18
                For m As Integer = 0 To 1
                    ' creo la fila para el horario
                    Dim nr As DataRow = dtReturn.NewRow
                    ' Zero ids and empty names are the defaults that mark a slot with no turno.
                    nr(Turno.Columnas.IdEmbarcacion.ToString) = 0
                    nr(Cliente.Columnas.NombreCliente.ToString) = String.Empty
                    nr(Turno.Columnas.IdTipoTurno.ToString) = 0
                    nr(Embarcacion.Columnas.NombreEmbarcacion.ToString) = String.Empty
                    ' Every slot is dated Desde, so only found rows whose Fecha equals Desde can
                    ' fill a slot, even when Hasta is later.
                    nr(Turno.Columnas.Fecha.ToString) = Desde
                    If m = 0 Then
                        nr(Turno.Columnas.Hora.ToString) = String.Concat(h.ToString("00"), ":00")
                    Else
                        nr(Turno.Columnas.Hora.ToString) = String.Concat(h.ToString("00"), ":30")
                    End If

                    ' me fijo si hay datos en el DT Encontrado
                    For Each row As DataRow In dtEncontrado.Rows
                        ' si la fecha y hora de la fila es igual a la que estoy procesando, cargo fila
                        If row(Turno.Columnas.Fecha.ToString) = nr(Turno.Columnas.Fecha.ToString) And row(Turno.Columnas.Hora.ToString) = nr(Turno.Columnas.Hora.ToString) Then
                            ' Copies the vessel, client and EsEfectivo values. IdTipoTurno keeps
                            ' its default of 0.
                            nr(Turno.Columnas.IdEmbarcacion.ToString) = row(Turno.Columnas.IdEmbarcacion.ToString)
                            nr(Embarcacion.Columnas.NombreEmbarcacion.ToString) = row(Embarcacion.Columnas.NombreEmbarcacion.ToString)
                            nr(Turno.Columnas.IdCliente.ToString) = row(Turno.Columnas.IdCliente.ToString)
                            nr(Cliente.Columnas.NombreCliente.ToString) = row(Cliente.Columnas.NombreCliente.ToString)
                            nr(Turno.Columnas.IdCliente.ToString) = row(Turno.Columnas.IdCliente.ToString)
                            nr(Turno.Columnas.EsEfectivo.ToString) = row(Turno.Columnas.EsEfectivo.ToString)
                            ' Stops at the first match, so a later row with the same date and time
                            ' is ignored.
                            Exit For
                        End If
                    Next
                    dtReturn.Rows.Add(nr)
                Next
            Next
            ' Always returns 22 rows, however many turnos were found.
            Return dtReturn
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

End Class

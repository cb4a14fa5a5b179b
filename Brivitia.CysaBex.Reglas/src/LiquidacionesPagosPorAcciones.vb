' Business rules for per-share payment settlement rows, keyed by a settlement period and a Pies
' value. Every read and write goes to the SqlServer class of the same name, built over the shared
' DataAccess. Insert, update and delete all pass through EjecutaSP, which maps the entity's fields
' onto the matching stored-procedure wrapper, and the period-only Borrar deletes a whole period
' the same way. Reads come back as DataTables from GetAll and Buscar, and GetUno and GetTodas turn
' those rows into entities through CargarUno. Writes open a connection and transaction only when
' none is open yet, so callers sharing a DataAccess keep control of their own transaction.
Imports Brivitia.Datos
Imports Brivitia.Reglas

Public Class LiquidacionesPagosPorAcciones
    Inherits Base

    Public Sub New()
        Me.NombreEntidad = "LiquidacionesPagosPorAcciones"
        Me.da = New DataAccess()
    End Sub

    ''' <summary>
    ''' Lets another rules class in this assembly pass its own DataAccess, so writes here join that
    ''' caller's open connection and transaction instead of starting their own.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "LiquidacionesPagosPorAcciones"
        Me.da = accesoDatos
    End Sub

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        Me.EjecutaSP(entidad, Base.TipoSP.Insercion)
    End Sub

    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        Me.EjecutaSP(entidad, Base.TipoSP.Actualizacion)
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        Me.EjecutaSP(entidad, Base.TipoSP.Borrar)
    End Sub

    ''' <summary>
    ''' Deletes by period alone, passing -1 as the second key where EjecutaSP passes obj.Pies.
    ''' </summary>
    Public Overloads Sub Borrar(ByVal PeriodoLiquidacion As Int32)

        ' True only when this call must own the connection: it then opens it, begins, commits or
        ' rolls back, and closes it; with an already open connection all four steps are skipped
        ' and the caller decides the outcome.
        Dim MiConexion As Boolean = (da.Connection Is Nothing OrElse da.Connection.State <> ConnectionState.Open)
        Try
            If MiConexion = True Then da.OpenConection()
            If MiConexion = True Then da.BeginTransaction()
            Dim Sp As New Brivitia.CysaBex.SqlServer.LiquidacionesPagosPorAcciones(da)
            Sp.LiquidacionesPagosPorAcciones_D(PeriodoLiquidacion, -1)
            If MiConexion = True Then da.CommitTransaction()
        Catch ex As Exception
            If MiConexion = True Then da.RollbakTransaction()
            ' Rethrows with the same message and the original exception as inner exception, after
            ' any rollback above.
            Throw New Exception(ex.Message, ex)
        Finally
            If MiConexion = True Then da.CloseConection()
        End Try

    End Sub

    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As System.Data.DataTable
        Dim SP As New Brivitia.CysaBex.SqlServer.LiquidacionesPagosPorAcciones(da)
        Return SP.Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    Public Overrides Function GetAll() As System.Data.DataTable
        ' Delegates with a period of 0, so the result is whatever LiquidacionesPagosPorAcciones_GA
        ' returns for that argument.
        Return GetAll(0)
    End Function

    Public Overloads Function GetAll(ByVal PeriodoLiquidacion As Int32) As System.Data.DataTable
        Dim Sp As New Brivitia.CysaBex.SqlServer.LiquidacionesPagosPorAcciones(da)
        Return Sp.LiquidacionesPagosPorAcciones_GA(PeriodoLiquidacion)
    End Function

    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Base.TipoSP)

        Dim MiConexion As Boolean = (da.Connection Is Nothing OrElse da.Connection.State <> ConnectionState.Open)
        Try
            ' Any entity other than LiquidacionPagoPorAccion fails this cast and reaches the Catch
            ' as an InvalidCastException.
            Dim obj As Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion = CType(entidad, Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion)


            If MiConexion = True Then da.OpenConection()
            If MiConexion = True Then da.BeginTransaction()

            Dim Sp As New Brivitia.CysaBex.SqlServer.LiquidacionesPagosPorAcciones(da)

            Select Case tipo
                Case Base.TipoSP.Insercion
                    ' Insert and update send the same nine fields in the same order, so both calls
                    ' must stay aligned if a column is added.
                    Sp.LiquidacionesPagosPorAcciones_I(obj.PeriodoLiquidacion, obj.Pies, obj.CoeficienteDistribucionExpensas, obj.CantidadAcciones, obj.ExpensasPorAccion, obj.LiquidoPorAccion, obj.NetoPorAccion, obj.LiquidoPorAccionCalculado, obj.LiquidoTotalPorPies)
                Case Base.TipoSP.Actualizacion
                    Sp.LiquidacionesPagosPorAcciones_U(obj.PeriodoLiquidacion, obj.Pies, obj.CoeficienteDistribucionExpensas, obj.CantidadAcciones, obj.ExpensasPorAccion, obj.LiquidoPorAccion, obj.NetoPorAccion, obj.LiquidoPorAccionCalculado, obj.LiquidoTotalPorPies)
                Case Base.TipoSP.Borrar
                    ' Deletion needs only the composite key of period and Pies.
                    Sp.LiquidacionesPagosPorAcciones_D(obj.PeriodoLiquidacion, obj.Pies)
            End Select

            If MiConexion = True Then da.CommitTransaction()
        Catch ex As Exception
            If MiConexion = True Then da.RollbakTransaction()
            Throw New Exception(ex.Message, ex)
        Finally
            If MiConexion = True Then da.CloseConection()
        End Try

    End Sub

    ''' <summary>
    ''' Copies one row into the given entity, reading columns by the names of the Columnas enum
    ''' values; o and obj are the same reference. Each value goes through ToString and Parse, so a
    ''' DBNull column becomes an empty string and throws FormatException, and the decimals are
    ''' parsed with the current culture.
    ''' </summary>
    Friend Sub CargarUno(ByVal o As Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion, ByVal dr As DataRow)
        Dim obj As Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion = o
        With o
            o.PeriodoLiquidacion = Int32.Parse(dr(Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion.Columnas.PeriodoLiquidacion.ToString).ToString)
            obj.Pies = Int32.Parse(dr(Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion.Columnas.Pies.ToString).ToString)
            obj.CoeficienteDistribucionExpensas = Decimal.Parse(dr(Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion.Columnas.CoeficienteDistribucionExpensas.ToString).ToString)
            obj.CantidadAcciones = Int32.Parse(dr(Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion.Columnas.CantidadAcciones.ToString).ToString)
            obj.ExpensasPorAccion = Decimal.Parse(dr(Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion.Columnas.ExpensasPorAccion.ToString).ToString)
            obj.LiquidoPorAccion = Decimal.Parse(dr(Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion.Columnas.LiquidoPorAccion.ToString).ToString)
            obj.NetoPorAccion = Decimal.Parse(dr(Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion.Columnas.NetoPorAccion.ToString).ToString)
            obj.LiquidoPorAccionCalculado = Decimal.Parse(dr(Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion.Columnas.LiquidoPorAccionCalculado.ToString).ToString)
            obj.LiquidoTotalPorPies = Decimal.Parse(dr(Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion.Columnas.LiquidoTotalPorPies.ToString).ToString)
        End With

    End Sub

    Public Function GetUno(ByVal PeriodoLiquidacion As Int32, ByVal Pies As Int32) As Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion

        Dim sp As New Brivitia.CysaBex.SqlServer.LiquidacionesPagosPorAcciones(da)
        Dim dt As DataTable = sp.LiquidacionesPagosPorAcciones_G1(PeriodoLiquidacion, Pies)
        Dim obj As New Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion
        ' With no matching row the method returns a fresh entity holding only default values
        ' rather than Nothing, so a caller detects a miss only by inspecting its fields.
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            CargarUno(obj, dt.Rows(0))
        End If

        Return obj

    End Function

    Public Function GetTodas() As System.Collections.Generic.List(Of Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion)
        ' Uses the same period-0 argument as GetAll().
        Return GetTodas(0)
    End Function

    Public Function GetTodas(ByVal PeriodoLiquidacion As Int32) As System.Collections.Generic.List(Of Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion)

        Dim dt As DataTable = GetAll(PeriodoLiquidacion)

        Dim lista As New System.Collections.Generic.List(Of Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion)
        Dim obj As Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion

        For Each dr As DataRow In dt.Rows
            ' A new entity per row keeps the list items independent; reusing one instance would
            ' make every element the same object, holding the last row.
            obj = New Brivitia.CysaBex.Entidades.LiquidacionPagoPorAccion
            CargarUno(obj, dr)
            lista.Add(obj)
        Next

        Return lista
    End Function

    Public Function Existe(ByVal PeriodoLiquidacion As Int32) As Boolean


        ' Fetches the whole period table just to test whether any row exists.
        Return GetAll(PeriodoLiquidacion).Rows.Count > 0

    End Function

End Class

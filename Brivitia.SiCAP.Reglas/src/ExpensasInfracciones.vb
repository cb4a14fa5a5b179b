''' <summary>
''' Rules object for expense infractions. Reads go through SqlServer.ExpensasInfracciones or
''' SqlServer.ExpensasAdicionales over the shared da field; GetInfracciones, GetInfraccionesBorrar
''' and GetDetallePorInfracciones each open the connection, begin a transaction, read, commit and
''' close, rolling back and rethrowing on error. Insertar is the only write: it casts the entity to
''' ExpensaAdicional and inserts it through ExpensasAdicionales_I inside the same kind of
''' transaction. BorraInfracciones calls its command directly, without opening a connection or
''' transaction itself.
''' </summary>
Public Class ExpensasInfracciones
    Inherits SiCAP.Reglas.Base

#Region "Constructors"

    Public Sub New()

        MyBase.new()
        Me.NombreEntidad = "ExpensasInfracciones"
        da = New Brivitia.Datos.DataAccess

    End Sub

    ''' <summary>
    ''' Calls the parameterless constructor first, then swaps in the caller's DataAccess.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        Me.New()
        Me.da = accesoDatos

    End Sub

#End Region 'Constructors

#Region "BRModeloVB"

    Public Overrides Sub Insertar(ByVal entidad As SiCAP.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    ''' <summary>
    ''' The entity must be an ExpensaAdicional, or DirectCast throws before the connection opens.
    ''' Only the insert case has a statement; any other TipoSP passes through the Select and commits
    ''' an empty transaction.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As SiCAP.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim o As Entidades.ExpensaAdicional = DirectCast(entidad, Entidades.ExpensaAdicional)

        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim Sql As New SqlServer.ExpensasAdicionales(da)

            Select Case tipo
                Case SiCAP.Reglas.Base.TipoSP._I

                    Sql.ExpensasAdicionales_I(o.IdExpensa, o.IdAdicional, o.NombreAdicional, o.ImporteAdicional, o.CantidadCuotas, o.CuotaActual)


            End Select

            da.CommitTransaction()

        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

#End Region
#Region "Delegadas"


#End Region
    ''' <summary>
    ''' Removes one infraction from one expense. It opens no connection or transaction here, so it
    ''' runs in whatever state the caller has left da.
    ''' </summary>
    Public Sub BorraInfracciones(ByRef IdExpensa As Integer, infraccion As Integer)

        Dim sql As New SqlServer.ExpensasInfracciones(da)
        sql.BorraInfraccion(IdExpensa, infraccion)
    End Sub
    Public Function GetInfracciones(ByVal Periodo As Integer) As DataTable
        Dim sql As SqlServer.ExpensasInfracciones
        Dim dt As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            sql = New SqlServer.ExpensasInfracciones(da)
            dt = sql.GetInfracciones(Periodo)
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try

    End Function
    ''' <summary>
    ''' Same transaction wrapper as GetInfracciones, but reads GetInfraccionesBorrar for the period.
    ''' </summary>
    Public Function GetInfraccionesBorrar(ByVal Periodo As Integer) As DataTable
        Dim sql As SqlServer.ExpensasInfracciones
        Dim dt As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            sql = New SqlServer.ExpensasInfracciones(da)
            dt = sql.GetInfraccionesBorrar(Periodo)
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try

    End Function


    ''' <summary>
    ''' Reads through ExpensasAdicionales.GetDetallePorAdicionales, filtering by a period range,
    ''' property, expense, client and IdAdicional.
    ''' </summary>
    Public Function GetDetallePorInfracciones(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer, ByVal IdInmueble As Integer, ByVal IdExpensa As Integer, ByVal idCliente As Long, IdAdicional As Integer) As DataTable

        Dim sql As SqlServer.ExpensasAdicionales
        Dim dt As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            sql = New SqlServer.ExpensasAdicionales(da)
            dt = sql.GetDetallePorAdicionales(PeriodoDesde, PeriodoHasta, IdInmueble, IdExpensa, idCliente, IdAdicional)
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function


End Class

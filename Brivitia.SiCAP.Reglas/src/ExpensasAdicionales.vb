' Business rules for the adicionales attached to each expensa, built on
' SqlServer.ExpensasAdicionales and the DataAccess held in da. Insertar and each Get method open
' the connection, run one call inside a transaction, commit it or roll it back, and close the
' connection in Finally. The reads return the data object's DataTable. BorraAdicionales opens
' nothing, so it depends on a connection and transaction already held on da, as in the period
' deletion done by the Expensas rules.
Imports Brivitia.SiCAP.Entidades

Public Class ExpensasAdicionales
    Inherits Base

#Region "Constructores"

    Public Sub New()
        MyBase.New()
        NombreEntidad = "ExpensasAdicionales"
        da = New Datos.DataAccess()
    End Sub

    ''' <summary>
    ''' The DataAccess passed in replaces the one the default constructor created, so this instance
    ''' shares the caller's connection and transaction.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

#End Region

#Region "Metodos Generador"

    Public Overrides Sub Insertar(ByVal entidad As Entidades.Entidad)
        EjecutaSP(entidad, TipoSP._I)
    End Sub

    ''' <summary>
    ''' DirectCast runs before the connection opens, so a wrong entity type fails without touching
    ''' the database. Only TipoSP._I writes anything; any other tipo commits an empty transaction.
    ''' </summary>
    Private Overloads Sub EjecutaSP(ByVal entidad As Entidades.Entidad, ByVal tipo As TipoSP)
        Dim ent As ExpensaAdicional
        ent = DirectCast(entidad, ExpensaAdicional)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dato As New SqlServer.ExpensasAdicionales(da)
            Select Case tipo
                Case TipoSP._I
                    ' CantidadCuotas and CuotaActual are stored as given, with no check on their
                    ' values.
                    dato.ExpensasAdicionales_I(ent.IdExpensa, ent.IdAdicional, ent.NombreAdicional, ent.ImporteAdicional, ent.CantidadCuotas, ent.CuotaActual)
            End Select
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub


    ''' <summary>
    ''' Removes one adicional from one expensa, identified by the pair IdExpensa and Adicional.
    ''' There is no connection handling here, so call it only while da is open inside a transaction.
    ''' </summary>
    Public Sub BorraAdicionales(ByRef IdExpensa As Integer, Adicional As Integer)
        Dim dato As New SqlServer.ExpensasAdicionales(da)
        dato.BorraAdicional(IdExpensa, Adicional)
    End Sub

    ''' <summary>
    ''' The read runs by period and inmueble inside a short transaction. On failure the transaction
    ''' is rolled back and Throw without an argument rethrows with the stack trace intact. The Get
    ''' methods below repeat this pattern with their own filters.
    ''' </summary>
    Public Function GetAdicionales(ByVal Periodo As Integer, idInmueble As Integer) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dt As DataTable = New SqlServer.ExpensasAdicionales(da).GetAdicionales(Periodo, idInmueble)
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetAdicionalesInforme(ByVal PeriodoDesde As Integer, PeriodoHasta As Integer, idInmueble As Integer) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            ' Named arguments tie each value to its parameter, so PeriodoDesde and PeriodoHasta
            ' cannot be swapped by position.
            Dim dt As DataTable = New SqlServer.ExpensasAdicionales(da).GetAdicionalesInforme(PeriodoDesde:=PeriodoDesde, PeriodoHasta:=PeriodoHasta, idInmueble:=idInmueble)
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    Public Function GetAdicionalesImprimir(IdExpensa As Integer) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dt As DataTable = New SqlServer.ExpensasAdicionales(da).GetAdicionalesImprimir(IdExpensa)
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
    ''' GetAdicionalesVoucher takes the same filters as GetAdicionales but calls a separate query on
    ''' the data object.
    ''' </summary>
    Public Function GetAdicionalesVoucher(ByVal Periodo As Integer, idInmueble As Integer) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dt As DataTable = New SqlServer.ExpensasAdicionales(da).GetAdicionalesVoucher(Periodo, idInmueble)
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetAdicionalesVoucherInforme(PeriodoDesde As Integer, PeriodoHasta As Integer, idInmueble As Integer) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dt As DataTable = New SqlServer.ExpensasAdicionales(da).GetAdicionalesVoucherInforme(PeriodoDesde, PeriodoHasta, idInmueble)
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetAdicionalesBorrar(Periodo As Integer) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dt As DataTable = New SqlServer.ExpensasAdicionales(da).GetAdicionalesBorrar(Periodo)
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
    ''' idCliente is a Long while the other keys are Integer; all six filters go to the data object
    ''' unchanged.
    ''' </summary>
    Public Function GetDetallePorAdicionales(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer, _
                                    ByVal IdInmueble As Integer, ByVal IdExpensa As Integer, _
                                    ByVal idCliente As Long, IdAdicional As Integer) As DataTable
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim dt As DataTable = New SqlServer.ExpensasAdicionales(da).GetDetallePorAdicionales(PeriodoDesde, PeriodoHasta, IdInmueble, IdExpensa, idCliente, IdAdicional)
            da.CommitTransaction()
            Return dt
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

#End Region

End Class
